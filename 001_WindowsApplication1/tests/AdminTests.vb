Imports System.Linq
Imports WindowsApplication1

''' <summary>The administration forms a HIGH user opens from Tools.</summary>
Public Class AdminTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts the program itself. Stopping it here clears App.Data, so the next test's
    ''' App.Start lays out a fresh data folder instead of reusing this one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>
    ''' Presses Main's Tools button, then the menu button with the tag, and hands the dialog it opens
    ''' to work; the dialog and the menu are closed afterwards if still open.
    ''' </summary>
    Friend Shared Sub FromTools(ByVal tag As String, ByVal dialog As String, ByVal work As Action(Of Form), Optional ByVal fileTag As String = Nothing)
        ' All answers are queued before Button7 is clicked, since each answer is taken up when its
        ' form appears. The Tools answer presses the tagged button inside ThenClose, so the menu
        ' is closed after the dialog it opened has been handled.
        Ui.Answer("frmTools", Sub(t) ThenClose(t, Sub() Press(t, tag)))
        ' File's entries sit on a second menu, frmFile, so it is answered only when fileTag is
        ' given. For example, FromTools("File", "frmImport", work, "Import") presses File on
        ' Tools, then Import on frmFile, and hands frmImport to work.
        If fileTag IsNot Nothing Then Ui.Answer("frmFile", Sub(f) ThenClose(f, Sub() Press(f, fileTag)))
        ' The caller's work runs inside ThenClose, so a failing assertion in work still closes the
        ' dialog before the menus behind it are closed in turn.
        Ui.Answer(dialog, Sub(f) ThenClose(f, Sub() work(f)))
        ' The click runs on the UI thread through Ui.Run. The forms it opens are driven only by
        ' the answers queued above.
        Ui.Run(Sub() App.Main.Button7.PerformClick())
    End Sub

    ''' <summary>Runs the user's steps on a dialog, then closes it if it is still open.</summary>
    Friend Shared Sub ThenClose(ByVal f As Form, ByVal steps As Action)
        Try
            steps()
        Finally
            ' The Finally closes the form even when steps threw. A form that a Save already closed
            ' or disposed is left alone.
            If Not f.IsDisposed AndAlso f.Visible Then f.Close()
        End Try
    End Sub

    Private Shared Sub Press(ByVal menu As Form, ByVal tag As String)
        ' Buttons are matched on Tag, not on their captions, which change with the language as
        ' Language_FrenchCfgTranslatesCaptionsAndHelpers shows. First throws when no button in
        ' Panel1 carries the tag, so a changed tag fails the test here.
        Ui.Find(Of Panel)(menu, "Panel1").Controls.OfType(Of Button)().First(Function(b) CStr(b.Tag) = tag).PerformClick()
    End Sub

    ''' <summary>
    ''' authority is an index into cboAuthority; Users_NewUserIsSavedAndCanLogIn checks that index 1
    ''' is stored as MEDIUM. Every user made here gets the names Jane Doe and the password secret1,
    ''' which the login tests type back.
    ''' </summary>
    Private Shared Sub AddUser(ByVal id As String, ByVal authority As Integer, ByVal mustChange As Boolean)
        FromTools("Users", "frmUsers", Sub(f)
                                           Dim u = CType(f, frmUsers)
                                           ' Button4 is pressed before any field is filled, and
                                           ' Button1 after the last one. The saved row is then
                                           ' checked by the callers' queries.
                                           u.Button4.PerformClick()
                                           u.txtUserID.Text = id
                                           u.txtFirstName.Text = "Jane"
                                           u.txtLastName.Text = "Doe"
                                           u.txtPassword.Text = "secret1"
                                           u.cboAuthority.SelectedIndex = authority
                                           u.chkMustChangePassword.Checked = mustChange
                                           u.Button1.PerformClick()
                                       End Sub)
    End Sub

    <Fact>
    Public Sub Tools_OffersTheAdministrationMenusAndFileOffersExport()
        ' With no arguments Start logs in as SUP with the password "password", which the HIGH-only
        ' Tools menu needs.
        App.Start()
        Dim tags As String() = Nothing
        Dim fileTags As String() = Nothing
        Ui.Answer("frmTools", Sub(t)
                                  ' btnTitle shares Panel1 with the menu buttons, so it is left
                                  ' out. The tags keep the order of the panel's controls, which
                                  ' the first assertion below fixes.
                                  tags = Ui.Find(Of Panel)(t, "Panel1").Controls.OfType(Of Button)().Where(Function(b) b.Name <> "btnTitle").Select(Function(b) CStr(b.Tag)).ToArray()
                                  ' Pressing File inside the Tools answer opens frmFile while
                                  ' Tools is still open. That is why the frmFile answer has to be
                                  ' queued before Button7 is clicked.
                                  ThenClose(t, Sub() Press(t, "File"))
                              End Sub)
        Ui.Answer("frmFile", Sub(f)
                                 fileTags = Ui.Find(Of Panel)(f, "Panel1").Controls.OfType(Of Button)().Where(Function(b) b.Name <> "btnTitle").Select(Function(b) CStr(b.Tag)).ToArray()
                                 ' frmFile is closed straight away; ThenClose then closes Tools
                                 ' once Press returns.
                                 f.Close()
                             End Sub)
        Ui.Run(Sub() App.Main.Button7.PerformClick())
        ' The Tools tags are compared in order. The File tags are sorted first, so only which
        ' entries exist is checked, not their order.
        Assert.Equal({"Users", "Workflow", "Labels", "Dates", "File", "Network", "AutoText", "Patterns", "Help"}, tags)
        Assert.Equal({"Backup", "Export", "Import", "Restore"}, fileTags.OrderBy(Function(s) s).ToArray())
    End Sub

    <Fact>
    Public Sub Users_NewUserIsSavedAndCanLogIn()
        App.Start()
        ' The id is typed in lower case, but the queries, the saved message and the login below
        ' all use JDOE, so the form stores ids in upper case.
        AddUser("jdoe", 1, False)
        Assert.Equal("MEDIUM", App.Scalar("SELECT Authority FROM tblUsers WHERE UserId='JDOE'"))
        Assert.Contains(Ui.Messages, Function(m) m.Contains("JDOE has been saved"))
        ' The login answer must be queued before Button11 brings up frmLogin.
        App.AnswerLogin("JDOE", "secret1")
        Ui.Run(Sub() App.Main.Button11.PerformClick())
        ' Main is a per-thread default instance, so its fields are read inside Ui.Run.
        Ui.Run(Sub()
                   Assert.Equal("JDOE", App.Main.strCurrentUserID)
                   Assert.Equal("MEDIUM", App.Main.strUserAuthority)
               End Sub)
    End Sub

    <Fact>
    Public Sub Users_SupCannotBeDeletedNorLowered_OthersCanBeDeleted()
        App.Start()
        AddUser("gone", 2, False)
        FromTools("Users", "frmUsers", Sub(f)
                                           Dim u = CType(f, frmUsers)
                                           ' Nodes("SUP") finds nodes by key, so the tree keys
                                           ' each user by the upper-case id.
                                           u.tvwUsers.SelectedNode = u.tvwUsers.Nodes("SUP")
                                           ' Button2 on SUP must be refused with the message
                                           ' asserted below. Index 2 is then saved for SUP, and
                                           ' the second assertion shows SUP is still HIGH.
                                           u.Button2.PerformClick()
                                           u.cboAuthority.SelectedIndex = 2
                                           u.Button1.PerformClick()
                                           ' GONE was added with index 2 above. Button2 on it
                                           ' deletes the row, and the COUNT(*) of 0 confirms it;
                                           ' SQLite returns counts as Long, hence 0L.
                                           u.tvwUsers.SelectedNode = u.tvwUsers.Nodes("GONE")
                                           u.Button2.PerformClick()
                                       End Sub)
        Assert.Contains("SUP user may not be deleted.", Ui.Messages)
        Assert.Equal("HIGH", App.Scalar("SELECT Authority FROM tblUsers WHERE UserId='SUP'"))
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblUsers WHERE UserId='GONE'"))
    End Sub

    ' The policy is saved from Users > Password Settings; a user who must change the
    ' password is held to its lengths at login.
    <Theory>
    <InlineData("abc", False)>
    <InlineData("abcdefg", True)>
    Public Sub Password_PolicyLengthsAreEnforcedAtLogin(ByVal newPassword As String, ByVal accepted As Boolean)
        App.Start()
        FromTools("Users", "frmUsers", Sub(f)
                                           ' frmPassword opens from Button5 of frmUsers, so its
                                           ' answer is queued inside the frmUsers answer, before
                                           ' Button5 is pressed. Button1 saves a minimum of 6, a
                                           ' maximum of 8 and expiry after 30 days.
                                           Ui.Answer("frmPassword", Sub(p)
                                                                        Dim pw = CType(p, frmPassword)
                                                                        pw.nudMin.Value = 6
                                                                        pw.nudMax.Value = 8
                                                                        pw.chkExpire.Checked = True
                                                                        pw.nudDays.Value = 30
                                                                        pw.Button1.PerformClick()
                                                                    End Sub)
                                           CType(f, frmUsers).Button5.PerformClick()
                                       End Sub)
        ' Only the maximum and the expiry days are read back from settings row 1. The minimum is
        ' exercised by the login below.
        Assert.Equal(8L, App.Scalar("SELECT MaxPassword FROM tblSettings WHERE ID=1"))
        Assert.Equal(30L, App.Scalar("SELECT ExpireDays FROM tblSettings WHERE ID=1"))
        ' mustChange True makes NEWBIE's next login ask for a new password before letting the user
        ' in.
        AddUser("newbie", 2, True)
        ' The whole login is one answer. The first Button1 logs in with secret1 and brings the
        ' prompt for a new password. The second submits newPassword typed in both boxes.
        Ui.Answer("frmLogin", Sub(f) ThenClose(f, Sub()
                                  Dim login = CType(f, frmLogin)
                                  login.txtUserID.Text = "NEWBIE"
                                  login.txtPassword.Text = "secret1"
                                  login.Button1.PerformClick()
                                  login.txtNewPassword.Text = newPassword
                                  login.txtConfirmPassword.Text = newPassword
                                  login.Button1.PerformClick()
                                  ' If the change left the dialog open, SUP logs in instead. The
                                  ' login then ends either way, so Stop does not wait on a program
                                  ' closing from frmLogin.
                                  If f.Visible Then login.txtUserID.Text = "SUP" : login.txtPassword.Text = "password" : login.Button1.PerformClick()
                              End Sub))
        Ui.Run(Sub() App.Main.Button11.PerformClick())
        Assert.Contains(Ui.Messages, Function(m) m.StartsWith("Please choose a new password."))
        ' "abcdefg" has 7 characters, inside 6 to 8, so it replaces secret1. "abc" has 3, under
        ' the minimum, so the old password stays and the range message is shown instead.
        Assert.Equal(accepted, CStr(App.Scalar("SELECT Password FROM tblUsers WHERE UserId='NEWBIE'")) = newPassword)
        Assert.Equal(Not accepted, Ui.Messages.Any(Function(m) m.Contains("must be from 6 to 8")))
    End Sub

    <Fact>
    Public Sub Workflow_SavedStepsRightsAndTimeOutsReachMain()
        App.Start()
        Dim timeOut As String = Nothing
        FromTools("Workflow", "frmWorkflow", Sub(f)
                                                 Dim w = CType(f, frmWorkflow)
                                                 ' Both check boxes are cleared and both combos set
                                                 ' to their last entry. The assertions show step 2
                                                 ' stored as inactive and only the Create, Print and
                                                 ' Post-Check tabs left visible on Main.
                                                 w.CheckBox2.Checked = False
                                                 w.CheckBox5.Checked = False
                                                 w.cboLow6.SelectedIndex = w.cboLow6.Items.Count - 1
                                                 w.cboHigh9.SelectedIndex = w.cboHigh9.Items.Count - 1
                                                 ' The time-out is captured as the combo's text after
                                                 ' selection, so the test does not hard-code the
                                                 ' list's entries. It is compared with TimeOutH as
                                                 ' stored.
                                                 timeOut = w.cboHigh9.Text
                                                 w.Button1.PerformClick()
                                             End Sub)
        Assert.Equal(False, App.Scalar("SELECT Active FROM tblWorkflowSteps WHERE ID=2"))
        Assert.Equal(timeOut, App.Scalar("SELECT TimeOutH FROM tblSettings WHERE ID=1"))
        Ui.Run(Sub()
                   ' Tabs are compared by Tag, keeping their left-to-right order. Hidden tabs are
                   ' dropped before comparing.
                   Dim tabs = {App.Main.btnTab1, App.Main.btnTab2, App.Main.btnTab3, App.Main.btnTab4, App.Main.btnTab5}.Where(Function(b) b.Visible).Select(Function(b) CStr(b.Tag)).ToArray()
                   Assert.Equal({"Create", "Print", "Post-Check"}, tabs)
               End Sub)
    End Sub

    <Fact>
    Public Sub Dates_SavedSettingsReachMain()
        App.Start()
        FromTools("Dates", "frmDates", Sub(f)
                                           Dim d = CType(f, frmDates)
                                           ' Today Plus with 3 days and the format yyyy/MM/dd are
                                           ' saved. They are checked in tblSettings and then in
                                           ' Main's fields without a restart.
                                           d.rbnTodayPlus.Checked = True
                                           d.nudDays.Value = 3
                                           d.cboDate.Text = "yyyy/MM/dd"
                                           d.chkExpTime.Checked = True
                                           d.chkMFGCheck.Checked = True
                                           d.Button1.PerformClick()
                                       End Sub)
        Assert.Equal("Today Plus", App.Scalar("SELECT DateCalc FROM tblSettings WHERE ID=1"))
        ' The checked MFG box is stored as "Y".
        Assert.Equal("Y", App.Scalar("SELECT MFGDate FROM tblSettings WHERE ID=1"))
        Ui.Run(Sub()
                   Assert.Equal("yyyy/MM/dd", App.Main.strDateFormat)
                   Assert.Equal("Today Plus", App.Main.strDateCalc)
                   Assert.Equal(3, App.Main.intDays)
                   Assert.True(App.Main.blnCheckMFGDate)
               End Sub)
    End Sub

    ' Tools opens the Auto-Text list in edit mode; New, Edit and Delete go through
    ' frmAutoTextNED.
    <Fact>
    Public Sub AutoText_NewEditDelete()
        App.Start()
        ' ned queues one answer for frmAutoTextNED: it types the text when one is given, then
        ' presses btnAction. Passing Nothing leaves the text untouched, which the delete at the
        ' end uses.
        Dim ned = Sub(text As String) Ui.Answer("frmAutoTextNED", Sub(n)
                                                                      If text IsNot Nothing Then CType(n, frmAutoTextNED).txtAutoText.Text = text
                                                                      CType(n, frmAutoTextNED).btnAction.PerformClick()
                                                                  End Sub)
        ' pick selects an entry by its visible text. First throws when the entry is missing, so
        ' the pick after the edit also proves the rename took place.
        Dim pick = Sub(a As frmAutoText, text As String) a.tvwList.SelectedNode = a.tvwList.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = text)
        ' Counted before any change: one entry is added and the same one deleted, so the count
        ' must end where it began.
        Dim before = CLng(App.Scalar("SELECT COUNT(*) FROM tblAutoText"))
        Dim selectable As Boolean = True
        FromTools("AutoText", "frmAutoText", Sub(f)
                                                 Dim a = CType(f, frmAutoText)
                                                 ' Button1's state is read as soon as the list opens
                                                 ' from Tools; it must be disabled there.
                                                 selectable = a.Button1.Enabled
                                                 ned("Take with food")
                                                 ' Each ned call is queued right before the button
                                                 ' that opens frmAutoTextNED: Button6 adds "Take with
                                                 ' food", Button4 renames the picked entry, and
                                                 ' Button5 deletes it.
                                                 a.Button6.PerformClick()
                                                 pick(a, "Take with food")
                                                 ned("Take with water")
                                                 a.Button4.PerformClick()
                                                 pick(a, "Take with water")
                                                 ned(Nothing)
                                                 a.Button5.PerformClick()
                                             End Sub)
        Assert.False(selectable)
        ' The message only has to appear at some point during the run.
        Assert.Contains(Ui.Messages, Function(m) m.Contains("only maintain your list"))
        Assert.Equal(before, App.Scalar("SELECT COUNT(*) FROM tblAutoText"))
        ' No answer is left queued, so every dialog the test answered did open.
        Assert.Equal(0, Ui.Pending())
    End Sub

    ' Import, and the mapping of old values
    <Fact>
    Public Sub Import_OlderDatabaseIsCountedAndMapped()
        ' The data folder is laid out before Start, so the older database can be written into it.
        ' Start skips NewData when App.Data is already set.
        App.NewData()
        Dim old = App.Data & "MILT26.mdb"
        ' The older file is built as SQLite tables under its old name, with one label, one log
        ' entry and four users. The values test the mapping: a medication with an apostrophe and a
        ' trailing space, narcotic types '2' and '0', initials AB, a pharmacist sign of 1, and
        ' Supervisor/Manager flags.
        App.ExecuteIn("MILT26.mdb", "CREATE TABLE tblLabel (LabelID INTEGER PRIMARY KEY, Medication TEXT, Line2 TEXT, Line3 TEXT, Line4 TEXT, Line5 TEXT, Line6 TEXT, ExpDate DATETIME, Note1 TEXT, Note2 TEXT, Note3 TEXT, Note4 TEXT, Note5 TEXT, DecInv TEXT, Narcotic TEXT, NarcType TEXT, LockLine1 BOOLEAN NOT NULL DEFAULT 0, LockLine2 BOOLEAN NOT NULL DEFAULT 0, LockLine3 BOOLEAN NOT NULL DEFAULT 0, LockLine4 BOOLEAN NOT NULL DEFAULT 0, LockLine5 BOOLEAN NOT NULL DEFAULT 0, LockPrescription BOOLEAN NOT NULL DEFAULT 0, LockExp BOOLEAN NOT NULL DEFAULT 0, LockNarc BOOLEAN NOT NULL DEFAULT 0, LockDec BOOLEAN NOT NULL DEFAULT 0, LockName BOOLEAN NOT NULL DEFAULT 0, LockLog1 BOOLEAN NOT NULL DEFAULT 0, LockLog2 BOOLEAN NOT NULL DEFAULT 0, LockLog3 BOOLEAN NOT NULL DEFAULT 0, LockLog4 BOOLEAN NOT NULL DEFAULT 0, LockLog5 BOOLEAN NOT NULL DEFAULT 0, Prescription TEXT, MarkedforDeletion BOOLEAN NOT NULL DEFAULT 0, Type TEXT);" &
            "CREATE TABLE tblLog (LabelID INTEGER PRIMARY KEY, Medication TEXT, Line2 TEXT, Line3 TEXT, Line4 TEXT, Line5 TEXT, Line6 TEXT, ExpDate DATETIME, Note1 TEXT, Note2 TEXT, Note3 TEXT, Note4 TEXT, Note5 TEXT, DecInv TEXT, Narcotic TEXT, NarcType TEXT, Prescription TEXT, Initials TEXT, DatePrinted DATETIME, Sheets INTEGER, ReqSheets INTEGER, ErrorLog BOOLEAN NOT NULL DEFAULT 0, PharmSign BOOLEAN NOT NULL DEFAULT 0, PharmInitials TEXT, PharmSignDate DATETIME, Type TEXT, RejectedReason TEXT, RejectedComment TEXT);" &
            "CREATE TABLE tblUsers (UserId TEXT, FirstName TEXT, LastName TEXT, MiddleInit TEXT, Password TEXT, Supervisor TEXT, Manager TEXT);" &
            "INSERT INTO tblLabel (Medication, Line2, Line3, Line4, Line5, Line6, ExpDate, Note1, Note2, Note3, Note4, Note5, DecInv, Narcotic, NarcType, Prescription, LockLine1, Type) VALUES ('Old''s Med ', '10 mg', '', '', '', '', '2030-01-31 00:00:00', '', '', '', '', '', '', 'Y', '2', '', 1, 'L');" &
            "INSERT INTO tblLog (Medication, Line2, Line3, Line4, Line5, Line6, ExpDate, Note1, Note2, Note3, Note4, Note5, DecInv, Narcotic, NarcType, Prescription, Initials, DatePrinted, Sheets, ReqSheets, ErrorLog, PharmSign, PharmInitials, PharmSignDate, Type, RejectedReason, RejectedComment) VALUES ('Old Med', '10 mg', '', '', '', '', '2030-01-31 00:00:00', '', '', '', '', '', '', 'N', '0', '', 'AB', '2005-03-04 10:00:00', 2, 3, 0, 1, 'RPH', '2005-03-05 09:00:00', 'M', '', '');" &
            "INSERT INTO tblUsers VALUES ('SUP', 'Sup', 'Sup', ' ', 'x', 'YES', 'NO'), ('BOSS', 'Bo', 'Ss', ' ', 'pw1', 'YES', 'YES'), ('MGR', 'Ma', 'Nager', ' ', 'pw2', 'NO', 'YES'), ('TECH', 'Te', 'Ch', ' ', 'pw3', 'NO', 'NO');")
        ' This is the label count of the new database before the import, so the later assertion
        ' checks that exactly one label was added.
        Dim labels = CLng(App.Scalar("SELECT COUNT(*) FROM tblLabel"))
        App.Start()
        Dim found As String = Nothing
        FromTools("File", "frmImport", Sub(f)
                                           Dim i = CType(f, frmImport)
                                           ' Button2 scans the chosen file and reports counts in
                                           ' lbl3Results, which is read before Button3 imports.
                                           i.cboProgram.SelectedIndex = 1
                                           i.txtFile.Text = old
                                           i.Button2.PerformClick()
                                           found = i.lbl3Results.Text
                                           i.Button3.PerformClick()
                                       End Sub, "Import")
        ' Four user rows are in the old file but 3 are reported, and SUP is still a single row
        ' after the import.
        Assert.Equal("Wizard found 1 Label(s), 1 Log Entries(s) and 3 Users.", found)
        Assert.Contains("Your data has been imported.", Ui.Messages)
        Assert.Equal(labels + 1, App.Scalar("SELECT COUNT(*) FROM tblLabel"))
        ' The medication 'Old''s Med ' is found as Old`s Med, with the apostrophe turned into a
        ' backquote and the trailing space gone. NarcType '2' becomes II and '0' becomes (None).
        Assert.Equal("II", App.Scalar("SELECT NarcType FROM tblLabel WHERE Medication='Old`s Med'"))
        Assert.Equal("LiquiDose Laser - LD130 Series", App.Scalar("SELECT DefaultLabel FROM tblLabel WHERE Medication='Old`s Med'"))
        Assert.Equal("(None)", App.Scalar("SELECT NarcType FROM tblLog WHERE Medication='Old Med'"))
        ' Initials move to PkgdBy and PharmSign 1 to Approved. YES/YES maps to HIGH, NO/YES to
        ' MEDIUM and NO/NO to LOW.
        Assert.Equal("AB", App.Scalar("SELECT PkgdBy FROM tblLog WHERE Medication='Old Med'"))
        Assert.Equal(True, App.Scalar("SELECT Approved FROM tblLog WHERE Medication='Old Med'"))
        Assert.Equal("YES", App.Scalar("SELECT Imported FROM tblLog WHERE Medication='Old Med'"))
        Assert.Equal("HIGH", App.Scalar("SELECT Authority FROM tblUsers WHERE UserId='BOSS'"))
        Assert.Equal("MEDIUM", App.Scalar("SELECT Authority FROM tblUsers WHERE UserId='MGR'"))
        Assert.Equal("LOW", App.Scalar("SELECT Authority FROM tblUsers WHERE UserId='TECH'"))
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblUsers WHERE UserId='SUP'"))
    End Sub

    <Fact>
    Public Sub Export_UsersToCsv()
        App.Start()
        FromTools("File", "frmExport", Sub(f)
                                           Dim x = CType(f, frmExport)
                                           x.rbtUsers.Checked = True
                                           ' App.Data ends with a directory separator, so the name
                                           ' users lands at Data & "users.csv", with the extension
                                           ' added by the export.
                                           x.txt1.Text = App.Data
                                           x.txt2.Text = "users"
                                           x.Button1.PerformClick()
                                       End Sub, "Export")
        Dim lines = File.ReadAllLines(App.Data & "users.csv")
        Assert.Equal("UserID,LastName,FirstName,MiddleInitial,Authority", lines(0))
        ' The header is unquoted while data values are quoted; the SUP row must begin with "SUP"
        ' and end with "HIGH".
        Assert.Contains(lines, Function(l) l.StartsWith("""SUP"",") AndAlso l.EndsWith(",""HIGH"""))
    End Sub

    <Fact>
    Public Sub Language_FrenchCfgTranslatesCaptionsAndHelpers()
        App.NewData()
        Dim cfg = File.ReadAllLines(App.Data & "MILT30.cfg")
        ' The 11th line of MILT30.cfg (index 10) is set to FR before Start reads the file.
        cfg(10) = "FR"
        File.WriteAllLines(App.Data & "MILT30.cfg", cfg)
        App.Start()
        Dim menu As String() = Nothing
        Ui.Answer("frmTools", Sub(t)
                                  ' The captions are read inside the answer, before the menu is
                                  ' closed.
                                  menu = {CType(t, frmTools).btnTitle.Text, CType(t, frmTools).Button1.Text}
                                  t.Close()
                              End Sub)
        Ui.Run(Sub()
                   App.Main.Button7.PerformClick()
                   Assert.Equal("Outils", App.Main.Button7.Text)
                   Assert.Equal("Formulaire", App.Main.lblLeft.Text)
                   ' TranslateColor works in both directions, and TranslateText returns a caption
                   ' it does not know unchanged.
                   Assert.Equal("Bleu", App.Main.TranslateColor("Blue"))
                   Assert.Equal("Blue", App.Main.TranslateColor("Bleu"))
                   Assert.Equal("No such caption", App.Main.TranslateText("No such caption"))
               End Sub)
        Assert.Equal({"Menu Outils", "Utilisateurs"}, menu)
    End Sub
End Class
