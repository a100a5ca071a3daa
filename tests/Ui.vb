<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's windows for the tests, pumps their timers and drives their dialogs.
''' </summary>
Public Module Ui

    Private Prepared As Boolean

    ''' <summary>
    ''' Data.Read opens Data.xml beside the running program, which under the test host is the
    ''' host's folder, so the shipped file is copied there first. The waits are kept short.
    ''' </summary>
    Public Function NewLogIn() As frmLogIn
        If Not Prepared Then
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data.xml"), IO.Path.Combine(Application.StartupPath, "Data.xml"), True)
            For Each settings As Object In New Object() {LogIn.Default, Find.Default, Main.Default, Note.Default}
                settings("Throttle_Min") = 1
                settings("Throttle_Max") = 2
            Next
            Prepared = True
        End If
        Return New frmLogIn
    End Function

    Public Function LogInAs(ByVal user As String) As frmMain
        Dim login As frmLogIn = NewLogIn()
        login.Show()
        login.txtUser.Text = user
        login.btnLogIn.PerformClick()
        WaitFor(Function() Not login.Visible)
        Return Application.OpenForms.OfType(Of frmMain)().Single()
    End Function

    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(condition(), "Timed out")
    End Sub

    ''' <summary>
    ''' Runs open, which shows a T modally, and acts on that dialog from inside its modal loop.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(ByVal open As Action, ByVal act As Action(Of T))
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If dialog Is Nothing OrElse Not dialog.Visible Then Exit Sub
                                   timer.Stop()
                                   Try
                                       act(dialog)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   If dialog.Visible Then dialog.Close()
                               End Sub
        timer.Start()
        open()
        timer.Dispose()
        If failure IsNot Nothing Then Throw New Exception("In the dialog", failure)
    End Sub

End Module

''' <summary>
''' Closes every window a test left open.
''' </summary>
Public MustInherit Class WindowTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

End Class
