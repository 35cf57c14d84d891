Imports System.Linq
Imports WindowsApplication1

''' <summary>
''' Backup, restore, the backup schedule, and moving the network data location.
''' Restore and Network end in Application.Restart. Under Mono it closes every form and starts
''' "mono" with this process's command line again, but its first line throws NotSupportedException
''' when there is no entry assembly, as in the application domain xunit runs the tests in. The
''' tests let the program reach it and check what was written before it.
''' </summary>
Public Class BackupTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>Runs the steps that end in Application.Restart and returns what stopped them.</summary>
    Private Shared Function UntilRestart(ByVal steps As Action) As Exception
        Assert.Null(System.Reflection.Assembly.GetEntryAssembly())
        Return Record.Exception(steps)
    End Function

    Private Shared Function Cfg() As String()
        Return File.ReadAllLines(App.Data & "MILT30.cfg")
    End Function

    Private Shared Sub Backup(ByVal folder As String, ByVal name As String)
        AdminTests.FromTools("File", "frmBackupRestore", Sub(f)
                                                             Dim b = CType(f, frmBackupRestore)
                                                             b.txt1.Text = folder
                                                             b.txt2.Text = name
                                                             b.Button1.PerformClick()
                                                         End Sub, "Backup")
    End Sub

    ' Backup, and the cfg written back as it was read (the language line included)
    <Fact>
    Public Sub Backup_WritesTheFileAndKeepsTheCfg()
        App.NewData()
        Dim before = Cfg()
        before(10) = "FR"
        File.WriteAllLines(App.Data & "MILT30.cfg", before)
        App.Start()
        Dim folder = App.Data & "Backups" & Path.DirectorySeparatorChar
        Directory.CreateDirectory(folder)
        Backup(folder, "mine")
        Assert.True(File.Exists(folder & "mine.mbu"))
        Assert.Equal(New FileInfo(App.Data & "MILT30.mdb").Length, New FileInfo(folder & "mine.mbu").Length)
        Dim after = Cfg()
        before(6) = folder
        Assert.Equal(before, after)
    End Sub

    <Fact>
    Public Sub Restore_PutsTheBackupBackAndRestarts()
        App.Start()
        Dim folder = App.Data
        Backup(folder, "before")
        App.Execute("INSERT INTO tblUsers (UserId, FirstName, LastName, MiddleInit, Password, Authority) VALUES ('LATE', 'L', 'L', ' ', 'x', 'LOW')")
        Dim stopped = UntilRestart(Sub() AdminTests.FromTools("File", "frmBackupRestore", Sub(f)
                                                                                              Dim b = CType(f, frmBackupRestore)
                                                                                              b.txt1.Text = folder & "before.mbu"
                                                                                              b.Button1.PerformClick()
                                                                                          End Sub, "Restore"))
        Assert.IsType(Of NotSupportedException)(stopped.InnerException)
        Assert.Contains(Ui.Messages, Function(m) m.StartsWith("Your database has been successfully restored."))
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblUsers WHERE UserId='LATE'"))
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblUsers WHERE UserId='LATE'", "MILT30-RBU-" & Format(Now, "yyyyMMdd") & ".mbu"))
    End Sub

    ' The schedule is written to the cfg; logging out runs Scheduled_Backup, which keeps the
    ' newest copies up to the count and adds today's.
    <Fact>
    Public Sub Schedule_LogoutWritesTodaysBackupAndPrunesByCount()
        App.Start()
        Dim folder = App.Data & "Scheduled" & Path.DirectorySeparatorChar
        Directory.CreateDirectory(folder)
        For Each day In {"03", "01", "04", "02"}
            File.WriteAllText(folder & "MILT30-SBU-202001" & day & ".mbu", day)
        Next
        AdminTests.FromTools("File", "frmBackupRestore", Sub(f)
                                                             Ui.Answer("frmBackUpSchedule", Sub(s) AdminTests.ThenClose(s, Sub()
                                                                                                Dim sc = CType(s, frmBackUpSchedule)
                                                                                                sc.txt1.Text = folder
                                                                                                sc.nudDays.Value = 1
                                                                                                sc.nudCopies.Value = 3
                                                                                                sc.Button1.PerformClick()
                                                                                            End Sub))
                                                             CType(f, frmBackupRestore).Button3.PerformClick()
                                                         End Sub, "Backup")
        Assert.Equal({folder, "1", "3", "EN"}, Cfg().Skip(7).ToArray())
        App.AnswerLogin("SUP", "password")
        Ui.Run(Sub() App.Main.Button11.PerformClick())
        Dim left = Directory.GetFiles(folder).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray()
        Assert.Equal({"MILT30-SBU-20200103.mbu", "MILT30-SBU-20200104.mbu", "MILT30-SBU-" & Format(Now, "yyyyMMdd") & ".mbu"}, left)
    End Sub

    ' The gap since the last backup is counted in days across month ends: a backup 40 days old
    ' under a 60-day schedule is neither followed by a new one nor pruned.
    <Fact>
    Public Sub Schedule_CountsTheGapInDays()
        App.NewData()
        Dim folder = App.Data & "Scheduled" & Path.DirectorySeparatorChar
        Directory.CreateDirectory(folder)
        Dim last = "MILT30-SBU-" & Format(Now.AddDays(-40), "yyyyMMdd") & ".mbu"
        File.WriteAllText(folder & last, "")
        Dim lines = Cfg()
        lines(7) = folder : lines(8) = "60" : lines(9) = "1"
        File.WriteAllLines(App.Data & "MILT30.cfg", lines)
        App.Start()
        App.AnswerLogin("SUP", "password")
        Ui.Run(Sub() App.Main.Button11.PerformClick())
        Assert.Equal({last}, Directory.GetFiles(folder).Select(Function(p) Path.GetFileName(p)).ToArray())
    End Sub

    <Fact>
    Public Sub Network_CopiesTheDataRewritesLogPathsAndRestarts()
        App.Start()
        Dim old = App.Data
        Dim target = Path.Combine(Path.GetTempPath(), "milt30-tests", Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(target)
        App.Execute("INSERT INTO tblLog (Medication, Image1, Image2, Image3, Image4) VALUES ('Moved', ?, ?, '', '')", old & "Log/1.jpg", old & "Log/2.jpg")
        ' SaveDirectory catches the exception and shows its own error after the restart notice.
        Assert.Null(UntilRestart(Sub() AdminTests.FromTools("Network", "frmNetwork", Sub(f)
                                                                                           CType(f, frmNetwork).txtNet.Text = target
                                                                                           CType(f, frmNetwork).Button1.PerformClick()
                                                                                       End Sub)))
        Assert.StartsWith("Your Network Data location has been changed.", Ui.Messages(Ui.Messages.Count - 2))
        Assert.Equal(target, Cfg()(3))
        Assert.True(File.Exists(target & "MDNDC.mdb"))
        Assert.True(Directory.Exists(target & "Log"))
        App.Data = target
        Assert.Equal(target & "Log/1.jpg", App.Scalar("SELECT Image1 FROM tblLog WHERE Medication='Moved'"))
    End Sub
End Class
