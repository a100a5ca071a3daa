''' <summary>
''' Log-in window that checks the user name, waits a random delay, then hides itself and opens
''' the main window. Log Out on the main window shows it again.
''' </summary>
Public Class frmLogIn

    'The time to wait before response
    Private Ticks As Integer
    Private MaxTicks As Integer
    Private ThrottleMin As Integer
    Private ThrottleMax As Integer

    Private Rand As Random
    Private ProgressBrush As Brush

    Public Sub New()
        Call InitializeComponent()

        'Set timer interval to 100 milliseconds
        Timer1.Interval = 100

        'Randomizing seed
        Rand = New Random

        ThrottleMin = Math.Max(0, LogIn.Default("Throttle_Min"))
        ThrottleMax = Math.Max(ThrottleMin + Timer1.Interval, LogIn.Default("Throttle_Max"))

        ProgressBrush = New SolidBrush(LogIn.Default("Progress_Bar"))

        'Load the records and notes that the main window shows
        Data.Read()

        'Apply settings from the settings file
        Config.ApplySettings(Me, LogIn.Default)
    End Sub

    Private Sub btnLogIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogIn.Click

        Dim MinLength As Integer = LogIn.Default("User_Name_Min_Length")

        If txtUser.Text.Trim.Length < MinLength Then
            StopProgress("Please enter a user name of at least " & MinLength & " characters")
            Exit Sub
        End If

        StartProgress()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If Ticks < MaxTicks Then
            Ticks = Ticks + Timer1.Interval
            Panel1.Refresh()
            System.Threading.Thread.Sleep(Timer1.Interval)
            Exit Sub
        End If

        StopProgress("")
        Me.Hide()
        Dim MainForm As New frmMain(Me, txtUser.Text.Trim)
        MainForm.Show()

    End Sub

    Private Sub txtUser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUser.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            btnLogIn.PerformClick()
        End If
    End Sub

#Region "Progress Bar"

    Private Sub StartProgress()
        Cursor = Cursors.WaitCursor
        Ticks = 0
        MaxTicks = Rand.Next(ThrottleMin, ThrottleMax)
        Timer1.Start()
        lblMessage.Visible = False
        Panel1.Visible = True
        AddHandler Panel1.Paint, AddressOf Progress_Paint
    End Sub

    ''' <summary>
    ''' An empty message leaves lblMessage hidden.
    ''' </summary>
    Private Sub StopProgress(ByVal message As String)
        Cursor = Cursors.Default
        Timer1.Stop()
        lblMessage.Text = message
        lblMessage.Visible = message <> ""
        Panel1.Visible = False
        RemoveHandler Panel1.Paint, AddressOf Progress_Paint
    End Sub

    Private Sub Progress_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim drawRect As Rectangle = e.ClipRectangle
        drawRect.Width = CInt((drawRect.Width * (Ticks / MaxTicks)))
        e.Graphics.FillRectangle(ProgressBrush, drawRect)
    End Sub

#End Region

End Class
