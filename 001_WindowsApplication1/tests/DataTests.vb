''' <summary>The Jet stand-in as the program's own SQL uses it.</summary>
Public Class DataTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    <Fact>
    Public Sub MissingDatabaseFile_FailsToOpenAndClosesTheProgram()
        ' cfg line 2 names the network database Main_Load opens; line 1 (the local one) still exists.
        Dim cfg = App.NewData() & "MILT30.cfg"
        Dim lines = File.ReadAllLines(cfg)
        lines(1) = "GONE.mdb"
        File.WriteAllLines(cfg, lines)
        Dim main = App.Start(Nothing)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("unable to open the database"))
        Assert.True(Ui.Get(Function() main.IsDisposed))
        Assert.False(File.Exists(App.Data & "GONE.mdb"))
    End Sub
End Class
