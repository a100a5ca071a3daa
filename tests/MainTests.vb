''' <summary>
''' Checks the main window's handling of records and notes. This covers filling fields and flags
''' from a record, the lock, save, close and new states, adding and viewing notes, and the random
''' swapping of button places. Most tests log in, load a row picked by the Record helper through
''' PopulateTabs, and check named controls. Tests that change shared settings, the table name or the
''' Data.xml beside the program restore them in Finally, so later tests see the shipped state.
''' </summary>
Public Class MainTests
    Inherits WindowTests

    Private Shared Function Record(ByVal lastName As String) As DataRow
        ' Returns the first row of the current table whose Last Name equals the text, and Rows(0)
        ' throws when nothing matches.
        Return Data.GetRecords("[Last Name] = '" & lastName & "'").Rows(0)
    End Function

    <Fact>
    Public Sub ShowARecordFillsTheDetailsAndNotes()
        Dim main As frmMain = LogInAs("alice")
        main.PopulateTabs(Record("Patel"))
        Assert.Equal({"A1005", "Patel", "Ravi", "Kumar", "Mr", "150", "LE3 0BQ"}, {main.Textbox_1.Text, main.Textbox_2.Text, main.Textbox_3.Text, main.Textbox_4.Text, main.ComboBox_5.Text, main.TextBox7.Text, main.TextBox11.Text})
        Assert.True(main.RadioButton1.Checked)
        Assert.False(main.RadioButton2.Checked)
        Assert.True(main.CheckBox1.Checked)

        ' Each note is one run of lines by one player, so neighbours differ, and the last run of
        ' the data is the last note.
        Dim notes As DataTable = Data.GetNotes("")
        Dim rows As List(Of DataGridViewRow) = main.DataGridView1.Rows.Cast(Of DataGridViewRow).ToList()
        For i As Integer = 1 To rows.Count - 1
            Assert.NotEqual(rows(i - 1).Cells("Agent").Value, rows(i).Cells("Agent").Value)
            ' Dates may repeat but must never rise from one row to the next, so the newest note
            ' sits at the top.
            Assert.True(CDate(rows(i).Cells("Date").Value) <= CDate(rows(i - 1).Cells("Date").Value))
        Next
        Dim lastLines As String() = notes.Rows.Cast(Of DataRow).Skip(notes.Rows.Count - 3).Select(Function(r) r("Text").ToString()).ToArray()
        Assert.Equal(String.Join(vbNewLine, lastLines), rows.Last().Cells("Note").Value)
        Assert.Equal(notes.Rows(notes.Rows.Count - 1)("Player"), rows.Last().Cells("Agent").Value)
        Assert.True(CDate(rows(0).Cells("Date").Value) < Today)
    End Sub

    <Fact>
    Public Sub VerifiedAndGenderFollowTheRecord()
        Dim main As frmMain = LogInAs("alice")
        main.PopulateTabs(Record("Patel"))
        ' Loading a second record right after the first shows that each flag comes from the record
        ' and is not left over from the last one.
        main.PopulateTabs(Record("Nowak"))
        Assert.False(main.CheckBox1.Checked)
        Assert.False(main.RadioButton1.Checked)
        Assert.True(main.RadioButton2.Checked)
    End Sub

    <Fact>
    Public Sub ARecordWithoutPostcodeOrBirthDateIsShownUnverified()
        General.Default.Table_Name = "Client"
        Try
            Dim main As frmMain = LogInAs("alice")
            main.PopulateTabs(Record("Patel"))
            Dim row As DataRow = Record("Patel")
            ' DBNull in both columns must give empty boxes and an unchecked box rather than an
            ' error.
            row("Postcode") = DBNull.Value
            row("DOB") = DBNull.Value
            main.PopulateTabs(row)
            Assert.Equal({"C2005", "", ""}, {main.Textbox_1.Text, main.Textbox_4.Text, main.TextBox11.Text})
            Assert.False(main.CheckBox1.Checked)
        Finally
            General.Default.Table_Name = "Account"
        End Try
    End Sub

    <Fact>
    Public Sub NotesShowWhenThereAreFewerThan200()
        ' The copy beside the test assembly stays untouched and is copied back in Finally.
        Dim shipped As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data.xml")
        Dim data As New DataSet
        data.ReadXml(shipped)
        For Each row As DataRow In data.Tables("Shakespeare").Select("ID > 50")
            row.Delete()
        Next
        ' NewLogIn runs first so that its one-time copy of Data.xml cannot overwrite the trimmed
        ' file written next.
        NewLogIn().Dispose()
        data.WriteXml(IO.Path.Combine(Application.StartupPath, "Data.xml"), XmlWriteMode.WriteSchema)
        Try
            Dim main As frmMain = LogInAs("alice")
            main.PopulateTabs(Record("Patel"))
            Assert.Equal("Hartley", main.DataGridView1.Rows(0).Cells("Agent").Value)
        Finally
            IO.File.Copy(shipped, IO.Path.Combine(Application.StartupPath, "Data.xml"), True)
        End Try
    End Sub

    <Fact>
    Public Sub LockSaveCloseAndNew()
        Dim main As frmMain = LogInAs("alice")
        main.PopulateTabs(Record("Patel"))
        Assert.False(main.Textbox_1.Enabled)

        main.btnLock.PerformClick()
        Assert.Same(main.pbUnlocked.Image, main.btnLock.Image)
        Assert.True(main.Textbox_1.Enabled)
        Assert.True(main.btnSave.Enabled)

        ' Save disables the fields while the progress image shows, then enables them again because
        ' the window is still unlocked.
        main.btnSave.PerformClick()
        Assert.False(main.Textbox_1.Enabled)
        Assert.True(main.pbProgress.Visible)
        WaitFor(Function() Not main.pbProgress.Visible)
        Assert.True(main.Textbox_1.Enabled)

        main.btnLock.PerformClick()
        Assert.Same(main.pbLocked.Image, main.btnLock.Image)
        Assert.False(main.Textbox_1.Enabled)

        ' Close must empty the fields, the notes grid and the check box, and disable itself.
        main.btnClose.PerformClick()
        Assert.Equal("", main.Textbox_1.Text)
        Assert.Equal(0, main.DataGridView1.Rows.Count)
        Assert.False(main.btnClose.Enabled)
        Assert.False(main.CheckBox1.Checked)

        main.PopulateTabs(Record("Patel"))
        main.btnNew.PerformClick()
        Assert.Equal("", main.Textbox_2.Text)
        Assert.True(main.Textbox_1.Enabled)
        Assert.True(main.btnSave.Enabled)
        Assert.Same(main.pbUnlocked.Image, main.btnLock.Image)
        Assert.False(main.CheckBox1.Checked)
    End Sub

    <Fact>
    Public Sub AddANote()
        Dim main As frmMain = LogInAs("alice")
        main.PopulateTabs(Record("Patel"))
        main.TabControl1.SelectedIndex = 1
        Dim count As Integer = main.DataGridView1.Rows.Count

        ' A cancelled dialog must add no note, since the count is checked only after the second
        ' dialog.
        OnDialog(Of frmNote)(AddressOf main.btnAdd.PerformClick, Sub(note) note.btnCancel.PerformClick())
        OnDialog(Of frmNote)(AddressOf main.btnAdd.PerformClick,
            Sub(note)
                Assert.Equal("alice", note.txtAgent.Text)
                note.btnOK.PerformClick()
                Assert.True(note.lblMessage.Visible)
                Assert.True(note.Visible)
                note.cboType.SelectedItem = "Warning"
                note.txtNote.Text = "Called the client"
                note.btnOK.PerformClick()
                WaitFor(Function() Not note.Visible)
            End Sub)

        Assert.Equal(count + 1, main.DataGridView1.Rows.Count)
        Dim row As DataGridViewRow = main.DataGridView1.Rows(0)
        ' The new note is expected at the top of the grid, dated today in the configured format,
        ' with its type held in the Hidden column.
        Assert.Equal({"alice", Today.ToString(General.Default.Date_Format), "Called the client", "Warning"}, {row.Cells("Agent").Value, row.Cells("Date").Value, row.Cells("Note").Value, row.Cells("Hidden").Value})
        ' Formatting any other cell of the row gives the Type cell its icon.
        Assert.Equal("alice", row.Cells("Agent").FormattedValue)
        Assert.IsType(Of Bitmap)(row.Cells("Type").Value)
    End Sub

    <Fact>
    Public Sub DoubleClickViewsANoteReadOnly()
        Dim main As frmMain = LogInAs("alice")
        main.PopulateTabs(Record("Patel"))
        main.TabControl1.SelectedIndex = 1
        Dim grid As DataGridView = main.DataGridView1
        grid.ClearSelection()
        grid.Rows(1).Selected = True
        ' OnCellDoubleClick is protected, so reflection calls it to raise the grid's double-click
        ' as a user would.
        Dim doubleClick As Reflection.MethodInfo = GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        OnDialog(Of frmNote)(Sub() doubleClick.Invoke(grid, {New DataGridViewCellEventArgs(2, 1)}),
            Sub(note)
                Assert.Equal(grid.Rows(1).Cells("Agent").Value, note.txtAgent.Text)
                Assert.Equal(grid.Rows(1).Cells("Hidden").Value, note.cboType.Text)
                Assert.Equal(grid.Rows(1).Cells("Note").Value, note.txtNote.Text)
                Assert.True(note.txtNote.ReadOnly)
                Assert.False(note.cboType.Enabled)
                note.btnOK.PerformClick()
                Assert.False(note.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub RandomiseButtonPositionsSwapsFindNewAndSave()
        ' Close is included to prove it never moves, while the other three buttons may trade
        ' places.
        Dim buttons As Func(Of frmMain, Point()) = Function(w) {w.btnFind.Location, w.btnNew.Location, w.btnSave.Location, w.btnClose.Location}
        Dim places As Point() = buttons(LogInAs("alice"))
        ' Dispose closes every open window, so the next LogInAs finds exactly one main window.
        Dispose()
        Main.Default.Randomise_Button_Positions = True
        Try
            Dim moved As Boolean = False
            For i As Integer = 1 To 20
                Dim now As Point() = buttons(LogInAs("alice"))
                Dispose()
                ' Sorted by X, the places must equal the first layout, so buttons only trade
                ' positions and no new spot appears.
                Assert.Equal(places.OrderBy(Function(p) p.X), now.OrderBy(Function(p) p.X))
                Assert.Equal(places(3), now(3))
                ' Up to twenty log-ins give the random order many chances to differ from the first
                ' layout before the test fails.
                moved = Not now.SequenceEqual(places)
                If moved Then Exit For
            Next
            Assert.True(moved)
        Finally
            ' The setting is shared, so it is switched off again for tests that expect fixed
            ' places.
            Main.Default.Randomise_Button_Positions = False
        End Try
    End Sub

End Class
