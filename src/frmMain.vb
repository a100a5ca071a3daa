' Runs the main record window: after login it shows one record at a time in a details tab and a
' notes grid, and keeps buttons, the lock icon and the progress picture in step across its
' handlers. PopulateTabs takes a DataRow from outside the form, clears and refills the details
' fields by matching label captions to column names, then rebuilds the notes grid from note rows.
' SaveChanges is the shared dirty flag: change handlers set it, while loads, clears and the end of
' a save reset it. Save runs a timer-driven progress animation whose length is drawn between the
' throttle settings. The lock button's current image object records whether the fields are
' editable.
Imports System.ComponentModel
Imports System.Threading

Public Class frmMain

#Region "Variables"
    Private Const Border As Integer = 10
    Private PerformanceConfig
    Private LogIn As frmLogIn
    Friend User As String
    Private DateFormat As String
    Private ButtonForeColour As Color
    Private ButtonBackColour As Color
    Private DisabledButtonForeColour As Color
    Private DisabledButtonBackColour As Color
    Private WindowTolerance As Integer
    ''' <summary>
    ''' Ticks and MaxTicks are in milliseconds: each timer tick adds Timer1.Interval to Ticks until
    ''' it reaches MaxTicks.
    ''' </summary>
    Private Ticks As Integer
    Private MaxTicks As Integer
    ''' <summary>
    ''' Bounds in milliseconds for the random save duration; ThrottleMin is also the pause before a
    ''' lock toggle.
    ''' </summary>
    Private ThrottleMin As Integer
    Private ThrottleMax As Integer
    Private Rand As Random
    ''' <summary>
    ''' Dirty flag. Field change handlers and a newly added note set it, and it drives the "Save
    ''' Changes?" prompt on Close and New.
    ''' </summary>
    Private SaveChanges As Boolean
#End Region

#Region "Constructor"
    Public Sub New(ByVal logInForm As frmLogIn, ByVal userName As String)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.LogIn = logInForm
        Me.User = userName
        Me.DateFormat = General.Default.Date_Format
        Me.Text &= " - " & Me.User & " - " & Today.ToString(Me.DateFormat)

        ' The interval is also the step added to Ticks on each tick, and the minimum gap kept
        ' between ThrottleMin and ThrottleMax below.
        Me.Timer1.Interval = 100
        Me.Rand = New Random()

        ' A negative Throttle_Min is raised to 0, since the value is later passed to Thread.Sleep
        ' and Random.Next.
        Me.ThrottleMin = Math.Max(0, Main.Default("Throttle_Min"))
        ' Keeps ThrottleMax at least one interval above ThrottleMin, so Rand.Next(ThrottleMin,
        ' ThrottleMax) always has a valid range; with Throttle_Min 500 and Throttle_Max 300, the
        ' max becomes 600.
        Me.ThrottleMax = Math.Max(Me.ThrottleMin + Me.Timer1.Interval, Main.Default("Throttle_Max"))

        Me.ButtonForeColour = Main.Default("Button_Foreground")
        Me.ButtonBackColour = Main.Default("Button_Background")
        Me.DisabledButtonForeColour = Main.Default("Disabled_Button_Foreground")
        Me.DisabledButtonBackColour = Main.Default("Disabled_Button_Background")

        Me.PrepareDetailsTab()
        Me.PrepareNotesTab()

        Me.SetDetailsTabEditMode(False)
        ' Fields are cleared before any TextChanged handler is attached in PopulateDetailsTab, so
        ' start-up does not set SaveChanges.
        Me.ClearDetailsTab()

        ' Save, Close and Add stay disabled until a record is loaded or New is pressed.
        Me.SetButton(Me.btnSave, False)
        Me.SetButton(Me.btnClose, False)
        Me.SetButton(Me.btnAdd, False)

        Me.pbProgress.Visible = False

        Config.ApplySettings(Me, Main.Default)
    End Sub
#End Region

