Imports WindowsApplication1

''' <summary>
''' Submit a label for checking, approve it in Pre-Check so it moves to the Print
''' queue, and approve or reject printed labels in Post-Check (rejected ones show under Show Errors).
''' </summary>
Public Class ApprovalTests
    Implements IDisposable

    ''' <summary>
    ''' Set by App.Start in each test. It is read only inside Ui.Run or Ui.Get, since Main is a
    ''' per-thread default instance.
    ''' </summary>
    Private main As Main

    Public Sub New()
        ' Each test gets a fresh folder holding label 1, Aspirin, before Start, which reuses a
        ' folder that is already laid out.
        App.NewData()
        App.Execute("INSERT INTO tblLabel (LabelID, Medication, Line2, Line4, NarcType, ExpDate, ExpTime, MfgExp, DefaultLabel, DefaultPattern) VALUES " &
                       "(1, 'Aspirin', '81 mg', 'L123', '(None)', '2030-05-17 00:00:00', '1899-12-30 08:30:00', '2031-01-31 00:00:00', '', '')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    Private Function Listed(ByVal id As Integer) As Boolean
        ' Find searches every level of the tree by key, so a nested entry counts as listed.
        Return Ui.Get(Function() main.TreeView1.Nodes.Find(CStr(id), True).Length > 0)
    End Function

    <Fact>
    Public Sub SubmitForChecking_ThenPreCheckApproveMovesItToPrint()
        ' A technician whose submissions need a pre-check.
        App.Execute("INSERT INTO tblUsers (UserID, FirstName, LastName, MiddleInit, Password, Authority, Introduction, MustChange, PasswordAge, Warnings) " &
                       "VALUES ('TECH', 'Tech', 'One', ' ', 'password', 'HIGH', 0, 0, '2999-01-01 00:00:00', 5)")
        ' With Pre-Check required for High, TECH's print goes to tblLabelApprove instead of
        ' tblLabelPrint, as the counts below check.
        App.Execute("UPDATE tblWorkflowSteps SET High='Required' WHERE Name='Pre-Check'")
        main = App.Start("TECH", "password")
        App.Open(1)
        ' Previewed first: the print menu opens again, and the submission made there is written once.
        PrintTests.AnswerPrint(4, 1, "Button2")
        ' Form1 opens from the first print answer's Button2 and is closed so that the second print
        ' answer is taken up.
        Ui.Answer("Form1", Sub(f) f.Close())
        PrintTests.AnswerPrint(4, 1, "Button4")
        Ui.Run(Sub() main.Button1.PerformClick())
        ' The print menu opened twice, yet the submission message appears only once.
        Assert.Single(Ui.Messages, Function(m) m.Contains("submitted"))
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblLabelApprove WHERE Medication='Aspirin' AND QtyLabel=4"))
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblLabelPrint"))
        Dim submitted = App.Scalar("SELECT LabelID FROM tblLabelApprove")
        ' The submission carries 5 field definitions, linked through PatternID to the new LabelID.
        Assert.Equal(5L, App.Scalar("SELECT COUNT(*) FROM tblFieldDefApprove WHERE PatternID=" & submitted))
        Ui.Run(Sub() Assert.Equal("2. Pre-Check (1)", main.btnTab2.Text))

        ' The checker may approve now.
        App.Execute("UPDATE tblWorkflowSteps SET High='Allowed' WHERE Name='Pre-Check'")
        ' Pre-Check is now Allowed, so the same user gets Approve on frmPrint's Button4.
        Ui.Run(Sub() main.btnTab2.PerformClick())
        App.Open(submitted)
        Ui.Answer("frmPrint", Sub(f)
                                  Assert.Equal("Approve", CType(f, frmPrint).Button4.Text)
                                  CType(f, frmPrint).Button4.PerformClick()
                              End Sub)
        Ui.Run(Sub() main.Button1.PerformClick())
        ' Approval moves the label and its field definitions out of the approve tables and into
        ' the print tables.
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblLabelApprove"))
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblFieldDefApprove"))
        Dim queued = App.Scalar("SELECT LabelID FROM tblLabelPrint WHERE Medication='Aspirin' AND QtyLabel=4")
        Assert.Equal(5L, App.Scalar("SELECT COUNT(*) FROM tblFieldDefPrint WHERE PatternID=" & queued))
        Ui.Run(Sub()
                   Assert.Equal("2. Pre-Check (0)", main.btnTab2.Text)
                   Assert.Equal("3. Print (1)", main.btnTab3.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PostCheckApprovesAndRejects_RejectedShowUnderShowErrors()
        ' Two log rows that are not yet approved, so the Post-Check tab starts at 2.
        App.Execute("INSERT INTO tblLog (LabelID, Medication, Line2, Label, Pattern, PkgdOn, ExpDate, MfgExp, Approved) VALUES " &
                       "(40000, 'Aspirin', '81 mg', 'Medi-Dose Lid Label Laser - MD240/230 Series', 'Pattern 1', '2026-01-02 10:00:00', '2030-05-17 00:00:00', '2031-01-31 00:00:00', 0), " &
                       "(2, 'Heparin', '5000 units', 'Medi-Dose Lid Label Laser - MD240/230 Series', 'Pattern 1', '2026-01-02 10:00:00', '2030-05-17 00:00:00', '2031-01-31 00:00:00', 0)")
        main = App.Start()
        Ui.Run(Sub()
                   Assert.Equal("4. Post-Check (2)", main.btnTab4.Text)
                   main.btnTab4.PerformClick()
               End Sub)
        ' Log IDs run past 32767 once enough labels are printed.
        App.Open(40000)
        Ui.Run(Sub() main.Button1.PerformClick())
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblLog WHERE LabelID=40000 AND Approved=1 AND Rejected=0 AND ApprovedBy='SUP'"))
        ' ApprovedOn is bound as a Date parameter of Now (Main.ActionButton.vb PostApproveProcess).
        Assert.Equal(Date.Today, CDate(App.Scalar("SELECT ApprovedOn FROM tblLog WHERE LabelID=40000")).Date)

        App.Open(2)
        ' The reject dialog must show a quantity of 1. Reason index 2 is stored as 'Print
        ' quality'.
        Ui.Answer("frmReject", Sub(f)
                                   Dim r = CType(f, frmReject)
                                   Assert.Equal("1", r.lblQty.Text)
                                   r.cboReason.SelectedIndex = 2
                                   r.txtComments.Text = "smudged"
                                   r.Button1.PerformClick()
                               End Sub)
        Ui.Run(Sub() main.Button2.PerformClick())
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblLog WHERE LabelID=2 AND Approved=1 AND Rejected=1 AND RejectedReason='Print quality' AND RejectedComment='smudged'"))
        Ui.Run(Sub() Assert.Equal("4. Post-Check (0)", main.btnTab4.Text))

        ' On tab 5, the approved log 40000 is listed and the rejected log 2 is not. Button3 swaps
        ' this to the rejected ones.
        Ui.Run(Sub() main.btnTab5.PerformClick())
        Assert.True(Listed(40000))
        Assert.False(Listed(2))
        Ui.Run(Sub() main.Button3.PerformClick())
        Assert.False(Listed(40000))
        Assert.True(Listed(2))
    End Sub
End Class
