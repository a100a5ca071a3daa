''' <summary>
''' Runs a record search from up to three text boxes, whose label texts name the columns to filter
''' on. Find or Enter starts a timer that waits a random delay while Panel1 draws a growing bar,
''' then queries the data. A single match goes straight to the main form's tabs and closes the
''' dialog; several matches are listed in the grid for the user to choose. The label captions set at
''' load drive both the filter and which grid columns stay, and the sizes recorded at load are
''' restored on every new search and on reset.
''' </summary>
Public Class frmFind
    Private Main As frmMain

    'The time to wait before response
    Private Ticks As Integer
    ''' <summary>
    ''' Delay in milliseconds drawn for the current search; Ticks counts up to it in steps of the
    ''' timer interval.
    ''' </summary>
    Private MaxTicks As Integer
    Private ThrottleMin As Integer
    Private ThrottleMax As Integer

    'For randomly generating the colours of the data grid rows
    Private Rand As Random
    Private ProgressBrush As Brush

    'Form sizes
    Private DefaultFormSize As Size
    Private DefaultDataGridSize As Size

    Public Sub New(ByVal mainForm As frmMain)
        Call InitializeComponent()
        Main = mainForm

        'Set timer interval to 100 milliseconds
        Timer1.Interval = 100

        'Randomizing seed
        Rand = New Random

        ' Negative settings clamp to 0; the maximum is then kept at least one interval above the
        ' minimum. For example, Min 500 and Max 400 give a maximum of 600, so Rand.Next yields 500
        ' to 599.
        ThrottleMin = Math.Max(0, Find.Default("Throttle_Min"))
        ThrottleMax = Math.Max(ThrottleMin + Timer1.Interval, Find.Default("Throttle_Max"))

        ProgressBrush = New SolidBrush(Find.Default("Progress_Bar"))

        'Apply settings from the settings file
        Config.ApplySettings(Me, Find.Default)
    End Sub

    ''' <summary>
    ''' Builds the filter by adding " and [label] = value" or " like value" for each non-blank box,
    ''' then passes it to Data.GetRecords.
    ''' </summary>
    Private Function GetResults() As DataTable

        Dim criteria As String = ""
        Dim value As String = ""

        If Textbox_A1.Text.Trim <> "" Then
            criteria = criteria & " and [" & Label_A1.Text & "]"
            value = Data.CleanFilterValue(Textbox_A1.Text)
            ' A % in the cleaned value switches the clause to a pattern match instead of an
            ' equality test.
            If value.Contains("%") Then
                criteria = criteria & " like " & value
            Else
                criteria = criteria & " = " & value
            End If
        End If

        If TextBox_A2.Text.Trim <> "" Then
            criteria = criteria & " and [" & Label_A2.Text & "]"
            value = Data.CleanFilterValue(TextBox_A2.Text)
            If value.Contains("%") Then
                criteria = criteria & " like " & value
            Else
                criteria = criteria & " = " & value
            End If
        End If

        If TextBox_A3.Text.Trim <> "" Then
            criteria = criteria & " and [" & Label_A3.Text & "]"
            value = Data.CleanFilterValue(TextBox_A3.Text)
            If value.Contains("%") Then
                criteria = criteria & " like " & value
            Else
                criteria = criteria & " = " & value
            End If
        End If

        ' Every clause begins with " and", so dropping the first four characters removes the
        ' leading connector. For example, " and [Last Name] = x" becomes " [Last Name] = x". An
        ' empty criteria string would make Substring throw, which is why btnFind_Click checks for
        ' some input first.
        criteria = criteria.Substring(4, criteria.Length - 4)

        Return Data.GetRecords(criteria)

    End Function

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click

        Dim text As String = (Textbox_A1.Text & TextBox_A2.Text & TextBox_A3.Text)

        ' Whitespace-only input in all boxes counts as empty, so GetResults is never reached
        ' without at least one clause.
        If text.Trim = "" Then
            StopProgress("Please enter a search parameter")
            Exit Sub
        End If

        StartProgress()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Until the drawn delay has elapsed, each tick advances Ticks by one interval and repaints
        ' the bar. With MaxTicks 550, the query runs on the seventh tick, once Ticks has reached
        ' 600.
        If Ticks < MaxTicks Then
            Ticks = Ticks + Timer1.Interval
            Panel1.Refresh()
            System.Threading.Thread.Sleep(Timer1.Interval)
            Exit Sub
        End If

        Dim dt As DataTable = GetResults()

        ' Stopping the timer before closing prevents a later tick from querying again on a closed
        ' form.
        If dt.Rows.Count = 1 Then
            Timer1.Stop()
            Main.PopulateTabs(dt.Rows(0))
            Me.Close()
            Exit Sub
        End If

        If dt.Rows.Count = 0 Then
            StopProgress("No matching records found")
            Exit Sub
        End If

        StopProgress("Multiple matching records found")
        DisplayResults(dt)
        DataGridView1.Focus()

    End Sub

    ''' <summary>
    ''' Binds the results to the grid, keeps only the searched columns and resizes the form so the
    ''' grid and the Select button fit below the panel.
    ''' </summary>
    Private Sub DisplayResults(ByVal dt As DataTable)

        Dim height As Integer
        Dim rows As Integer

        DataGridView1.DataSource = dt

        'Remove spurious columns
        For Each c As DataColumn In dt.Columns
            ' Columns whose names do not match one of the three label captions are removed from
            ' the grid only; the DataTable itself keeps them.
            If c.ColumnName <> Label_A1.Text And c.ColumnName <> Label_A2.Text And c.ColumnName <> Label_A3.Text Then
                DataGridView1.Columns.Remove(c.ColumnName)
            End If
        Next

        For Each c As DataGridViewColumn In DataGridView1.Columns
            c.FillWeight = 30
        Next
        ' The first remaining column gets a wider share of the width than the others.
        DataGridView1.Columns(0).FillWeight = 40

        DataGridView1.Visible = True
        btnSelect.Visible = True
        rows = 10
        ' The grid shows at most ten rows, each with one extra pixel for the gridline, plus the
        ' header. For example, 25 results are sized as 10 rows and the rest scroll.
        height = Math.Min(rows, dt.Rows.Count) * (DataGridView1.RowTemplate.Height + 1) + DataGridView1.ColumnHeadersHeight

        DataGridView1.Height = height
        DataGridView1.Width = Panel1.Width
        DataGridView1.Top = Panel1.Top + Panel1.Height + 10

        btnSelect.Top = DataGridView1.Top + DataGridView1.Height + 10
        btnSelect.Left = btnReset.Left

        Me.Height = btnSelect.Top + btnSelect.Height + 50

    End Sub