#Region "Helper Methods"
    ''' <summary>
    ''' Shuffles buttons onto each other's current locations; each chosen position is removed from
    ''' the list, so no two buttons end up on the same spot.
    ''' </summary>
    Private Sub RandomiseButtons()
        Dim ButtonPositions As New List(Of Point)
        ButtonPositions.Add(Me.btnFind.Location)
        ButtonPositions.Add(Me.btnNew.Location)
        ButtonPositions.Add(Me.btnSave.Location)
        ButtonPositions.Add(Me.btnClose.Location)
        Dim r As New Random
        Dim i As Integer
        i = r.Next(0, ButtonPositions.Count - 1)
        Me.btnFind.Location = ButtonPositions.Item(i)
        ButtonPositions.RemoveAt(i)
        i = r.Next(0, ButtonPositions.Count - 1)
        Me.btnNew.Location = ButtonPositions.Item(i)
        ButtonPositions.RemoveAt(i)
        Me.btnSave.Location = ButtonPositions.Item(0)
    End Sub

    ''' <summary>
    ''' Turns the listed details fields on or off together; callers also set the lock icon so that
    ''' the icon and the fields agree.
    ''' </summary>
    Private Sub SetDetailsTabEditMode(Optional ByVal Enabled As Boolean = True)
        Me.Textbox_1.Enabled = Enabled
        Me.Textbox_2.Enabled = Enabled
        Me.Textbox_3.Enabled = Enabled
        Me.Textbox_4.Enabled = Enabled
        Me.ComboBox_5.Enabled = Enabled
        Me.RadioButton1.Enabled = Enabled
        Me.RadioButton2.Enabled = Enabled
        Me.TextBox7.Enabled = Enabled
        Me.TextBox8.Enabled = Enabled
        Me.TextBox9.Enabled = Enabled
        Me.TextBox10.Enabled = Enabled
        Me.TextBox11.Enabled = Enabled
        Me.CheckBox1.Enabled = Enabled
    End Sub

    ''' <summary>
    ''' Loads one record. Each fill is preceded by a clear so no value from the previous record
    ''' remains. The tab ends locked with the matching icon and Close and Add enabled, while Save
    ''' keeps its state until the user unlocks.
    ''' </summary>
    Public Sub PopulateTabs(ByVal dr As DataRow)
        Me.ClearDetailsTab()
        Me.PopulateDetailsTab(dr)
        Me.ClearNotesTab()
        Me.PopulateNotesTab()
        Me.SetDetailsTabEditMode(False)
        Me.SetButton(Me.btnClose, True)
        Me.SetButton(Me.btnAdd, True)
        Me.btnLock.Image = Me.pbLocked.Image
    End Sub
#End Region

#Region "Details Tab"
    Private Sub PrepareDetailsTab()

        If Main.Default("Randomise_Button_Positions") Then
            Me.RandomiseButtons()
        End If

        ' The cast requires the picture box images to be Bitmaps; white pixels of the lock icons
        ' become transparent.
        Dim bmp As Bitmap = CType(Me.pbLocked.Image, Bitmap)
        bmp.MakeTransparent(Color.White)
        Me.pbLocked.Image = bmp

        bmp = CType(Me.pbUnlocked.Image, Bitmap)
        bmp.MakeTransparent(Color.White)
        Me.pbUnlocked.Image = bmp

        Me.pbProgress1.Location = Me.pbProgress.Location

        Dim Labels As String()
        Dim TableName As String = CStr(General.Default("Table_Name"))
        ' These six captions go to Label_1 to Label_6 and must equal the DataTable column names,
        ' because PopulateDetailsTab finds each field by matching label text to ColumnName. Any
        ' table other than Account or Client gets the patient captions.
        Select Case TableName
            Case "Account"
                Labels = New String(5) {"Account ID", "Last Name", "First Name", "Middle Name", "Title", "Gender"}
            Case "Client"
                Labels = New String(5) {"Client ID", "Last Name", "First Name", "DOB", "Title", "Gender"}
            Case Else
                Labels = New String(5) {"Patient ID", "NHS Number", "Last Name", "First Name", "Title", "Gender"}
        End Select

        Me.TabPage1.Text = TableName

        Dim i As Integer = 0
        Dim Key As String = ""
        For Each labelText As String In Labels
            i += 1
            Key = "Label_" & i.ToString()
            ' A caption with no matching label on the tab is skipped.
            If Me.TabPage1.Controls.ContainsKey(Key) Then
                Me.TabPage1.Controls.Item(Key).Text = labelText
            End If
        Next

        ' The Titles setting must be a StringCollection, or the DirectCast fails.
        For Each title As String In DirectCast(General.Default("Titles"), Specialized.StringCollection)
            Me.ComboBox_5.Items.Add(title)
        Next

        Me.ComboBox_5.AutoCompleteSource = AutoCompleteSource.ListItems
        ' With ListItems and Append, typing completes the box text with the first matching title.
        Me.ComboBox_5.AutoCompleteMode = AutoCompleteMode.Append
    End Sub

    ''' <summary>
    ''' For each column, looks for a Label whose caption equals the column name. It then writes the
    ''' value into the control named like that label with Label replaced by Textbox, or failing that
    ''' Combobox. For example, Label_3 captioned "Last Name" fills Textbox_3 from column "Last
    ''' Name". Columns with no matching label are ignored.
    ''' </summary>
    Private Sub PopulateDetailsTab(ByVal dr As DataRow)
        Dim dt As DataTable = dr.Table
        Dim Key As String = ""
        Dim fld As Integer = 0

        Dim ctrl As Control

        For Each col As DataColumn In dt.Columns
            For Each lbl As Control In Me.TabPage1.Controls
                If TypeOf lbl Is Label AndAlso lbl.Text = col.ColumnName Then
                    Key = lbl.Name.Replace("Label", "Textbox")
                    ' check for textbox
                    If Me.TabPage1.Controls.ContainsKey(Key) Then
                        ctrl = Me.TabPage1.Controls(Key)
                        ' Dates are shown in the configured date format rather than the culture
                        ' default.
                        ' An empty date shows as an empty box.
                        If col.DataType Is Type.GetType("System.DateTime") AndAlso Not IsDBNull(dr.Item(col.ColumnName)) Then
                            ctrl.Text = CDate(dr.Item(col.ColumnName)).ToString(DateFormat)
                        Else
                            ctrl.Text = dr.Item(col.ColumnName).ToString()
                        End If
                        ' The handler is attached only after the value is written, so loading this
                        ' field does not itself set SaveChanges.
                        AddHandler ctrl.TextChanged, AddressOf Me.Control_Changed
                    Else
                        ' check for combobox
                        Key = lbl.Name.Replace("Label", "Combobox")
                        ' Control key lookup ignores case, so "Combobox_5" still finds ComboBox_5.
                        If Me.TabPage1.Controls.ContainsKey(Key) Then
                            ctrl = Me.TabPage1.Controls(Key)
                            ctrl.Text = dr.Item(col.ColumnName).ToString()
                            AddHandler ctrl.TextChanged, AddressOf Me.Control_Changed
                        End If
                    End If
                End If
            Next
        Next

        If dt.Columns.Contains("Gender") = True Then
            ' Only the first letter counts, ignoring case: "Male" checks RadioButton1 and "female"
            ' checks RadioButton2. Empty, null or any other value leaves both unchecked.
            Me.RadioButton1.Checked = dr.Item("Gender").ToString().ToLower().StartsWith("m")
            Me.RadioButton2.Checked = dr.Item("Gender").ToString().ToLower().StartsWith("f")
            AddHandler Me.RadioButton1.CheckedChanged, AddressOf Me.Control_Changed
            AddHandler Me.RadioButton2.CheckedChanged, AddressOf Me.Control_Changed
        End If

        Dim postcode As String = dr.Item("Postcode").ToString()
        Dim n As Integer = If(postcode = "", 0, Asc(postcode.Substring(0, 1)))
        ' Checked exactly when the first character code of the postcode is even. For "B" (66),
        ' 66/2 = 33 and 2*33 = 66, so it is checked. For "A" (65), 32.5 rounds to 32 under
        ' banker's rounding, and 64 <> 65, so it is not. An empty or missing postcode leaves it
        ' unchecked.
        Me.CheckBox1.Checked = postcode <> "" AndAlso (2 * CInt(n / 2)) = n
        AddHandler Me.CheckBox1.CheckedChanged, AddressOf Me.Control_Changed

        ' Handlers attached by an earlier load are still attached and fire while the fields are
        ' refilled, so the flag is reset once loading is complete.
        Me.SaveChanges = False
    End Sub

    ''' <summary>
    ''' Blanks the same controls that SetDetailsTabEditMode toggles; leaving both radio buttons
    ''' unchecked shows no gender.
    ''' </summary>
    Private Sub ClearDetailsTab()
        Me.Textbox_1.Text = ""
        Me.Textbox_2.Text = ""
        Me.Textbox_3.Text = ""
        Me.Textbox_4.Text = ""
        Me.ComboBox_5.Text = ""
        Me.RadioButton1.Checked = False
        Me.RadioButton2.Checked = False
        Me.TextBox7.Text = ""
        Me.TextBox8.Text = ""
        Me.TextBox9.Text = ""
        Me.TextBox10.Text = ""
        Me.TextBox11.Text = ""
        Me.CheckBox1.Checked = False
    End Sub
#End Region

#Region "Notes Tab"
    ''' <summary>
    ''' Column order matters: Rows.Add calls pass values positionally as Agent, Date, Note, Hidden,
    ''' Type.
    ''' </summary>
    Private Sub PrepareNotesTab()

        ' Add columns
        Dim col As New DataGridViewTextBoxColumn()
        col.Name = "Agent"
        col.HeaderText = col.Name
        Me.DataGridView1.Columns.Add(col)

        col = New DataGridViewTextBoxColumn()
        col.Name = "Date"
        col.HeaderText = col.Name
        Me.DataGridView1.Columns.Add(col)

        col = New DataGridViewTextBoxColumn()
        col.Name = "Note"
        col.HeaderText = col.Name
        Me.DataGridView1.Columns.Add(col)

        ' Hidden holds the note type as text; CellFormatting reads it to choose the icon shown in
        ' Type.
        col = New DataGridViewTextBoxColumn()
        col.Name = "Hidden"
        col.HeaderText = col.Name
        col.Visible = False
        Me.DataGridView1.Columns.Add(col)

        Dim typeColumn As New DataGridViewImageColumn()
        typeColumn.Name = "Type"
        typeColumn.HeaderText = typeColumn.Name
        ' Without this, an image cell with no value paints the grid's default error image; here it
        ' stays blank until CellFormatting supplies one.
        typeColumn.DefaultCellStyle.NullValue = Nothing
        Me.DataGridView1.Columns.Add(typeColumn)

        Dim font As Font = Main.Default("Font")
        ' Larger fonts give Agent and Date a larger share of the width, and each set of weights
        ' sums to 100. A 14 pt font takes this set, 12 pt the middle one and 11 pt the last,
        ' because the tests are strictly greater-than.
        If font.Size > 13 Then
            Me.DataGridView1.Columns.Item("Agent").FillWeight = 30
            Me.DataGridView1.Columns.Item("Date").FillWeight = 20
            Me.DataGridView1.Columns.Item("Note").FillWeight = 42
            Me.DataGridView1.Columns.Item("Type").FillWeight = 8
        ElseIf font.Size > 11 Then
            Me.DataGridView1.Columns.Item("Agent").FillWeight = 25
            Me.DataGridView1.Columns.Item("Date").FillWeight = 15
            Me.DataGridView1.Columns.Item("Note").FillWeight = 52
            Me.DataGridView1.Columns.Item("Type").FillWeight = 8
        Else
            Me.DataGridView1.Columns.Item("Agent").FillWeight = 20
            Me.DataGridView1.Columns.Item("Date").FillWeight = 15
            Me.DataGridView1.Columns.Item("Note").FillWeight = 57
            Me.DataGridView1.Columns.Item("Type").FillWeight = 8
        End If

        If Main.Default("Table_Fix_Row_Height") Then
            Me.DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        Else
            Me.DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.[True]
        End If

        ' Row heights follow the visible content, so wrapped notes grow taller and unwrapped ones
        ' stay single-line.
        Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

        ' The grid stays hidden until notes are loaded into it.
        Me.DataGridView1.Visible = False
        Me.TabPage2.Text = "Notes"
    End Sub

    ''' <summary>
    ''' Reads note rows and merges consecutive rows from the same Player into one grid row, joining
    ''' their texts with line breaks. A grid row is written whenever the Player changes, and the
    ''' last group is written after the loop.
    ''' </summary>
    Private Sub PopulateNotesTab()
        Dim Max As Integer = 200
        Dim NotesCount As Integer = Data.CountNotes()

        ' With fewer than Max (200) notes, every note is shown from the first.
        Dim StartFrom As Integer = Rand.Next(0, Math.Max(0, NotesCount - Max))
        Dim dt As DataTable = Data.GetNotes("ID>" & StartFrom)

        Dim ThisAgent As String = ""
        Dim ThisNote As String = ""
        Dim ThisType As String = ""
        Dim NoteTypes As String() = {"Information", "Action", "Warning"}

        ' NoteDate starts at today and moves back 1 to 7 days for each note written, because
        ' Next(-7, 0) excludes 0. This makes the rows older further down the grid.
        Dim NoteDate As Date = Date.Today
        For Each dr As DataRow In dt.Rows
            ' Example: rows (A,"hi"), (A,"there"), (B,"x") give one row for A with "hi" and
            ' "there" on two lines, written when B appears, then B's row after the loop.
            If ThisNote = "" Then
                ' new note
                ThisNote = dr.Item("Text").ToString()
                ThisAgent = dr.Item("Player").ToString().Trim()
            ElseIf ThisAgent = dr.Item("Player").ToString().Trim() Then
                ' same agent
                ThisNote = ThisNote & vbNewLine & dr.Item("Text").ToString()
            Else
                ' new note
                ThisType = NoteTypes(Rand.Next(0, NoteTypes.Length))
                NoteDate = NoteDate.AddDays(Rand.Next(-7, 0))
                ' The type goes into the hidden column and Nothing into the image column; the icon
                ' is filled in later by CellFormatting.
                Me.DataGridView1.Rows.Add(ThisAgent, NoteDate.ToString(DateFormat), ThisNote, ThisType, Nothing)
                ThisAgent = dr.Item("Player").ToString().Trim()
                ThisNote = dr.Item("Text").ToString().Trim()
            End If
        Next

        ' add the last note, with its own type and an older date
        ThisType = NoteTypes(Rand.Next(0, NoteTypes.Length))
        NoteDate = NoteDate.AddDays(Rand.Next(-7, 0))
        Me.DataGridView1.Rows.Add(ThisAgent, NoteDate.ToString(DateFormat), ThisNote, ThisType, Nothing)

        Me.DataGridView1.Visible = True

    End Sub

    ''' <summary>
    ''' Puts a note at the top with today's date, selects it, scrolls to it and marks the record as
    ''' changed.
    ''' </summary>
    Public Sub PopulateNotesTab(ByVal name As String, ByVal note As String, ByVal type As String)
        Me.DataGridView1.Rows.Insert(0, name, Date.Today.ToString(DateFormat), note, type, Nothing)
        Me.DataGridView1.Rows(0).Selected = True
        Me.DataGridView1.FirstDisplayedScrollingRowIndex = Me.DataGridView1.SelectedRows.Item(0).Index
        Me.DataGridView1.Visible = True
        Me.SaveChanges = True
    End Sub

    Private Sub ClearNotesTab()
        Me.DataGridView1.Visible = False
        Me.DataGridView1.Rows.Clear()
    End Sub
