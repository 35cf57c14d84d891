''' <summary>Job 1 and 2: the program starts on its data folder, shows the login, and a login opens the main window.</summary>
Public Class StartupTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    <Fact>
    Public Sub Start_LogsInAndShowsTheWorkflow()
        Dim main = App.Start()
        Ui.Run(Sub()
                   Assert.Equal("SUP", main.strCurrentUserID)
                   Assert.Equal("HIGH", main.strUserAuthority)
                   Assert.True(main.tlpMain.Visible)
                   Assert.True(main.btnTab1.Visible)
               End Sub)
    End Sub
End Class
