''' <summary>
''' Checks the log-in window: its styling from the LogIn settings, loading Data.xml while another
''' handle holds it, the main window's title, the refusal of short names, and the log-out and exit
''' round trip. Windows are started through the Ui helpers, and WindowTests disposes whatever stays
''' open.
''' </summary>
Public Class LogInTests
    Inherits WindowTests

    <Theory>
    <InlineData(16.0F, 14.25F, 45)>
    <InlineData(12.5F, 12.0F, 35)>
    <InlineData(9.75F, 9.75F, 30)>
    Public Sub StartDressesTheLogInWindowFromItsSettings(ByVal size As Single, ByVal expected As Single, ByVal buttonHeight As Integer)
        ' The font is saved so the shared setting can be put back in Finally, whatever the
        ' assertions do.
        Dim font As Font = LogIn.Default.Font
        LogIn.Default.Font = New Font("Arial", size)
        Try
            Dim window As frmLogIn = NewLogIn()
            Assert.Equal(expected, window.txtUser.Font.Size)
            Assert.Equal(buttonHeight, window.btnLogIn.Height)
            Assert.Equal(LogIn.Default.Form_Background.ToArgb, window.BackColor.ToArgb)
            Assert.Equal(LogIn.Default.Button_Background.ToArgb, window.btnLogIn.BackColor.ToArgb)
            Assert.Equal(LogIn.Default.Textbox_Background.ToArgb, window.txtUser.BackColor.ToArgb)
            Assert.Equal(LogIn.Default.Message_Background.ToArgb, window.lblMessage.BackColor.ToArgb)
            Assert.False(window.lblMessage.Visible)
        Finally
            LogIn.Default.Font = font
        End Try
    End Sub

    <Fact>
    Public Sub StartReadsADataFileThatCannotBeWritten()
        ' The first NewLogIn copies Data.xml into place, so the file exists before it is opened
        ' here.
        NewLogIn().Dispose()
        ' Holding the file open with FileShare.Read means loading must work while write access is
        ' unavailable.
        Using reader As New IO.FileStream(IO.Path.Combine(Application.StartupPath, "Data.xml"), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            NewLogIn()
            Assert.Equal(216, Data.CountNotes())
        End Using
    End Sub

    <Fact>
    Public Sub LogInOpensTheMainWindowTitledWithTheUser()
        Dim main As frmMain = LogInAs("alice")
        Assert.EndsWith(" - alice - " & Today.ToString(General.Default.Date_Format), main.Text)
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub AShortNameShowsAMessageAndOpensNothing()
        Dim window As frmLogIn = NewLogIn()
        window.Show()
        ' The name is padded with spaces that the check trims away, so only two letters count
        ' against the minimum.
        window.txtUser.Text = "  ab  "
        window.btnLogIn.PerformClick()
        Dim until As Date = Date.Now.AddMilliseconds(300)
        WaitFor(Function() Date.Now > until)
        Assert.True(window.lblMessage.Visible)
        Assert.Contains("3", window.lblMessage.Text)
        Assert.True(window.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of frmMain)())
    End Sub

    <Fact>
    Public Sub LogOutReturnsToTheLogInWindowAndExitClosesIt()
        Dim main As frmMain = LogInAs("alice")
        main.LogOutToolStripMenuItem1.PerformClick()
        ' Log Out must show the existing log-in window again, and Single fails if a second one was
        ' made.
        Dim window As frmLogIn = Application.OpenForms.OfType(Of frmLogIn)().Single()
        Assert.True(window.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of frmMain)())

        window.txtUser.Text = "bob"
        window.btnLogIn.PerformClick()
        WaitFor(Function() Not window.Visible)
        main = Application.OpenForms.OfType(Of frmMain)().Single()
        Assert.Contains(" - bob - ", main.Text)

        main.ExitToolStripMenuItem1.PerformClick()
        Assert.True(window.IsDisposed)
        Assert.True(main.IsDisposed)
    End Sub

End Class
