' Stand-in for the maker's SharedLibrary: bilingual strings, the data binder with its navigator bar,
' lists filled by a query, and the data access, which runs on MariaDB in place of SQL Server.
Imports System.Text.RegularExpressions
Imports MySqlConnector

Namespace SharedLibrary

Public Class DualStrings
    Private ReadOnly mArabic, mEnglish As String

    Public Sub New(arabic As String, english As String)
        mArabic = arabic
        mEnglish = english
    End Sub

    Public Overrides Function ToString() As String
        Return If(Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName = "ar", mArabic, mEnglish)
    End Function
End Class

Public Class SLListItem
    Inherits DualStrings
    Public ReadOnly ID As Object

    Public Sub New(id As Object, arabic As String, english As String)
        MyBase.New(arabic, english)
        Me.ID = id
    End Sub
End Class

Public Module SLDatabase
    Public ConnectionString As String = If(Environment.GetEnvironmentVariable("ZENDERIO_DB"),
        "Server=127.0.0.1;Database=zenderio;User ID=zenderio;Password=zenderio")

    ' The statement as written, its "?" markers taking the values in order; EXEC becomes CALL.
    Public Function Adapter(sql As String, ParamArray values() As Object) As MySqlDataAdapter
        ' SQL Server runs a stored procedure as EXEC name args, but MariaDB needs CALL name(args),
        ' so a statement that starts with EXEC is rewritten. For example, "EXEC SaveUser ?, ?"
        ' becomes "CALL SaveUser( ?, ?)", because $2 keeps the text after the name exactly as
        ' written, and "EXEC SaveUser" becomes "CALL SaveUser()". The . in the pattern does not
        ' match a line break, so a statement that spans several lines does not match and is passed
        ' on unchanged.
        Dim command As New MySqlCommand(Regex.Replace(sql, "^\s*EXEC\s+(\w+)(.*)$", "CALL $1($2)"),
            New MySqlConnection(ConnectionString))
        For Each value In values
            command.Parameters.Add(New MySqlParameter With {.Value = value})
        Next
        Return New MySqlDataAdapter(command)
    End Function

    Public Function Query(sql As String, ParamArray values() As Object) As DataTable
        Query = New DataTable
        Adapter(sql, values).Fill(Query)
    End Function

    Public Sub FillList(items As IList, table As String)
        For Each row As DataRow In Query("SELECT ID, NameA, NameE FROM " & table & " ORDER BY ID").Rows
            items.Add(New SLListItem(row(0), row(1).ToString(), row(2).ToString()))
        Next
    End Sub
End Module

Public Class SLDataBindingBase
    Public Enum BindingAttributeEnum
        None
        [ReadOnly]
    End Enum

    Public Attributes As BindingAttributeEnum
    Public ReadColumnName As String
    Friend Control As Object

    Public WriteOnly Property DataBinder() As SLDataBinder
        Set(value As SLDataBinder)
            value.Bindings.Add(Me)
        End Set
    End Property
End Class

Public Class SLDatabaseSideCommitter
    Public Enum DmlLockLevel
        None
    End Enum

    Public SaveStoredProcedureName, DeleteStoredProcedureName As String
    Public InsertStatementLockLevel As DmlLockLevel

    ' With no procedure named, the INSERT, UPDATE and DELETE are generated for the queried table.
    Friend Function Commit(adapter As MySqlDataAdapter, table As DataTable) As Long
        Using builder As New MySqlCommandBuilder(adapter)
            adapter.Update(table)
            Return builder.GetInsertCommand().LastInsertedId
        End Using
    End Function
End Class

' A navigator bar over the rows of QueryStatment, each shown in the controls bound to it.
Public Class SLDataBinder
    Inherits ToolStrip
    Implements ISupportInitialize

    Public QueryStatment As String
    Public ReadOnly DatabaseSideCommitter As New SLDatabaseSideCommitter
    Friend ReadOnly Bindings As New List(Of SLDataBindingBase)
    Private mAdapter As MySqlDataAdapter
    Private mTable As DataTable
    Private mPosition As Integer

    Public Sub New()
        MyBase.New()
        Dock = DockStyle.Bottom
        Items.Add("|<", Nothing, Sub() MoveTo(0))
        Items.Add("<", Nothing, Sub() MoveTo(mPosition - 1))
        Items.Add(">", Nothing, Sub() MoveTo(mPosition + 1))
        Items.Add(">|", Nothing, Sub() MoveTo(mTable.Rows.Count - 1))
        Items.Add("New", Nothing, Sub() MoveTo(mTable.Rows.IndexOf(mTable.Rows.Add())))
        Items.Add("Save", Nothing, AddressOf Save)
        Items.Add("Delete", Nothing, AddressOf Delete)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    ' Reads the rows again and shows the one at the position, or the one with the key.
    Friend Sub Fill(position As Integer, Optional key As Object = Nothing)
        mTable = New DataTable
        mAdapter = SLDatabase.Adapter(QueryStatment)
        mAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
        mAdapter.Fill(mTable)
        If key IsNot Nothing Then position = mTable.Rows.IndexOf(mTable.Rows.Find(key))
        MoveTo(position)
    End Sub

    Private Sub MoveTo(position As Integer)
        mPosition = Math.Max(0, Math.Min(position, mTable.Rows.Count - 1))
        For Each binding In Bindings
            binding.Control.Value = If(mTable.Rows.Count = 0, DBNull.Value, mTable.Rows(mPosition)(binding.ReadColumnName))
            If binding.Attributes = SLDataBindingBase.BindingAttributeEnum.ReadOnly Then binding.Control.Enabled = False
        Next
    End Sub

    Private Sub Save()
        Dim row = mTable.Rows(mPosition)
        Dim added = row.RowState = DataRowState.Added
        For Each binding In Bindings.Where(Function(b) b.Attributes <> SLDataBindingBase.BindingAttributeEnum.ReadOnly)
            row(binding.ReadColumnName) = binding.Control.Value
        Next
        Dim insertedID = DatabaseSideCommitter.Commit(mAdapter, mTable)
        Fill(mPosition, If(added, CInt(insertedID), row(mTable.PrimaryKey(0))))
    End Sub

    Private Sub Delete()
        mTable.Rows(mPosition).Delete()
        DatabaseSideCommitter.Commit(mAdapter, mTable)
        Fill(mPosition)
    End Sub
End Class

' A list of a table's rows, filled when its initialization ends; Value is the chosen row's ID.
Public Class SLComboList
    Inherits ComboBox
    Implements ISupportInitialize

    Public ReadOnly Binding As New SLDataBindingBase With {.Control = Me}
    Private ReadOnly mTable As String

    Public Sub New(table As String)
        mTable = table
        DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        SLDatabase.FillList(Items, mTable)
    End Sub

    Public Property Value() As Object
        Get
            Return If(SelectedItem Is Nothing, DBNull.Value, SelectedItem.ID)
        End Get
        Set(value As Object)
            SelectedItem = Items.Cast(Of SLListItem).FirstOrDefault(Function(item) item.ID.Equals(value))
        End Set
    End Property
End Class

' A list of a table's rows to tick; Value is the ticked rows' IDs split by commas.
Public Class SLCheckedList
    Inherits CheckedListBox

    Public Sub New(table As String)
        CheckOnClick = True
        SLDatabase.FillList(Items, table)
    End Sub

    Public ReadOnly Property Value() As Object
        Get
            If CheckedItems.Count = 0 Then Return DBNull.Value
            Return String.Join(",", CheckedItems.Cast(Of SLListItem).Select(Function(item) item.ID))
        End Get
    End Property
End Class

End Namespace
