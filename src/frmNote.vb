''' <summary>
''' Note dialog that adds a note to the main window's notes tab after a random delay, or shows an
''' existing note read only.
''' </summary>
Public Class frmNote
    Private Main As frmMain

    'The time to wait before response
    Private Ticks As Integer
    Private MaxTicks As Integer
    Private ThrottleMin As Integer
    Private ThrottleMax As Integer

    Private Rand As Random

    ''' <summary>
    ''' Adds a note by the user who logged in.
    ''' </summary>
    Public Sub New(ByVal mainForm As frmMain)
        Call InitializeComponent()
        Main = mainForm

        'Set timer interval to 100 milliseconds
        Timer1.Interval = 100

        'Randomizing seed
        Rand = New Random

        ThrottleMin = Math.Max(0, Note.Default("Throttle_Min"))
        ThrottleMax = Math.Max(ThrottleMin + Timer1.Interval, Note.Default("Throttle_Max"))

        txtAgent.Text = Main.User
        cboType.SelectedIndex = 0

        'Apply settings from the settings file
        Config.ApplySettings(Me, Note.Default)
    End Sub

    ''' <summary>
    ''' Shows a note from the grid, read only.
    ''' </summary>
    Public Sub New(ByVal mainForm As frmMain, ByVal agent As String, ByVal type As String, ByVal noteText As String)
        Me.New(mainForm)
        txtAgent.Text = agent
        cboType.SelectedItem = type
        txtNote.Text = noteText
        cboType.Enabled = False
        txtNote.ReadOnly = True
        btnCancel.Visible = False
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If txtNote.ReadOnly Then
            Me.Close()
            Exit Sub
        End If

        If txtNote.Text.Trim = "" Then
            lblMessage.Text = "Please enter a note"
            lblMessage.Visible = True
            Exit Sub
        End If

        lblMessage.Visible = False
        Cursor = Cursors.WaitCursor
        Ticks = 0
        MaxTicks = Rand.Next(ThrottleMin, ThrottleMax)
        Timer1.Start()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If Ticks < MaxTicks Then
            Ticks = Ticks + Timer1.Interval
            System.Threading.Thread.Sleep(Timer1.Interval)
            Exit Sub
        End If

        Timer1.Stop()
        Cursor = Cursors.Default
        Main.PopulateNotesTab(txtAgent.Text, txtNote.Text, cboType.Text)
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