#End Region

#Region "Event Handlers"
    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' The Type cell's own formatting is skipped. Its image is set while another cell in the
        ' same row is formatted, and once the value is no longer Nothing, no further copy is made.
        If dgv.Columns.Item(e.ColumnIndex).Name <> "Type" Then
            Dim cell As DataGridViewImageCell = CType(dgv.Item("Type", e.RowIndex), DataGridViewImageCell)
            If cell.Value Is Nothing Then
                Dim value As Object = dgv.Item("Hidden", e.RowIndex).Value
                ' "Action" and "Warning" get their own icons; any other text, such as
                ' "Information", gets the info icon.
                If value.ToString() = "Action" Then
                    cell.Value = New Bitmap(Me.pbAction.Image)
                ElseIf value.ToString() = "Warning" Then
                    cell.Value = New Bitmap(Me.pbWarning.Image)
                Else
                    cell.Value = New Bitmap(Me.pbInfo.Image)
                End If
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim NotesForm As frmNote
        Dim agent As String
        Dim noteText As String
        Dim type As String
        ' Only the first selected cell is used; the note form opens modally with that row's agent,
        ' type text and note. With no selection, nothing opens.
        For Each cell As DataGridViewCell In Me.DataGridView1.SelectedCells
            agent = Me.DataGridView1.Rows.Item(cell.RowIndex).Cells.Item("Agent").Value.ToString()
            type = Me.DataGridView1.Rows.Item(cell.RowIndex).Cells.Item("Hidden").Value.ToString()
            noteText = Me.DataGridView1.Rows.Item(cell.RowIndex).Cells.Item("Note").Value.ToString()
            NotesForm = New frmNote(Me, agent, type, noteText)
            NotesForm.ShowDialog()
            Exit For
        Next
    End Sub

    Private Sub Form_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the main window also closes the login form.
        Me.LogIn.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.LogIn.Close()
        Me.Close()
    End Sub

    Private Sub LogOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOutToolStripMenuItem1.Click
        Me.LogIn.Show()
        Me.LogIn.txtUser.Focus()
        ' Detaching Form_Closed first stops the Close below from closing the login form that was
        ' just shown.
        RemoveHandler Me.FormClosed, AddressOf Me.Form_Closed
        Me.Close()
    End Sub
