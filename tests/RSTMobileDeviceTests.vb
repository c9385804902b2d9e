''' <summary>
''' Drives the RSTMobileDevice screen through its navigator bar against the live database. Each
''' setup empties rstMobileDevice and SeUsers, seeds two users and three devices and opens a new
''' form that the teardown disposes, so no test depends on another. Press clicks a bar button by its
''' caption; Stored reads back the rows saved under a code.
''' </summary>
Public Class RSTMobileDeviceTests
    Private mForm As ZendeRio.RSTMobileDevice

    <SetUp> Public Sub Open()
        ' The codes go in as the text 10, 9, 2, so neither insertion order nor text order (10, 2,
        ' 9) gives the 2, 9, 10 the browsing test expects. Code 2 belongs to user 1 and the others
        ' to user 2.
        SLDatabase.Query("DELETE FROM rstMobileDevice; DELETE FROM SeUsers; INSERT INTO SeUsers VALUES (?, ?, ?), (?, ?, ?);
            INSERT INTO rstMobileDevice (Code, SeUsers_ID) VALUES (?, ?), (?, ?), (?, ?)", 1, "علي", "Ali", 2, "بدر", "Badr", "10", 2, "9", 2, "2", 1)
        mForm = New ZendeRio.RSTMobileDevice
        mForm.Show()
    End Sub

    <TearDown> Public Sub Close()
        mForm.Dispose()
    End Sub

    Private Sub Press(button As String)
        mForm.Controls.OfType(Of SLDataBinder).Single().Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = button).PerformClick()
    End Sub

    Private Function Stored(code As String) As DataRow()
        Return SLDatabase.Query("SELECT * FROM rstMobileDevice WHERE Code = ?", code).Select()
    End Function

    <Test> Public Sub BrowsesByCodeLengthThenCode()
        Assert.AreEqual("2", mForm.txtCode.Text)
        Press(">")
        Assert.AreEqual("9", mForm.txtCode.Text)
        Press(">")
        Assert.AreEqual("10", mForm.txtCode.Text)
    End Sub

    <Test> Public Sub UserListHoldsTheUsersAndShowsTheDevicesOwn()
        Assert.AreEqual({"Ali", "Badr"}, mForm.cboUser.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Assert.AreEqual("Ali", mForm.cboUser.Text)
        Press(">|")
        Assert.AreEqual("Badr", mForm.cboUser.Text)
    End Sub

    <Test> Public Sub NewDeviceGetsTheNextCode()
        Press("Delete") ' leaves the IDs with a gap
        Press("New")
        mForm.txtNameA.Text = "جديد"
        mForm.cboUser.Value = 2
        Press("Save")
        ' Once code 2 is deleted, 9 and 10 remain, so 11 is one above the highest code rather than
        ' the row count plus one.
        Assert.AreEqual("11", mForm.txtCode.Text)
        Dim row = Stored("11")(0)
        Assert.AreEqual({"جديد", 2}, {row("NameA"), row("SeUsers_ID")})
    End Sub

    <Test> Public Sub EditIsSavedButNotTheReadOnlyCode()
        mForm.txtNameE.Text = "Edited"
        mForm.txtCode.Text = "99"
        Press("Save")
        ' The row is still found under code 2, which shows that the 99 typed into the read-only
        ' code was not saved.
        Assert.AreEqual("Edited", Stored("2")(0)("NameE"))
    End Sub

    <Test> Public Sub DeleteRemovesTheRow()
        Press("Delete")
        Assert.IsEmpty(Stored("2"))
    End Sub
End Class
