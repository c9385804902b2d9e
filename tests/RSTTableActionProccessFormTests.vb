''' <summary>
''' Tests the RSTTableActionProccessForm search screen against the live database. Setup empties
''' three tables, seeds two tables, copies them as the two action types, adds three actions, and
''' clicks View so the grid starts filled. Codes clicks View again so that filters set beforehand
''' take effect, and Printed clicks Print and reads back the printer file.
''' </summary>
Public Class RSTTableActionProccessFormTests
    Private mForm As ZendeRio.RSTTableActionProccessForm

    <SetUp> Public Sub Open()
        ' Actions 1, 2 and 3 are table 1 with type 1, table 2 with type 2, and table 1 with type
        ' 2, in that order, with rising dates; only the first two have an address starting with
        ' Hall.
        SLDatabase.Query("DELETE FROM rstTableAction; DELETE FROM rstTable; DELETE FROM rstTableActionType;
            INSERT INTO rstTable VALUES (?, ?, ?), (?, ?, ?); INSERT INTO rstTableActionType SELECT * FROM rstTable;
            INSERT INTO rstTableAction (Code, rstTable_ID, rstTableActionType_ID, ActionDate, Address) VALUES (?, ?, ?, ?, ?), (?, ?, ?, ?, ?), (?, ?, ?, ?, ?)",
            1, "أ", "One", 2, "ب", "Two", 1, 1, 1, #12/1/2026#, "Hall A", 2, 2, 2, #12/6/2026#, "Hall B", 3, 1, 2, #12/10/2026#, "Terrace")
        mForm = New ZendeRio.RSTTableActionProccessForm
        mForm.Show()
        mForm.btnView.PerformClick()
    End Sub

    <TearDown> Public Sub Close()
        ' The list is copied first because disposing a form takes it out of OpenForms, which would
        ' otherwise change during the loop. This also disposes windows that a test opened from the
        ' screen.
        For Each window In Application.OpenForms.Cast(Of Form).ToList()
            window.Dispose()
        Next
    End Sub

    Private Function Codes() As Integer()
        mForm.btnView.PerformClick()
        Return mForm.MnDataGrid1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("Code").Value)).ToArray()
    End Function

    Private Function Printed() As String()
        mForm.btnPrint.PerformClick()
        Return IO.File.ReadAllLines(CSLibrary.CSPrinter.PrintFile)
    End Function

    <Test> Public Sub EachFilterNarrowsTheRows()
        Assert.AreEqual({1, 2, 3}, Codes())
        mForm.FromCodeTextBox.Text = "2"
        mForm.ToCodeTextBox.Text = "2"
        Assert.AreEqual({2}, Codes())
        mForm.ToCodeTextBox.Text = ""
        ' The code-from filter of 2 still applies, and action 3 is later than action 2, so only
        ' action 2 is left.
        mForm.ToActionDateDateBox.Text = "2026-12-06"
        Assert.AreEqual({2}, Codes())
        mForm.ToActionDateDateBox.Text = ""
        ' Index 0 is taken as table 1 here: codes from 2 in table 1 leave only action 3. Then,
        ' with the code filter cleared, table 1 with type 1 leaves only action 1.
        mForm.TableLookup.SelectedIndex = 0
        Assert.AreEqual({3}, Codes())
        mForm.FromCodeTextBox.Text = ""
        mForm.ActionTypeCheckedListBox.SetItemChecked(0, True)
        Assert.AreEqual({1}, Codes())
    End Sub

    <Test> Public Sub CloseClosesTheScreen()
        mForm.btnClose.PerformClick()
        Assert.IsTrue(mForm.IsDisposed)
    End Sub

    <Test> Public Sub PrintWritesHeaderRowsAndFooter()
        Dim page = Printed()
        Assert.AreEqual(mForm.Text, page(0))
        StringAssert.Contains("Hall B", page(3))
        ' The lines are the header, the column captions, the three rows at 2 to 4, and the footer
        ' at 5, so page(3) is the row for action 2.
        StringAssert.StartsWith(Date.Today.ToShortDateString(), page(5))
    End Sub

    <Test> Public Sub HiddenColumnLeavesGridAndPrint()
        mForm.btnColumns.PerformClick()
        ' The item was ticked while the column showed, so one click unticks it and hides the
        ' column. Only the Address values contain Hall.
        mForm.MnDataGrid1.ColumnChooser.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Address").PerformClick()
        Assert.IsFalse(mForm.MnDataGrid1.Columns("Address").Visible)
        StringAssert.DoesNotContain("Hall", String.Join("", Printed()))
    End Sub

    <Test> Public Sub OpenActionShowsTheSelectedRow()
        ' Row 1 is the second row, action 2, so the window opened last must show its address.
        mForm.MnDataGrid1.CurrentCell = mForm.MnDataGrid1.Rows(1).Cells(0)
        mForm.mnuOpenAction.PerformClick()
        StringAssert.Contains("Address: Hall B", Application.OpenForms.Cast(Of Form).Last().Controls(0).Text)
    End Sub
End Class