#End Region

#Region "Button Handlers"
    ''' <summary>
    ''' Buttons with empty text keep their own colours and only change Enabled; Refresh repaints
    ''' straight away.
    ''' </summary>
    Private Sub SetButton(ByVal b As Button, ByVal Enabled As Boolean)
        If Enabled = True Then
            If b.Text <> "" Then
                b.ForeColor = Me.ButtonForeColour
                b.BackColor = Me.ButtonBackColour
            End If
            b.Enabled = True
        Else
            If b.Text <> "" Then
                b.ForeColor = Me.DisabledButtonForeColour
                b.BackColor = Me.DisabledButtonBackColour
            End If
            b.Enabled = False
        End If
        b.Refresh()
    End Sub

    Private Sub Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim Find As New frmFind(Me)
        Find.ShowDialog()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If Me.SaveChanges = True Then
            ' A Yes answer runs btnSave's Click handler before the fields are cleared.
            If MsgBox("Save Changes?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.btnSave.PerformClick()
            End If
        End If
        Me.ClearDetailsTab()
        Me.ClearNotesTab()
        ' Clearing fires the change handlers, so the flag is reset after it.
        Me.SaveChanges = False
        Me.SetDetailsTabEditMode(False)
        Me.SetButton(Me.btnClose, False)
        Me.SetButton(Me.btnSave, False)
        Me.SetButton(Me.btnAdd, False)
        Me.btnLock.Image = Me.pbLocked.Image
        Me.TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Starts a blank, unlocked record with Save, Close and Add enabled and the cursor in the first
    ''' field.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If Me.SaveChanges = True Then
            If MsgBox("Save Changes?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.btnSave.PerformClick()
            End If
        End If
        Me.ClearDetailsTab()
        Me.ClearNotesTab()
        ' Clearing fires the change handlers, so the flag is reset after it.
        Me.SaveChanges = False
        Me.SetDetailsTabEditMode(True)
        Me.SetButton(Me.btnSave, True)
        Me.SetButton(Me.btnClose, True)
        Me.SetButton(Me.btnAdd, True)
        Me.btnLock.Image = Me.pbUnlocked.Image
        Me.TabControl1.SelectedIndex = 0
        Me.Textbox_1.Focus()
    End Sub

    ''' <summary>
    ''' Locks the fields and starts the progress animation. The Tick handler ends it after MaxTicks,
    ''' a value from ThrottleMin up to but not including ThrottleMax, and then resets SaveChanges.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Me.SetDetailsTabEditMode(False)
        Me.Ticks = 0
        Me.MaxTicks = Me.Rand.Next(Me.ThrottleMin, Me.ThrottleMax)
        Me.pbProgress.Visible = True
        Me.Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' With MaxTicks 350, Ticks goes 100, 200, 300, 400 over four animated ticks, and the fifth
        ' tick stops the timer.
        If Me.Ticks < Me.MaxTicks Then
            Me.Ticks += Me.Timer1.Interval
            ' Swaps between the two frame images by reference, so each tick shows the other frame.
            If Me.pbProgress.Image Is Me.pbProgress1.Image Then
                Me.pbProgress.Image = Me.pbProgress2.Image
            Else
                Me.pbProgress.Image = Me.pbProgress1.Image
            End If
            Me.pbProgress.Refresh()
            Thread.Sleep(Me.Timer1.Interval)
        Else
            ' A save that ends after Close leaves the cleared tab locked.
            Me.SetDetailsTabEditMode(Me.btnLock.Image Is Me.pbUnlocked.Image)
            Me.pbProgress.Visible = False
            Me.Timer1.Stop()
            Me.Cursor = Cursors.Default
            Me.SaveChanges = False
        End If
    End Sub

    Private Sub pbUnlocked_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Thread.Sleep(Me.ThrottleMin)
        Me.pbUnlocked.SendToBack()
        Me.SetDetailsTabEditMode(False)
    End Sub

    Private Sub pbLocked_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Thread.Sleep(Me.ThrottleMin)
        Me.pbLocked.SendToBack()
        Me.SetButton(Me.btnSave, True)
        Me.SetDetailsTabEditMode(True)
        Me.Textbox_1.Focus()
    End Sub

    ''' <summary>
    ''' The lock state is the identity of btnLock.Image. It must always be set to exactly
    ''' pbLocked.Image or pbUnlocked.Image for the Is comparisons here and in Timer1_Tick to work.
    ''' </summary>
    Private Sub btnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.Click
        ' The UI thread pauses for ThrottleMin milliseconds before the toggle.
        Thread.Sleep(Me.ThrottleMin)
        If Me.btnLock.Image Is Me.pbLocked.Image Then
            Me.btnLock.Image = Me.pbUnlocked.Image
            Me.SetButton(Me.btnSave, True)
            Me.SetDetailsTabEditMode(True)
            Me.Textbox_1.Focus()
        Else
            Me.btnLock.Image = Me.pbLocked.Image
            Me.SetDetailsTabEditMode(False)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim NotesForm As New frmNote(Me)
        NotesForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared handler attached to the text boxes, combo box, radio buttons and check box; any
    ''' change marks the record dirty.
    ''' </summary>
    Private Sub Control_Changed(ByVal sender As Object, ByVal e As EventArgs)
        Me.SaveChanges = True
    End Sub
#End Region

End Class
