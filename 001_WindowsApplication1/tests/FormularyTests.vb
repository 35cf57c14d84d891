Imports System.Reflection
Imports WindowsApplication1

''' <summary>
''' Open, edit, clear, save and delete formulary items from the main window, and
''' the data-field menu. Each test starts the program on a fresh data folder holding two items.
''' </summary>
Public Class FormularyTests
    Implements IDisposable

    ''' <summary>
    ''' Set by each test from App.Start; Node and CanvasTexts read it, so they can only be called
    ''' after the test has assigned it.
    ''' </summary>
    Private main As Main

    ''' <summary>
    ''' xunit builds a new instance for each test, so every test gets its own data folder from
    ''' App.NewData, with two items added. Item 1 has an empty DefaultLabel and DefaultPattern. Item
    ''' 2 carries a default label and the 'Blank' pattern, which OpenItem_FillsFieldsLabelAndCanvas
    ''' relies on. ExpTime uses 1899-12-30, the zero date of Jet date/time values, so only its time
    ''' part matters.
    ''' </summary>
    Public Sub New()
        App.NewData()
        App.Execute("INSERT INTO tblLabel (LabelID, Medication, Line2, Line4, NarcType, ExpDate, ExpTime, MfgExp, DefaultLabel, DefaultPattern) VALUES " &
            "(1, 'Aspirin', '81 mg', 'L123', '(None)', '2030-05-17 00:00:00', '1899-12-30 08:30:00', '2031-01-31 00:00:00', '', ''), " &
            "(2, 'Heparin', '5000 units', 'H9', '(None)', '2030-05-17 00:00:00', '1899-12-30 08:30:00', '2031-01-31 00:00:00', 'Medi-Dose Lid Label Laser - MD240/230 Series', 'Blank')")
    End Sub

    ''' <summary>
    ''' xunit calls this after each test; App.Stop shuts down the program started by App.Start.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>
    ''' Nodes.Find with searchAllChildren = True matches the node key (Name) against the id as a
    ''' string, at any depth. The result is Nothing when no node matches, which lets the delete
    ''' tests assert that a node is gone.
    ''' </summary>
    Private Function Node(ByVal id As Integer) As TreeNode
        Dim found = main.TreeView1.Nodes.Find(CStr(id), True)
        Return If(found.Length = 0, Nothing, found(0))
    End Function

    ''' <summary>The canvas texts of the pattern's objects showing the data field (btnLabelN).</summary>
    Private Function CanvasTexts(ByVal field As String) As List(Of String)
        ' Each lstFields entry whose Data equals the field yields one text, in lstFields order, so
        ' a field placed twice on the pattern gives two entries and an absent field gives an empty
        ' list.
        Dim texts As New List(Of String)
        For Each f In main.lstFields
            If f.Data = field Then
                ' The object's text is read by making it MetaDraw1's current object, so calling
                ' this leaves the canvas's current object changed.
                main.MetaDraw1.Current = f.CurrentID
                texts.Add(main.MetaDraw1.Text)
            End If
        Next
        Return texts
    End Function

    ''' <summary>
    ''' Presses OK on a message box the dialog shows from its Load: the box then sits under the dialog
    ''' in the open forms, where the harness does not look.
    ''' </summary>
    Private Shared Sub PressBoxUnder(ByVal dialog As Form)
        ' OpenForms is copied with ToList first, because setting DialogResult can close a form
        ' while the loop is still walking the collection.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            ' A form counts as a message box when it has a private instance field named
            ' msgbox_text; its text goes into Ui.Messages so the test can assert on it, and
            ' DialogResult = OK dismisses it.
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Ui.Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    <Fact>
    Public Sub OpenItem_FillsFieldsLabelAndCanvas()
        main = App.Start()
        ' App.Open runs outside Ui.Run; the assertions that read controls afterwards go through
        ' Ui.Run.
        App.Open(1)
        Ui.Run(Sub()
                   Assert.Equal("Aspirin", main.txtLine1.Text)
                   Assert.Equal("81 mg", main.txtLine2.Text)
                   Assert.Equal("L123", main.txtLine4.Text)
                   Assert.Equal(1, main.intFormularyItem)
                   Assert.Equal("Pattern 1", main.cboTBpattern.Text)
                   ' Item 1 has no default pattern, so 'Pattern 1' stays and shows Line1 in two
                   ' canvas objects and Line2 in one.
                   Assert.Equal({"Aspirin", "Aspirin"}, CanvasTexts("btnLabel1"))
                   Assert.Equal({"81 mg"}, CanvasTexts("btnLabel2"))
                   ' The manufacturer expiry comes straight from the MfgExp column, unlike the
                   ' expiry date on the next line.
                   Assert.Equal(#1/31/2031#, main.dtpMfgExp.Value.Date)
                   Assert.Equal(Today, main.dtpExpDate.Value.Date)        ' DateCalc 'Today'
               End Sub)
        ' An item with a default label and pattern brings them along.
        App.Open(2)
        ' Opening item 2 switches to its 'Blank' pattern, which has no object for btnLabel1, so
        ' the canvas list is empty.
        Ui.Run(Sub()
                   Assert.Equal("Heparin", main.txtLine1.Text)
                   Assert.Equal("Blank", main.cboTBpattern.Text)
                   Assert.Empty(CanvasTexts("btnLabel1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditField_CanvasFollowsAndF12AddsAutoText()
        main = App.Start()
        App.Open(1)
        ' The answer is queued before the F12 press inside Ui.Run opens frmAutoText. First throws
        ' if no top-level node reads "Shake well".
        Ui.Answer("frmAutoText", Sub(f)
                                     Dim menu = CType(f, frmAutoText)
                                     menu.tvwList.SelectedNode = menu.tvwList.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Shake well")
                                     menu.Button1.PerformClick()
                                 End Sub)
        Ui.Run(Sub()
                   ' The canvas follows each edit right away, with no save.
                   main.txtLine2.Text = "325 mg"
                   Assert.Equal({"325 mg"}, CanvasTexts("btnLabel2"))
                   ' F12 appends the chosen auto-text to the existing text: "Take " + "Shake well"
                   ' gives "Take Shake well".
                   main.txtLine2.Text = "Take "
                   Ui.Key(main.txtLine2, Keys.F12)
                   Assert.Equal("Take Shake well", main.txtLine2.Text)
                   Assert.Equal({"Take Shake well"}, CanvasTexts("btnLabel2"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LockedField_LowUserCannotEdit()
        App.Execute("INSERT INTO tblUsers (UserID, FirstName, LastName, MiddleInit, Password, Authority, PasswordAge) VALUES ('LOWU', 'Low', 'User', ' ', 'pw', 'LOW', ?)", Now)
        ' LOW users are given Edit rights on data fields, so the lock set on the next line is the
        ' only thing that can disable Line2.
        App.Execute("UPDATE tblRights SET Low = 'Edit' WHERE Name = 'Data Fields'")
        App.Execute("UPDATE tblLocks SET Locked = 1 WHERE Label = 'Line2'")
        main = App.Start("LOWU", "pw")
        Ui.Run(Sub()
                   Assert.Equal("LOW", main.strUserAuthority)
                   ' Only the locked field is disabled and shows its lock icon; the unlocked Line3
                   ' stays editable.
                   Assert.False(main.txtLine2.Enabled)
                   Assert.True(main.Lock2.Visible)
                   Assert.True(main.txtLine3.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Clear_EmptiesFields()
        main = App.Start()
        App.Open(1)
        Ui.Run(Sub()
                   main.Button2.PerformClick()
                   Assert.Equal("", main.txtLine1.Text)
                   Assert.Equal("", main.txtLine2.Text)
                   Assert.Equal("", main.txtLine4.Text)
                   ' An intFormularyItem of 0 means no item is open after Button2 clears the
                   ' fields.
                   Assert.Equal(0, main.intFormularyItem)
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_NewAndOverwrite()
        main = App.Start()
        ' With both boxes checked, Button1 on frmSave saves a new item carrying the current label
        ' and pattern as its defaults.
        Ui.Answer("frmSave", Sub(f)
                                 Dim save = CType(f, frmSave)
                                 save.chkLabel.Checked = True
                                 save.chkPattern.Checked = True
                                 save.Button1.PerformClick()
                             End Sub)
        Ui.Run(Sub()
                   main.txtLine1.Text = "Codeine"
                   main.txtLine2.Text = "30 mg"
                   main.Button3.PerformClick()
               End Sub)
        ' The new row follows LabelIDs 1 and 2 from the constructor; App.Scalar returns the count
        ' or id as a Long.
        Assert.Equal(3L, App.Scalar("SELECT LabelID FROM tblLabel WHERE Medication = 'Codeine' AND Line2 = '30 mg'"))
        Assert.Equal("Pattern 1", App.Scalar("SELECT DefaultPattern FROM tblLabel WHERE LabelID = 3"))
        Ui.Run(Sub()
                   ' After a save-as-new, the tree gains a node keyed 3 and the fields keep what
                   ' was typed.
                   Assert.NotNull(Node(3))
                   Assert.Equal("Codeine", main.txtLine1.Text)
               End Sub)

        App.Open(1)
        Ui.Answer("frmSave", Sub(f) CType(f, frmSave).Button2.PerformClick())
        Ui.Run(Sub()
                   main.txtLine2.Text = "325 mg"
                   main.Button3.PerformClick()
               End Sub)
        Assert.Equal("325 mg", App.Scalar("SELECT Line2 FROM tblLabel WHERE LabelID = 1"))
        Assert.Equal(3L, App.Scalar("SELECT Count(*) FROM tblLabel"))
    End Sub

    <Fact>
    Public Sub Save_DefaultLabelAndPatternForSeveral()
        main = App.Start()
        ' With several items marked, Button2 writes the current pattern and label as defaults to
        ' each marked row. Item 2 had 'Blank' before, so a count of 2 shows it was changed too.
        Ui.Answer("frmSave", Sub(f) CType(f, frmSave).Button2.PerformClick())
        Ui.Run(Sub()
                   main.chkMultiSelect.Checked = True
                   Node(1).Checked = True
                   Node(2).Checked = True
                   main.cboTBpattern.Text = "Pattern 1"
                   main.Button3.PerformClick()
               End Sub)
        Assert.Equal(2L, App.Scalar("SELECT Count(*) FROM tblLabel WHERE DefaultPattern = 'Pattern 1' AND DefaultLabel = 'Medi-Dose Lid Label Laser - MD240/230 Series'"))
    End Sub

    <Fact>
    Public Sub Save_SeveralWithNoneMarkedIsRefused()
        main = App.Start()
        ' frmSave shows its refusal from its Load, so PressBoxUnder answers the box under it
        ' instead of a button on frmSave.
        Ui.Answer("frmSave", AddressOf PressBoxUnder)
        Ui.Run(Sub()
                   main.chkMultiSelect.Checked = True
                   main.Button3.PerformClick()
               End Sub)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("Please mark the checkbox for at least one item"))
        ' Only item 1 has an empty DefaultPattern, and a count of 1 shows no row was written.
        Assert.Equal(1L, App.Scalar("SELECT Count(*) FROM tblLabel WHERE DefaultPattern = ''"))
    End Sub
    ''' <summary>Date_Calc for each tblSettings.DateCalc, run when an item is opened.</summary>
    <Theory>
    <InlineData("Today", "MM/dd/yyyy")>
    <InlineData("Today Plus", "MM/dd/yyyy")>
    <InlineData("Saved", "MM/dd/yyyy")>
    <InlineData("Last", "MM/dd/yyyy")>
    <InlineData("Off", "MM/dd/yyyy")>
    <InlineData("Today Plus", "MM/yyyy")>
    Public Sub OpenItem_ExpiryFollowsDateCalc(ByVal calc As String, ByVal format As String)
        ' "Date" is quoted because it is a reserved word in the SQL.
        App.Execute("UPDATE tblSettings SET DateCalc = ?, Days = 2, Months = 1, Years = 1, ""Date"" = ?", calc, format)
        main = App.Start()
        ' The picker is set before the item is opened, so 'Last' has a known earlier value to
        ' keep.
        Ui.Run(Sub() main.dtpExpDate.Value = #3/9/2029#)
        App.Open(1)
        Dim expected As Date = Today
        Select Case calc
            ' Days are added before months, then years, matching the order Date_Calc is expected
            ' to use; near a month end, adding months first could give a different day.
            Case "Today Plus" : expected = Today.AddDays(2).AddMonths(1).AddYears(1)
            Case "Saved" : expected = #5/17/2030#
            Case "Last" : expected = #3/9/2029#
        End Select
        ' An MM/yyyy format snaps to the first of the month: on day 17, AddDays(1 - 17) moves back
        ' 16 days to day 1.
        If format = "MM/yyyy" Then expected = expected.AddDays(1 - expected.Day)
        Ui.Run(Sub()
                   Assert.Equal(expected, main.dtpExpDate.Value.Date)
                   ' The picker is unchecked only under 'Off'; in that case the expected date is
                   ' still Today.
                   Assert.Equal(calc <> "Off", main.dtpExpDate.Checked)
               End Sub)
    End Sub

    ''' <summary>Delete one item, then two marked ones, in a workflow step, with their pattern rows.</summary>
    <Theory>
    <InlineData("Create", "tblLabel", "")>
    <InlineData("Pre-Check", "tblLabelApprove", "tblFieldDefApprove")>
    <InlineData("Print", "tblLabelPrint", "tblFieldDefPrint")>
    <InlineData("Report", "tblLog", "")>
    Public Sub Delete_OneThenSeveral(ByVal stepName As String, ByVal table As String, ByVal defTable As String)
        ' tblLabel already holds items 1 and 2 from the constructor; every other step table gets
        ' them here, so each table ends up with three rows.
        If table <> "tblLabel" Then
            App.Execute("INSERT INTO " & table & " (LabelID, Medication, Line2) VALUES (1, 'Aspirin', '81 mg'), (2, 'Heparin', '5000 units')")
            If table = "tblLog" Then App.Execute("UPDATE tblLog SET Approved = 1, Label = 'Medi-Dose Lid Label Laser - MD240/230 Series', Pattern = 'Pattern 1'")
        End If
        App.Execute("INSERT INTO " & table & " (LabelID, Medication, Line2) VALUES (3, 'Codeine', '30 mg')")
        ' This UPDATE has no WHERE, so every tblLog row, Codeine included, gets Approved = 1.
        If table = "tblLog" Then App.Execute("UPDATE tblLog SET Approved = 1")
        If defTable <> "" Then App.Execute("INSERT INTO " & defTable & " (PatternID, Type, Data) VALUES (1, 'DataField', 'btnLabel1'), (2, 'DataField', 'btnLabel1'), (3, 'DataField', 'btnLabel1')")
        main = App.Start()
        ' The step is chosen by clicking the tab button whose Tag is the step name; First throws
        ' if there is none.
        Ui.Run(Sub() main.tlpTabs.Controls.OfType(Of Button).First(Function(b) CStr(b.Tag) = stepName).PerformClick())
        App.Open(1)
        Ui.Answer("frmDelete", Sub(f) CType(f, frmDelete).Button1.PerformClick())
        Ui.Run(Sub()
                   Assert.Equal(stepName, main.strMode)
                   Assert.Equal(1, main.intFormularyItem)
                   main.Button4.PerformClick()
                   Assert.Null(Node(1))
               End Sub)
        ' Three rows before the delete, two after: only the open item was removed.
        Assert.Equal(2L, App.Scalar("SELECT Count(*) FROM " & table))

        ' A new answer is queued for the second frmDelete, just as for the first.
        Ui.Answer("frmDelete", Sub(f) CType(f, frmDelete).Button1.PerformClick())
        Ui.Run(Sub()
                   main.chkMultiSelect.Checked = True
                   Node(2).Checked = True
                   Node(3).Checked = True
                   main.Button4.PerformClick()
               End Sub)
        ' Both marked items are gone, so multi-select deletes every checked node rather than the
        ' open item.
        Assert.Equal(0L, App.Scalar("SELECT Count(*) FROM " & table))
        If defTable <> "" Then Assert.Equal(0L, App.Scalar("SELECT Count(*) FROM " & defTable))
    End Sub

    <Fact>
    Public Sub FieldMenu_RenameLockAndAddToLabel()
        main = App.Start()
        App.Open(1)
        Ui.Answer("frmMenu", Sub(f)
                                 Dim menu = CType(f, frmMenu)
                                 ' The new name is typed between two presses of btnChangeName; the
                                 ' test then expects it on the field button and in tblFields.
                                 menu.btnChangeName.PerformClick()
                                 menu.txtChangeName.Text = "Strength"
                                 menu.btnChangeName.PerformClick()
                             End Sub)
        Ui.Run(Sub()
                   main.btnLabel2.PerformClick()
                   Assert.Equal("Strength", main.btnLabel2.Text)
               End Sub)
        ' Field names are stored in the tblFields row of Type 'Names', with Line2 holding the name
        ' of the second field.
        Assert.Equal("Strength", App.Scalar("SELECT Line2 FROM tblFields WHERE Type = 'Names'"))
        ' Controlled keeps its name, even for a HIGH user.
        Dim renames = True
        Ui.Answer("frmMenu", Sub(f)
                                 renames = CType(f, frmMenu).btnChangeName.Enabled
                                 CType(f, frmMenu).btnTitle.PerformClick()
                             End Sub)
        Ui.Run(Sub() main.btnLabel15.PerformClick())
        Assert.False(renames)

        Ui.Answer("frmMenu", Sub(f) CType(f, frmMenu).btnLock.PerformClick())
        Ui.Run(Sub()
                   main.btnLabel3.PerformClick()
                   Assert.True(main.Lock3.Visible)
                   Assert.True(main.txtLine3.Enabled)            ' a HIGH user still edits it
               End Sub)
        Assert.Equal(True, App.Scalar("SELECT Locked FROM tblLocks WHERE Label = 'Line3'"))
        Ui.Answer("frmMenu", Sub(f) CType(f, frmMenu).btnLock.PerformClick())
        Ui.Run(Sub() main.btnLabel3.PerformClick())
        Assert.Equal(False, App.Scalar("SELECT Locked FROM tblLocks WHERE Label = 'Line3'"))

        ' Add to label puts a Line3 object on the canvas; after that, the canvas follows edits to
        ' txtLine3.
        Ui.Answer("frmMenu", Sub(f) CType(f, frmMenu).btnAddToLabel.PerformClick())
        Ui.Run(Sub()
                   main.txtLine3.Text = "acetylsalicylic acid"
                   main.btnLabel3.PerformClick()
                   Assert.Equal({"acetylsalicylic acid"}, CanvasTexts("btnLabel3"))
                   main.txtLine3.Text = "ASA"
                   Assert.Equal({"ASA"}, CanvasTexts("btnLabel3"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FieldMenu_OnlyHighRenamesAndLocks()
        App.Execute("INSERT INTO tblUsers (UserID, FirstName, LastName, MiddleInit, Password, Authority, PasswordAge) VALUES ('MED', 'Med', 'User', ' ', 'pw', 'MEDIUM', ?)", Now)
        main = App.Start("MED", "pw")
        Dim enabled As Boolean() = Nothing
        Ui.Answer("frmMenu", Sub(f)
                                 Dim menu = CType(f, frmMenu)
                                 ' A MEDIUM user may only add the field to the label; rename and
                                 ' lock are disabled.
                                 enabled = {menu.btnChangeName.Enabled, menu.btnLock.Enabled, menu.btnAddToLabel.Enabled}
                                 menu.btnTitle.PerformClick()
                             End Sub)
        Ui.Run(Sub() main.btnLabel2.PerformClick())
        Assert.Equal({False, False, True}, enabled)
    End Sub
End Class