#Region "Progress Bar"

    Private Sub StartProgress()
        Cursor = Cursors.WaitCursor
        Ticks = 0
        ' Rand.Next excludes its upper bound, so MaxTicks is at least ThrottleMin and below
        ' ThrottleMax.
        MaxTicks = Rand.Next(ThrottleMin, ThrottleMax)
        Timer1.Start()
        lblMessage.Visible = False
        DataGridView1.Visible = False
        DataGridView1.Size = DefaultDataGridSize
        btnSelect.Visible = False
        Size = DefaultFormSize
        Panel1.Visible = True
        ' The bar is drawn only while a search is pending; StopProgress detaches this handler
        ' again.
        AddHandler Panel1.Paint, AddressOf Progress_Paint
    End Sub

    Private Sub StopProgress(ByVal message As String)
        Cursor = Cursors.Default
        Timer1.Stop()
        lblMessage.Text = message
        lblMessage.Visible = True
        Panel1.Visible = False
        RemoveHandler Panel1.Paint, AddressOf Progress_Paint
    End Sub

    Private Sub Progress_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim drawRect As Rectangle = e.ClipRectangle
        ' The bar width is the fraction of the delay elapsed. For example, at 300 of 600 ticks a
        ' 200-pixel clip is filled to 100 pixels.
        drawRect.Width = CInt((drawRect.Width * (Ticks / MaxTicks)))
        e.Graphics.FillRectangle(ProgressBrush, drawRect)
    End Sub

#End Region

    ''' <summary>
    ''' After stopping the search, the form is returned to the layout captured in frmFind_Load.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        ' Cancels a search still counting down.
        StopProgress("")
        Textbox_A1.Text = ""
        TextBox_A2.Text = ""
        TextBox_A3.Text = ""
        lblMessage.Text = ""

        lblMessage.Visible = False
        Panel1.Visible = False
        DataGridView1.Visible = False
        DataGridView1.Size = DefaultDataGridSize
        btnSelect.Visible = False
        Size = DefaultFormSize

    End Sub

    Private Sub frmFind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ControlName As String
        Dim TextLayout As String()
        Dim View As String = CStr(General.Default("Table_Name"))
        Dim ControlIndex As Integer

        ' Any table name other than Account or Client falls back to the third layout.
        If View = "Account" Then
            TextLayout = New String() {"Account ID", "Last Name", "First Name"}
        ElseIf View = "Client" Then
            TextLayout = New String() {"Client ID", "Last Name", "First Name"}
        Else
            TextLayout = New String() {"Patient ID", "NHS Number", "Last Name"}
        End If

        ControlName = ""
        ControlIndex = 0
        For Each s As String In TextLayout
            ControlIndex += 1
            ControlName = "Label_A" & ControlIndex.ToString
            ' Captions are assigned in order to Label_A1, Label_A2 and Label_A3; a missing label
            ' is skipped and its caption is not used.
            If Me.Controls.ContainsKey(ControlName) Then
                Me.Controls(ControlName).Text = s
            End If
        Next

        DataGridView1.Visible = False

        'Set title of form according to current view
        Me.Text = "Find " & View
        Me.Top = Main.Top + 30

        'Record current form sizes and layout
        DefaultFormSize = Me.Size
        DefaultDataGridSize = DataGridView1.Size

    End Sub

    Private Sub Textbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Textbox_A1.KeyPress, TextBox_A2.KeyPress, TextBox_A3.KeyPress
        ' Enter in any of the three boxes runs the same path as clicking Find.
        If e.KeyChar = Chr(Keys.Enter) Then
            btnFind.PerformClick()
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        ' With MultiSelect off and full-row selection, the first selected cell gives the chosen
        ' row, read through its bound item so a sorted grid opens the row shown. An empty
        ' selection does nothing.
        For Each cell As DataGridViewCell In DataGridView1.SelectedCells
            Main.PopulateTabs(CType(DataGridView1.Rows(cell.RowIndex).DataBoundItem, DataRowView).Row)
            Me.Close()
            Exit Sub
        Next

    End Sub

    ''' <summary>
    ''' Closing the dialog cancels a pending search and releases the progress brush.
    ''' </summary>
    Private Sub frmFind_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        ProgressBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Double-clicking a row reuses the Select logic, so both routes open the row in the same way.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        btnSelect.PerformClick()
    End Sub

    Private Sub DataGridView_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)

        If e.RowIndex >= DataGridView1.Rows.Count - 1 Then
            Exit Sub
        End If

        Dim row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
        row.DefaultCellStyle.BackColor = Drawing.Color.FromKnownColor(Rand.Next(KnownColor.Transparent + 1, KnownColor.YellowGreen))

    End Sub

End Class
