Imports WindowsApplication1

''' <summary>
''' The pumps edition (cfg licence line 092992.MLT) registers pumps, verifies channels
''' and keeps its settings; and the scan rules under them (tblPumpSettings checks, verify branches).
''' </summary>
Public Class PumpTests
    Implements IDisposable

    Public Sub New()
        App.NewData()
        Dim cfg = File.ReadAllLines(App.Data & "MILT30.cfg")
        cfg(5) = "092992.MLT"
        File.WriteAllLines(App.Data & "MILT30.cfg", cfg)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>A pump of two channels as frmPumpNew writes it with channel IDs of characters 3-8.</summary>
    Private Shared Sub TwoChannelPump()
        ' Both rows share Line5 'XXAB1234' and differ only in Line2's last two digits and the
        ' Line4 letter, so channel B is the row with Line2 'AB123401'; the verify tests below
        ' match against exactly these values.
        App.Execute("INSERT INTO tblLabel (Medication, Line2, Line3, Line4, Line5, Line6, DefaultLabel, DefaultPattern) VALUES " &
            "('PUMP', 'AB123400', '', 'A', 'XXAB1234', 'DO NOT USE THIS FIELD', '', ''), " &
            "('PUMP', 'AB123401', '', 'B', 'XXAB1234', 'DO NOT USE THIS FIELD', '', '')")
    End Sub

    <Fact>
    Public Sub NewPump_RegistersEachChannel()
        Dim main = App.Start()
        ' Answers are queued by form name, so this one runs when frmPumps opens from Button14, and
        ' its Button1 leads on to the frmPumpNew answer queued next.
        Ui.Answer("frmPumps", Sub(f) CType(f, frmPumps).Button1.PerformClick())
        Ui.Answer("frmPumpNew", Sub(f)
                                    Dim p = CType(f, frmPumpNew)
                                    p.txtPump.Text = "PMP1234567"
                                    ' Four channels are asked for here, where the scan-check test
                                    ' leaves the quantity at the form's default.
                                    p.nudQty.Value = 4
                                    p.Button1.PerformClick()
                                End Sub)
        Ui.Run(Sub()
                   ' The Tag is checked before the click so a wrong edition fails here, not later
                   ' as a missing form.
                   Assert.Equal("Pumps", CStr(main.Button14.Tag))
                   main.Button14.PerformClick()
               End Sub)
        Assert.Contains("New Pump created successfully.", Ui.Messages)
        ' Each channel is one tblLabel row with Medication 'PUMP' and the full scan in Line5.
        Assert.Equal(4L, App.Scalar("SELECT COUNT(*) FROM tblLabel WHERE Line5='PMP1234567' AND Medication='PUMP'"))
        ' The expected Line2 values come from the scan: 'PMP123' plus a two-digit suffix per
        ' channel, with B giving 01 and D giving 11.
        Assert.Equal("PMP12301", App.Scalar("SELECT Line2 FROM tblLabel WHERE Line5='PMP1234567' AND Line4='B'"))
        Assert.Equal("PMP12311", App.Scalar("SELECT Line2 FROM tblLabel WHERE Line5='PMP1234567' AND Line4='D'"))
    End Sub

    <Theory>
    <InlineData("AB-1", "Invalid number of characters in the Pump Scan field.")>
    <InlineData("ABX12345", "Validation character not found in the Pump Scan field.")>
    <InlineData("AB-12345", "New Pump created successfully.")>
    Public Sub NewPump_ScanChecks(ByVal scan As String, ByVal message As String)
        ' Scans must be 8 to 10 characters with '-' as the third one. 'AB-1' has 4 characters and
        ' fails the length check. 'ABX12345' has 8 but 'X' third, so it fails the character check.
        ' 'AB-12345' passes both.
        App.Execute("UPDATE tblPumpSettings SET LengthCheck=1, LengthLow=8, LengthHigh=10, CharCheck=1, CharNumber=3, CharCharacter='-'")
        App.Start()
        Ui.Answer("frmPumpNew", Sub(f)
                                    CType(f, frmPumpNew).txtPump.Text = scan
                                    CType(f, frmPumpNew).Button1.PerformClick()
                                End Sub)
        Ui.Answer("frmPumpNew", Sub(f) CType(f, frmPumpNew).btnTitle.PerformClick())
        ' The form is shown through its My.Forms default instance rather than from Main, so only
        ' frmPumpNew's own checks run.
        Ui.Run(Sub() Global.WindowsApplication1.My.MyProject.Forms.frmPumpNew.ShowDialog())
        Assert.Contains(message, Ui.Messages)
        ' With the quantity left unchanged, an accepted scan is expected to write two rows and a
        ' refused one none.
        Dim created = If(message.StartsWith("New Pump"), 2L, 0L)
        Assert.Equal(created, App.Scalar("SELECT COUNT(*) FROM tblLabel WHERE Line5='" & scan & "'"))
    End Sub

    <Fact>
    Public Sub VerifyChannel_WritesTheLogRow()
        TwoChannelPump()
        Dim main = App.Start()
        Ui.Answer("frmPumps", Sub(f) CType(f, frmPumps).Button2.PerformClick())
        Ui.Answer("frmPumpVerify", Sub(f)
                                       Dim v = CType(f, frmPumpVerify)
                                       v.cboLetter.Text = "B"
                                       ' The channel text carries a 'CHANNEL:' prefix and the pump
                                       ' scan is lower case. The logged row has Line2 'AB123401'
                                       ' and Line5 'XXAB1234', so the prefix is dropped and the
                                       ' pump is matched and stored in upper case.
                                       v.txtChannel.Text = "CHANNEL:AB123401"
                                       v.txtPump.Text = "xxab1234"
                                       v.Button1.PerformClick()
                                   End Sub)
        ' Closing frmPumpVerify and then frmPumps lets the Button14 click return before the
        ' messages and log are read.
        Ui.Answer("frmPumpVerify", Sub(f) CType(f, frmPumpVerify).btnTitle.PerformClick())
        Ui.Answer("frmPumps", Sub(f) CType(f, frmPumps).btnTitle.PerformClick())
        Ui.Run(Sub() main.Button14.PerformClick())
        Assert.Contains("Channel B Verified.", Ui.Messages)
        ' PkgdOn IS NOT NULL checks that the verification is logged with a time as well as the
        ' channel fields.
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblLog WHERE Line6='CHANNEL VERIFICATION' AND Line2='AB123401' AND Line4='B' AND Line5='XXAB1234' AND PkgdOn IS NOT NULL"))
    End Sub

    ''' <summary>
    ''' Each row breaks one match. Letter A names the wrong channel for AB123401, whose row has
    ''' Line4 'B'. Pump XXAB9999 is not that row's Line5. AB129901 matches no row at all.
    ''' </summary>
    <Theory>
    <InlineData("A", "CHANNEL:AB123401", "XXAB1234", "Channel Letter does not match this bar code.")>
    <InlineData("B", "CHANNEL:AB123401", "XXAB9999", "Channel Scan does not match Pump Scan.")>
    <InlineData("B", "CHANNEL:AB129901", "XXAB1234", "Channel Scan not found.")>
    Public Sub VerifyChannel_MismatchWritesNoLogRow(ByVal letter As String, ByVal channel As String, ByVal pump As String, ByVal message As String)
        TwoChannelPump()
        App.Start()
        Ui.Answer("frmPumpVerify", Sub(f)
                                       Dim v = CType(f, frmPumpVerify)
                                       v.cboLetter.Text = letter
                                       v.txtChannel.Text = channel
                                       v.txtPump.Text = pump
                                       v.Button1.PerformClick()
                                   End Sub)
        Ui.Answer("frmPumpVerify", Sub(f) CType(f, frmPumpVerify).btnTitle.PerformClick())
        Ui.Run(Sub() Global.WindowsApplication1.My.MyProject.Forms.frmPumpVerify.ShowDialog())
        Assert.Contains(message, Ui.Messages)
        ' Nothing else in this test writes to tblLog, so any row at all means a mismatch was
        ' logged.
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblLog"))
    End Sub

    <Fact>
    Public Sub PumpSettings_Saved()
        Dim main = App.Start()
        Ui.Answer("frmPumps", Sub(f) CType(f, frmPumps).Button3.PerformClick())
        Ui.Answer("frmPumpSettings", Sub(f)
                                         Dim s = CType(f, frmPumpSettings)
                                         s.chkLength.Checked = True
                                         s.nudLengthLow.Value = 8
                                         s.nudLengthHigh.Value = 10
                                         s.chkChar.Checked = True
                                         s.nudCharNumber.Value = 3
                                         s.txtCharCharacter.Text = "-"
                                         s.txtPrefix.Text = "INFUSION"
                                         s.nudScanLow.Value = 3
                                         s.nudScanHigh.Value = 8
                                         s.chkVerify.Checked = True
                                         s.Button1.PerformClick()
                                     End Sub)
        Ui.Answer("frmPumps", Sub(f) CType(f, frmPumps).btnTitle.PerformClick())
        Ui.Run(Sub() main.Button14.PerformClick())
        ' Every field from the form is checked in the one settings row, ID 1, so a field saved to
        ' the wrong column fails the count.
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblPumpSettings WHERE ID=1 AND LengthCheck AND LengthLow=8 AND LengthHigh=10 AND CharCheck AND CharNumber=3 AND CharCharacter='-' AND Prefix='INFUSION' AND ScanLow=3 AND ScanHigh=8 AND VerifyCheck"))
        ' Main's in-memory flag must follow the saved VerifyCheck too; it is read on the UI thread
        ' through Ui.Get.
        Assert.True(Ui.Get(Function() main.blnVerify))
    End Sub

    ' A channel check during printing: with verify-on-print set, WriteLog asks for the channel check; a
    ' cancelled check is logged as not verified.
    <Fact>
    Public Sub VerifyOnPrint_AsksForTheCheckAndLogsACancel()
        ' VerifyCheck is set before App.Start, so Main loads the verify-on-print setting at
        ' startup.
        App.Execute("UPDATE tblPumpSettings SET VerifyCheck = 1 WHERE ID = 1")
        App.Execute("INSERT INTO tblLabel (LabelID, Medication, Line2, NarcType, ExpDate, MfgExp, DefaultLabel, DefaultPattern) VALUES " &
                    "(1, 'Heparin', '5000 units', '(None)', '2030-05-17 00:00:00', '2031-01-31 00:00:00', '', '')")
        Dim main = App.Start()
        App.Open(1)
        PrintTests.AnswerPrint(1, 0, "btnPrint")
        ' The flag is set inside the frmPumpVerify answer, so it is true only if printing actually
        ' opened the channel check.
        Dim asked = False
        Ui.Answer("frmPumpVerify", Sub(f)
                                       asked = True
                                       CType(f, frmPumpVerify).btnTitle.PerformClick()
                                   End Sub)
        PrintTests.PrintAndWait(Sub() main.Button1.PerformClick())
        Assert.True(asked)
        ' Pressing btnTitle cancels the check, and the printed Heparin row is expected to carry
        ' 'Not Verified' in ApprovedBy.
        Assert.Equal("Not Verified", App.Scalar("SELECT ApprovedBy FROM tblLog WHERE Medication = 'Heparin'"))
    End Sub
End Class
