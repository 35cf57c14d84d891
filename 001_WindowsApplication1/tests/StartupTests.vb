Imports WindowsApplication1

''' <summary>
''' The program starts on its data folder (and moves the data there on a first run),
''' shows the login, applies the password policy of tblSettings, and the idle time-out logs out.
''' </summary>
Public Class StartupTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>
    ''' Queues one answer to the login that fills its boxes and presses Login once per step.
    ''' </summary>
    Private Shared Sub Login(ByVal ParamArray steps() As Action(Of frmLogin))
        Ui.Answer("frmLogin", Sub(f)
                                  Dim form = CType(f, frmLogin)
                                  For Each fill In steps
                                      fill(form)
                                      form.Button1.PerformClick()
                                  Next
                              End Sub)
    End Sub

    Private Shared Function Typed(ByVal user As String, ByVal password As String) As Action(Of frmLogin)
        Return Sub(f)
                   f.txtUserID.Text = user
                   f.txtPassword.Text = password
               End Sub
    End Function

    Private Shared Function NewPassword(ByVal password As String) As Action(Of frmLogin)
        Return Sub(f)
                   f.txtNewPassword.Text = password
                   f.txtConfirmPassword.Text = password
               End Sub
    End Function

    Private Shared Sub WaitFor(ByVal check As Func(Of Boolean))
        Ui.WaitUntil(Function() Ui.Get(check), "the program did not get there", 20)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheLoginThenTheWorkflow()
        Dim mode As String = Nothing
        Dim shown As Boolean = True
        Login(Sub(f)
                  mode = f.strLoginMode
                  shown = App.Main.tlpMain.Visible
                  Typed("sup", "password")(f)
              End Sub)
        Dim main = App.Start(Nothing)
        Assert.Equal("StartUp", mode)
        Assert.False(shown)
        Ui.Run(Sub()
                   Assert.Equal("SUP", main.strCurrentUserID)
                   Assert.Equal("HIGH", main.strUserAuthority)
                   Assert.True(main.tlpMain.Visible)
                   Assert.Equal("1. Create", main.btnTab1.Text)
                   Assert.Equal("5. Report", main.btnTab5.Text)
                   Assert.Equal("Create", main.strMode)
                   ' The English cfg keeps the captions.
                   Assert.Equal("Tools", main.Button7.Text)
                   Assert.Equal("Blue", main.TranslateColor("Blue"))
               End Sub)
    End Sub

    ''' <summary>No cfg in the data folder: the cfg and the data next to the program are moved there.</summary>
    <Fact>
    Public Sub FirstStart_MovesTheDataIntoTheDataFolder()
        Dim template = App.NewData()
        Dim folder = Path.Combine(Path.GetTempPath(), "milt30-tests", Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", folder)
        App.Data = Path.Combine(folder, "Application Data", "Zalnotra", "MILT30") & Path.DirectorySeparatorChar
        Ui.Run(Sub() App.Main.strEXEPath = template)
        Dim main = App.Start()
        Assert.Contains(Ui.Messages, Function(m) m.StartsWith("MILT needs to makes some internal adjustments"))
        For Each name In {"MILT30.mdb", "MDNDC.mdb", "MILT30.mpd", "Log/BLANK.jpg"}
            Assert.True(File.Exists(App.Data & name), name)
        Next
        Dim cfg = File.ReadAllLines(App.Data & "MILT30.cfg")
        Assert.Equal(App.Data, cfg(2).Replace("\", "/"))
        Assert.Equal(App.Data, cfg(3).Replace("\", "/"))
        Ui.Run(Sub() Assert.Equal("SUP", main.strCurrentUserID))
    End Sub

    ''' <summary>The NDC database is not where the cfg says: the file browsed to is kept.</summary>
    <Fact>
    Public Sub Start_MissingNdcDatabaseIsFoundByBrowsing()
        App.NewData()
        File.Move(App.Data & "MDNDC.mdb", App.Data & "NDC2.mdb")
        Ui.AnswerBox("unable to open the NDC Database file", DialogResult.Yes)
        Ui.Answer("", Sub(f) LabelDesignTests.ChooseFile(f, App.Data & "NDC2.mdb"))
        Dim main = App.Start()
        Ui.Run(Sub() Assert.Equal("NDC2.mdb", main.strNDCFile))
        Assert.Equal("NDC2.mdb", File.ReadAllLines(App.Data & "MILT30.cfg")(4))
    End Sub

    <Fact>
    Public Sub Login_WrongPasswordIsRefused()
        Dim user As String = "?"
        Login(Typed("SUP", "wrong"),
              Sub(f)
                  user = App.Main.strCurrentUserID
                  Typed("SUP", "password")(f)
              End Sub)
        Dim main = App.Start(Nothing)
        Assert.Null(user)
        Assert.Contains("The User ID or Password is not correct.", Ui.Messages)
        Ui.Run(Sub() Assert.Equal("SUP", main.strCurrentUserID))
    End Sub

    <Fact>
    Public Sub Login_CancelClosesMilt()
        Ui.Answer("frmLogin", Sub(f) CType(f, frmLogin).btnTitle.PerformClick())
        Dim main = App.Start(Nothing)
        Ui.Run(Sub() Assert.True(main.blnCloseMILT))
        WaitFor(Function() main.IsDisposed)
    End Sub

    ''' <summary>An expired password may be kept while warnings are left; each kept login uses one.</summary>
    <Fact>
    Public Sub Login_ExpiredPasswordCountsDownTheWarnings()
        App.NewData()
        App.Execute("UPDATE tblSettings SET Expire = 1, ExpireDays = 30")
        App.Execute("UPDATE tblUsers SET PasswordAge = ?, Warnings = 3 WHERE UserID = 'SUP'", Date.Now.AddDays(-30).ToString("yyyy-MM-dd HH:mm:ss"))
        Ui.AnswerBox("Your password has expired.", DialogResult.No)
        Login(Typed("SUP", "password"))
        Dim main = App.Start(Nothing)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("Logins left before you must change it: 2"))
        Assert.Equal(2L, App.Scalar("SELECT Warnings FROM tblUsers WHERE UserID = 'SUP'"))
        Ui.Run(Sub() Assert.Equal("SUP", main.strCurrentUserID))
    End Sub

    ''' <summary>
    ''' A password that must change, or has expired with no warnings left, is changed at the login,
    ''' within the length policy (3 to 10 characters as seeded).
    ''' </summary>
    <Theory>
    <InlineData("UPDATE tblUsers SET MustChange = 1")>
    <InlineData("UPDATE tblUsers SET Warnings = 0, PasswordAge = '2000-01-01 00:00:00'")>
    Public Sub Login_NewPasswordIsEnforced(ByVal setup As String)
        App.NewData()
        App.Execute("UPDATE tblSettings SET Expire = 1, ExpireDays = 90")
        App.Execute("UPDATE tblUsers SET PasswordAge = ? WHERE UserID = 'SUP'", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        App.Execute(setup)
        Login(Typed("SUP", "password"), NewPassword("ab"), NewPassword("newpass"))
        Dim main = App.Start(Nothing)
        Assert.Contains(Ui.Messages, Function(m) m.StartsWith("Please choose a new password."))
        Assert.Contains("The new password must be from 3 to 10 characters long.", Ui.Messages)
        Assert.Equal("newpass", App.Scalar("SELECT Password FROM tblUsers WHERE UserID = 'SUP'"))
        Assert.False(CBool(App.Scalar("SELECT MustChange FROM tblUsers WHERE UserID = 'SUP'")))
        Assert.Equal(5L, App.Scalar("SELECT Warnings FROM tblUsers WHERE UserID = 'SUP'"))
        Ui.Run(Sub() Assert.Equal("SUP", main.strCurrentUserID))
    End Sub

    ''' <summary>The idle time-out hides the work, and its Logout brings the login for the next user.</summary>
    <Fact>
    Public Sub TimeOut_LogsOutToTheLogin()
        App.NewData()
        App.Execute("INSERT INTO tblUsers (UserID, FirstName, LastName, MiddleInit, Password, Authority, PasswordAge, Warnings) VALUES ('TECH', 'Tech', 'Nician', ' ', 'tech1', 'LOW', ?, 5)", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        Dim main = App.Start()
        Dim hidden As Boolean = False
        Ui.Answer("frmTimeOut", Sub(f)
                                    hidden = Not App.Main.tlpMain.Visible
                                    CType(f, frmTimeOut).Button2.PerformClick()
                                End Sub)
        Login(Typed("tech", "tech1"))
        Ui.Run(Sub()
                   main.lngTimeOut = 300
                   main.ResetTimeOut()
               End Sub)
        WaitFor(Function() main.strCurrentUserID = "TECH")
        Assert.True(hidden)
        Ui.Run(Sub()
                   Assert.True(main.blnLogout)
                   Assert.Equal("Button", Global.WindowsApplication1.My.MyProject.Forms.frmLogin.strLoginMode)
                   Assert.Equal("LOW", main.strUserAuthority)
                   Assert.True(main.tlpMain.Visible)
                   ' The seeded time-outs are "(None)", which keeps the timer off for the new user.
                   Assert.Equal(0L, main.lngTimeOut)
                   Assert.False(main.TimeOut.Enabled)
               End Sub)
    End Sub

    ''' <summary>Leaving the login opened by the Logout button without logging in ends MILT too.</summary>
    <Fact>
    Public Sub Logout_ThenCancelClosesMilt()
        Dim main = App.Start()
        Ui.Answer("frmLogin", Sub(f) CType(f, frmLogin).btnTitle.PerformClick())
        Ui.Run(Sub() main.Button11.PerformClick())
        WaitFor(Function() main.IsDisposed)
    End Sub
End Class
