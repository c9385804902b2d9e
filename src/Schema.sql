-- What the screens read and write, in MariaDB's form.
CREATE TABLE SeUsers (ID INT PRIMARY KEY, NameA VARCHAR(100), NameE VARCHAR(100));
CREATE TABLE PSPosType LIKE SeUsers;
CREATE TABLE SeLevels LIKE SeUsers;
CREATE TABLE rstTable LIKE SeUsers;
CREATE TABLE rstTableActionType LIKE SeUsers;

CREATE TABLE rstMobileDevice (ID INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20), NameA VARCHAR(100), NameE VARCHAR(100),
  Imie VARCHAR(50), SeUsers_ID INT, posType_ID INT, Remarks VARCHAR(255));

-- A new device takes the next code.
CREATE TRIGGER rstMobileDeviceCode BEFORE INSERT ON rstMobileDevice FOR EACH ROW
  SET NEW.Code = IFNULL(NEW.Code, (SELECT IFNULL(MAX(CAST(Code AS UNSIGNED)), 0) + 1 FROM rstMobileDevice));

CREATE TABLE rstTableAction (ID INT AUTO_INCREMENT PRIMARY KEY, Code INT, rstTable_ID INT, rstTableActionType_ID INT,
  EditDate DATE, EditTime TIME, ActionDate DATE, ActionTime TIME, Duration TIME, SeLevels_ID INT, Address VARCHAR(255), Color VARCHAR(50));

CREATE FUNCTION LEN(Text VARCHAR(255)) RETURNS INT DETERMINISTIC RETURN CHAR_LENGTH(Text);

-- A NULL parameter sets no limit; pSeLevels and pActionTypes are lists of IDs split by commas.
CREATE PROCEDURE sprHandleTableAction(pFromCode INT, pToCode INT, pFromEditDate DATE, pToEditDate DATE,
  pFromEditTime TIME, pToEditTime TIME, pFromActionDate DATE, pToActionDate DATE, pFromActionTime TIME,
  pToActionTime TIME, pFromDuration TIME, pToDuration TIME, pTable INT, pColor VARCHAR(50),
  pSeLevels VARCHAR(1000), pAddress VARCHAR(255), pActionTypes VARCHAR(1000))
SELECT a.Code, t.NameE AS TableName, y.NameE AS ActionType, a.EditDate, a.EditTime, a.ActionDate, a.ActionTime,
  a.Duration, a.SeLevels_ID, a.Address, a.Color
FROM rstTableAction a JOIN rstTable t ON t.ID = a.rstTable_ID JOIN rstTableActionType y ON y.ID = a.rstTableActionType_ID
WHERE (pFromCode IS NULL OR a.Code >= pFromCode) AND (pToCode IS NULL OR a.Code <= pToCode)
  AND (pFromEditDate IS NULL OR a.EditDate >= pFromEditDate) AND (pToEditDate IS NULL OR a.EditDate <= pToEditDate)
  AND (pFromEditTime IS NULL OR a.EditTime >= pFromEditTime) AND (pToEditTime IS NULL OR a.EditTime <= pToEditTime)
  AND (pFromActionDate IS NULL OR a.ActionDate >= pFromActionDate) AND (pToActionDate IS NULL OR a.ActionDate <= pToActionDate)
  AND (pFromActionTime IS NULL OR a.ActionTime >= pFromActionTime) AND (pToActionTime IS NULL OR a.ActionTime <= pToActionTime)
  AND (pFromDuration IS NULL OR a.Duration >= pFromDuration) AND (pToDuration IS NULL OR a.Duration <= pToDuration)
  AND (pTable IS NULL OR a.rstTable_ID = pTable) AND (pColor IS NULL OR a.Color = pColor)
  AND (pSeLevels IS NULL OR FIND_IN_SET(a.SeLevels_ID, pSeLevels)) AND (pAddress IS NULL OR a.Address LIKE CONCAT('%', pAddress, '%'))
  AND (pActionTypes IS NULL OR FIND_IN_SET(a.rstTableActionType_ID, pActionTypes))
ORDER BY a.Code;
