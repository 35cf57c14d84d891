Imports WindowsApplication1
Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The help menu, the Show Me! walkthroughs, the introduction tour and the advert link;
''' and the step bounds they rest on. Under Mono 6.8 Process.Start of an address finds no viewer and
''' throws Win32Exception, so no browser is started and nothing is left running.
''' </summary>
Public Class HelpTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts on a fresh data folder, since xunit builds a new instance per test.
    ''' </summary>
    Public Sub New()
        App.NewData()
    End Sub

    ''' <summary>
    ''' xunit calls this after each test; App.Stop shuts down the program.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>
    ''' Returns the default frmShowMeTop from My.Forms. Those defaults are kept per thread, and this
    ''' file reads it only inside Ui.Run and Ui.Answer callbacks.
    ''' </summary>
    Private Shared ReadOnly Property ShowMe As frmShowMeTop
        Get
            Return Global.WindowsApplication1.My.MyProject.Forms.frmShowMeTop
        End Get
    End Property

    ''' <summary>Picks a walkthrough as a user does: the list drops down, then an item is chosen.</summary>
    Private Shared Sub Pick(ByVal index As Integer)
        ' OnDropDown is protected, so it is invoked through reflection to raise DropDown before
        ' the index is set, as a user opening the list would.
        GetType(ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ShowMe.cboShowMeList, {EventArgs.Empty})
        ShowMe.cboShowMeList.SelectedIndex = index
    End Sub

    <Fact>
    Public Sub HelpMenu_AboutDocumentationSupportShowMe()
        Dim main = App.Start()
        Dim failures As New List(Of Exception)
        ' Two answers are queued for frmHelp: the first shows About, and the second tries each
        ' remaining button.
        Ui.Answer("frmHelp", Sub(f) CType(f, frmHelp).btnAbout.PerformClick())
        Ui.Answer("frmHelp", Sub(f)
                                 Dim h = CType(f, frmHelp)
                                 h.btnDocumentation.PerformClick()
                                 For Each b In {h.btnSupport, h.btnDemoMovies}
                                     ' Each click is caught on its own, so the second link is
                                     ' still tried after the first one throws.
                                     Try
                                         b.PerformClick()
                                     Catch ex As Exception
                                         failures.Add(ex)
                                     End Try
                                 Next
                                 h.btnShowMe.PerformClick()
                             End Sub)
        Ui.Run(Sub() main.Button10.PerformClick())
        ' Find returns Nothing when no message starts with the release text, and the
        ' Assert.Contains calls then fail.
        Dim about = Ui.Messages.Find(Function(m) m.StartsWith("Release: 3.0.05e"))
        Assert.Contains("CFG File: " & App.Data & "MILT30.cfg", about)
        Assert.Contains("ID DB: DEMO", about)
        Assert.Contains("Language: EN", about)
        ' The support site and the movies are handed to the system, which has no viewer here.
        Assert.Equal(2, failures.Count)
        Assert.All(failures, Sub(ex) Assert.IsType(Of Win32Exception)(ex))
        Ui.Run(Sub()
                   ' The menu has closed: the main window takes clicks again.
                   Assert.True(main.Enabled)
                   ' Show Me! opened from the help menu is visible and flagged active on the main
                   ' window; btnTitle closes it so the test ends with no walkthrough open.
                   Assert.True(ShowMe.Visible)
                   Assert.True(main.blnShowMeActive)
                   ShowMe.btnTitle.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowMe_StepsThroughAndOutlinesTheControls()
        Dim main = App.Start()
        Ui.Run(Sub()
                   main.Button9.PerformClick()
                   Pick(1)
                   ' Button2 shows the position as "step of total"; on the first step Back
                   ' (Button1) is disabled.
                   Assert.Equal("1 of 3", ShowMe.Button2.Text)
                   Assert.Equal("Select an item in the formulary, then press Next.", ShowMe.Label2.Text)
                   Assert.False(ShowMe.Button1.Enabled)
                   Dim before = main.Button1.BackColor
                   ' Next (Button3) moves to step 2, which outlines main.Button1 in red; step 3
                   ' restores its colour.
                   ShowMe.Button3.PerformClick()
                   Assert.Equal("2 of 3", ShowMe.Button2.Text)
                   Assert.Equal(Color.Red, main.Button1.BackColor)
                   ShowMe.Button3.PerformClick()
                   Assert.Equal("3 of 3", ShowMe.Button2.Text)
                   Assert.Equal(before, main.Button1.BackColor)
                   ' On the last step the main window's cancel button reads Finish and Next is
                   ' disabled; stepping Back re-enables Next.
                   Assert.Equal("Finish", main.btnShowMeCancel.Text)
                   Assert.False(ShowMe.Button3.Enabled)
                   ShowMe.Button1.PerformClick()
                   Assert.Equal("2 of 3", ShowMe.Button2.Text)
                   Assert.True(ShowMe.Button3.Enabled)
                   ' Closing with btnTitle restores the outline colour and clears blnShowMeActive.
                   ShowMe.btnTitle.PerformClick()
                   Assert.Equal(before, main.Button1.BackColor)
                   Assert.False(main.blnShowMeActive)
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowMe_OutlinesAControlOnAnotherForm()
        ' The Button column names the control to outline: a bare name means the main window, and
        ' 'frmTools.Button1' names a control on another form. START and END mark the two ends of
        ' the steps.
        App.Execute("INSERT INTO tblShowMe (ID, Title, Process) VALUES (2, 'Use the tools', 1)")
        App.Execute("INSERT INTO tblShowMeSteps (ShowMeID, Step, Text, Button) VALUES (2, 1, 'Start', 'START'), (2, 2, 'Press Tools.', 'Button7'), (2, 3, 'Press Users.', 'frmTools.Button1'), (2, 4, 'Done', 'END')")
        Dim main = App.Start()
        Dim outlined As Color
        ' This runs while Button7 has frmTools open, so pressing Next here reaches step 3 and
        ' outlines frmTools.Button1. The colour is read before the form closes.
        Ui.Answer("frmTools", Sub(f)
                                  ShowMe.Button3.PerformClick()
                                  outlined = CType(f, frmTools).Button1.BackColor
                                  CType(f, frmTools).btnTitle.PerformClick()
                              End Sub)
        Ui.Run(Sub()
                   main.Button9.PerformClick()
                   Pick(2)
                   ShowMe.Button3.PerformClick()
                   Assert.Equal(Color.Red, main.Button7.BackColor)
                   main.Button7.PerformClick()
               End Sub)
        Assert.Equal(Color.Red, outlined)
        Ui.Run(Sub()
                   ' The walkthrough stays on step 3 of 4 after frmTools closes.
                   Assert.Equal("3 of 4", ShowMe.Button2.Text)
                   ShowMe.btnTitle.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub IntroTour_TenPagesAndNeverAgainClearsTheFlag()
        App.Execute("INSERT INTO tblUsers (UserID, FirstName, LastName, MiddleInit, Password, Authority, Introduction, MustChange, PasswordAge, Warnings) VALUES ('NEW', 'New', 'User', ' ', 'pw', 'LOW', 1, 0, '2000-01-01 00:00:00', 5)")
        Dim pages As New List(Of String)
        Dim pictures As New List(Of Boolean)
        Ui.Answer("frmLogin", Sub(f)
                                  Dim login = CType(f, frmLogin)
                                  login.txtUserID.Text = "NEW"
                                  login.txtPassword.Text = "pw"
                                  login.Button1.PerformClick()
                              End Sub)
        Ui.Answer("frm123", Sub(f)
                                Dim tour = CType(f, frm123)
                                ' Each page is recorded before Next is checked, so the last page,
                                ' where Next is disabled, is recorded exactly once.
                                Do
                                    pages.Add(tour.lblPage.Text)
                                    pictures.Add(tour.pbxPix.Image IsNot Nothing)
                                    If Not tour.btnNext.Enabled Then Exit Do
                                    tour.btnNext.PerformClick()
                                Loop
                                Assert.True(tour.chkNeverAgain.Visible)
                                tour.chkNeverAgain.Checked = True
                                tour.btnTitle.PerformClick()
                            End Sub)
        App.Start(Nothing)
        Assert.Equal(10, pages.Count)
        Assert.Equal("10 of 10", pages(9))
        ' Of the ten pages, only the first and the last show no picture.
        Assert.Equal({False, True, True, True, True, True, True, True, True, False}, pictures.ToArray())
        Assert.Equal(False, App.Scalar("SELECT Introduction FROM tblUsers WHERE UserID='NEW'"))
    End Sub

    <Theory>
    <InlineData("DEMO", "Think Medi-Dose® and EPS® for all your pharmacy needs!" & vbCrLf & "www.ZalnoTra.example")>
    <InlineData("062964.MLT", "Medi-Dose® / EPS® -- Distributed by SelviNor®" & vbCrLf & "www.SelviNor.example")>
    Public Sub AdvertFollowsTheLicenceLine(ByVal licence As String, ByVal text As String)
        ' The sixth cfg line is the licence line, and it is written before App.Start so the advert
        ' label reflects it.
        Dim cfg = File.ReadAllLines(App.Data & "MILT30.cfg")
        cfg(5) = licence
        File.WriteAllLines(App.Data & "MILT30.cfg", cfg)
        Dim main = App.Start()
        Ui.Run(Sub()
                   Assert.Equal(text, main.lblAd.Text)
                   ' The click hands the address to the system, which has no viewer here.
                   Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.lblAd, {EventArgs.Empty}))
                   Assert.IsType(Of Win32Exception)(ex.InnerException)
               End Sub)
    End Sub
End Class
