''' <summary>
''' Drives the Find dialog from a logged-in main window and checks how a search ends. One match
''' fills the main window and closes the dialog, several are listed for selection, and none shows a
''' message. Closing or resetting during the countdown cancels the search. Search opens the dialog
''' through OnDialog, fills the three boxes, clicks Find and waits for the result before running its
''' optional check. The Theory changes the shared General.Default.Table_Name setting and puts
''' Account back in Finally.
''' </summary>
Public Class FindTests
    Inherits WindowTests

    ''' <summary>
    ''' Opens the Find dialog from the main window, searches the three boxes, then runs check.
    ''' </summary>
    Private Shared Sub Search(ByVal main As frmMain, ByVal a1 As String, ByVal a2 As String, ByVal a3 As String, Optional ByVal check As Action(Of frmFind) = Nothing)
        OnDialog(Of frmFind)(AddressOf main.btnFind.PerformClick,
            Sub(find)
                find.Textbox_A1.Text = a1
                find.TextBox_A2.Text = a2
                find.TextBox_A3.Text = a3
                find.btnFind.PerformClick()
                ' A hidden dialog means one match closed it, and a visible message means none or
                ' several matched, so the check always sees a finished search.
                WaitFor(Function() Not find.Visible OrElse find.lblMessage.Visible)
                If check IsNot Nothing Then check(find)
            End Sub)
    End Sub

    <Fact>
    Public Sub OneMatchFillsTheMainWindow()
        Dim main As frmMain = LogInAs("alice")
        ' Closing the dialog during the countdown cancels the search.
        OnDialog(Of frmFind)(AddressOf main.btnFind.PerformClick,
            Sub(find)
                find.TextBox_A2.Text = "Patel"
                find.btnFind.PerformClick()
            End Sub)
        ' OnDialog closes the still-open dialog as soon as act returns, in mid-countdown. The
        ' half-second wait lets any late result arrive, and the main window must stay empty.
        Dim closed As Date = Date.Now.AddMilliseconds(500)
        WaitFor(Function() Date.Now > closed)
        Assert.Equal("", main.Textbox_1.Text)

        Search(main, "", "Patel", "", Sub(find) Assert.False(find.Visible))
        Assert.Equal("A1005", main.Textbox_1.Text)
        ' The closed dialog must not fill the window again over the user's edits.
        main.Textbox_3.Text = "Edited"
        ' The pause gives a leftover tick from the closed dialog time to fire, and the edit must
        ' survive it.
        Dim until As Date = Date.Now.AddMilliseconds(300)
        WaitFor(Function() Date.Now > until)
        Assert.Equal("Edited", main.Textbox_3.Text)
    End Sub

    <Fact>
    Public Sub SeveralMatchesAreListedAndSelectFillsTheMainWindow()
        Dim main As frmMain = LogInAs("alice")
        Search(main, "", "Smith", "",
            Sub(find)
                Assert.Equal("Multiple matching records found", find.lblMessage.Text)
                Assert.Equal(3, find.DataGridView1.Rows.Count)
                Assert.Equal({"Account ID", "Last Name", "First Name"}, find.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
                ' Sorted by first name, the second row is Peter, not the table's second row.
                find.DataGridView1.Sort(find.DataGridView1.Columns("First Name"), ComponentModel.ListSortDirection.Ascending)
                ' The selection is cleared first so that only the sorted second row is selected
                ' when Select is clicked.
                find.DataGridView1.ClearSelection()
                find.DataGridView1.Rows(1).Selected = True
                find.btnSelect.PerformClick()
                Assert.False(find.Visible)
            End Sub)
        Assert.Equal("Peter", main.Textbox_3.Text)
    End Sub

    <Fact>
    Public Sub NoMatchBlankFieldsAndReset()
        Dim main As frmMain = LogInAs("alice")
        Search(main, "", "Nobody", "",
            Sub(find)
                Assert.Equal("No matching records found", find.lblMessage.Text)
                ' Reset must clear the boxes and hide the message. An empty search then asks for a
                ' parameter instead of searching.
                find.btnReset.PerformClick()
                Assert.Equal("", find.TextBox_A2.Text)
                Assert.False(find.lblMessage.Visible)
                find.btnFind.PerformClick()
                Assert.Equal("Please enter a search parameter", find.lblMessage.Text)
                Assert.True(find.lblMessage.Visible)

                ' Reset during the countdown cancels the search.
                find.TextBox_A2.Text = "Smith"
                find.btnFind.PerformClick()
                ' Reset straight after Find, before the countdown ends, must leave the dialog open
                ' with no message and no wait cursor.
                find.btnReset.PerformClick()
                Dim until As Date = Date.Now.AddMilliseconds(500)
                WaitFor(Function() Date.Now > until)
                Assert.True(find.Visible)
                Assert.False(find.lblMessage.Visible)
                Assert.Equal(Cursors.Default, find.Cursor)
            End Sub)
        Assert.Equal("", main.Textbox_1.Text)
    End Sub

    <Fact>
    Public Sub StarIsAWildcardAndQuotesAreKept()
        Dim main As frmMain = LogInAs("alice")
        ' The spaces are expected to be trimmed, the star to match the rest of the name and the
        ' apostrophe to stay part of the search.
        Search(main, "", " O'Br* ", "")
        Assert.Equal("O'Brien", main.Textbox_2.Text)
    End Sub

    <Theory>
    <InlineData("Account", "A1001", "Account ID|Last Name|First Name", "Middle Name", "Edward")>
    <InlineData("Client", "C2001", "Client ID|Last Name|First Name", "DOB", "14 Mar 1975")>
    <InlineData("Patient", "P3001", "Patient ID|NHS Number|Last Name", "First Name", "John")>
    Public Sub TableNameSetsTheLabels(ByVal table As String, ByVal id As String, ByVal findLabels As String, ByVal label4 As String, ByVal value4 As String)
        ' The setting is changed before LogInAs builds the windows, so both windows show this
        ' table's labels.
        General.Default.Table_Name = table
        Try
            Dim main As frmMain = LogInAs("alice")
            Assert.Equal(table, main.TabPage1.Text)
            Assert.Equal(label4, main.Label_4.Text)
            Search(main, id, "", "",
                Sub(find)
                    Assert.Equal("Find " & table, find.Text)
                    Assert.Equal(findLabels, String.Join("|", find.Label_A1.Text, find.Label_A2.Text, find.Label_A3.Text))
                End Sub)
            Assert.Equal(id, main.Textbox_1.Text)
            Assert.Equal(value4, main.Textbox_4.Text)
        Finally
            General.Default.Table_Name = "Account"
        End Try
    End Sub

End Class
