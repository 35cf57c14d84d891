Imports WindowsApplication1

''' <summary>
''' Look up a drug in the formulary or the NDC table by text or by a scanned bar code
''' (frmLookup, AIscan), the lookup mapping and AI definitions (frmLookupSettings, frmAI), and
''' bringing a newer NDC database over the local one (frmUpdateNDC, CheckNDC at start-up).
''' </summary>
Public Class LookupTests
    Implements IDisposable

    ''' <summary>
    ''' This field is not ReadOnly, because each test calls App.Start itself, some only after
    ''' preparing files such as the network copy.
    ''' </summary>
    Private main As Main

    ''' <summary>
    ''' The fresh data gets two formulary items and one manufacturer-code AI. The app is not started
    ''' here, so that tests can change files first.
    ''' </summary>
    Public Sub New()
        App.NewData()
        App.Execute("INSERT INTO tblLabel (LabelID, Medication, Line2, Line4, Line5, NarcType, DefaultLabel, DefaultPattern) VALUES " &
            "(1, 'Aspirin', '81 mg', 'L123', '', '(None)', '', ''), (2, 'Heparin', '5000 units', 'LOT-M2', '00312345678906', '(None)', '', '')")
        ' A manufacturer code: "3", the 10-digit NDC, where its zero goes, then MMYY (frmLookup.Multi_parter).
        App.Execute("INSERT INTO tblAI (""Index"", Title, MRCode, HRCode, MinChar, MaxChar, DataType, Pad, PadChar, FrontBack, DateFormat, ReadActive, WriteActive, ReadTo, Search, Factory) VALUES (5, 'MPN + MMYY', '3', '3', 16, 16, 'Numeric', 0, '', '(NONE)', 'MMYY', 1, 0, 0, 1, 0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>
    ''' Makes net/ the network folder of the cfg (line 4), holding the main database and an NDC
    ''' database dated netDate with one more product.
    ''' </summary>
    Private Shared Sub NetworkCopy(ByVal netDate As Date)
        ' The folder is made under the data folder, and the main and NDC databases are copied into
        ' it.
        Dim net = App.Data & "net" & Path.DirectorySeparatorChar
        Directory.CreateDirectory(net)
        File.Copy(App.Data & "MILT30.mdb", net & "MILT30.mdb")
        File.Copy(App.Data & "MDNDC.mdb", net & "MDNDC.mdb")
        ' The network NDC database is stamped with netDate, and Warfarin is added so its arrival
        ' can be seen by searching for it.
        App.ExecuteIn("net/MDNDC.mdb", "UPDATE tblNDCDate SET NDCDate = ?", netDate)
        App.ExecuteIn("net/MDNDC.mdb", "INSERT INTO ndc_denorm (ID, ndc_code, brand_description, product_strength_description) VALUES (9, '55555012301', 'Warfarin', '5 mg')")
        ' Index 3 is the fourth line of the cfg file, which is set to the network folder.
        Dim cfg = File.ReadAllLines(App.Data & "MILT30.cfg")
        cfg(3) = net
        File.WriteAllLines(App.Data & "MILT30.cfg", cfg)
    End Sub

    ''' <summary>Runs the steps on the dialog, then closes it if they left it open.</summary>
    Private Shared Sub ThenClose(ByVal dialog As Form, ByVal steps As Action)
        ' The close is scheduled in Finally, so a step that throws, such as a failed assertion,
        ' still leaves the dialog to be closed.
        Try
            steps()
        Finally
            ' Closed with its title button, as a user does. Under Mono a Close made right after a
            ' formulary result is chosen leaves frmLookup open; a later one closes it.
            dialog.BeginInvoke(New MethodInvoker(Sub() If dialog.Visible Then Close(dialog)))
        End Try
    End Sub

    Private Shared Sub Close(ByVal dialog As Form)
        ' The title button is pressed when the form has one; otherwise the form is closed
        ' directly.
        Dim title = dialog.Controls.Find("btnTitle", True)
        If title.Length > 0 Then CType(title(0), Button).PerformClick() Else dialog.Close()
    End Sub

    ''' <summary>Opens Lookup from the main window and drives it: source, text, Search, then the rest.</summary>
    Private Sub Lookup(ByVal source As Integer, ByVal text As String, ByVal andThen As Action(Of frmLookup))
        ' The source index picks where to search (0 is the formulary and 1 the NDC table in these
        ' tests), and Button1 runs the search before andThen acts on the results.
        Ui.Answer("frmLookup", Sub(f) ThenClose(f, Sub()
                                                   Dim look = CType(f, frmLookup)
                                                   look.cboSource.SelectedIndex = source
                                                   look.txtSearch.Text = text
                                                   look.Button1.PerformClick()
                                                   andThen(look)
                                               End Sub))
        ' Button6 on the main window opens frmLookup.
        Ui.Run(Sub() main.Button6.PerformClick())
    End Sub

    Private Shared Function Parts(ByVal look As frmLookup) As String
        ' The items of the parts list are joined with "|", in the order the list shows them.
        Return String.Join("|", look.lstMP.Items.Cast(Of Object))
    End Function

    <Fact>
    Public Sub LookupByText_FormularyAndNdc()
        main = App.Start()
        Dim rows As Integer
        ' Button2 takes the chosen row over into the main window.
        Lookup(0, "hepar", Sub(look)
                               rows = look.dgvList.RowCount
                               look.Button2.PerformClick()
                           End Sub)
        Assert.Equal(1, rows)
        Ui.Run(Sub()
                   Assert.Equal("Heparin", main.txtLine1.Text)
                   ' The chosen item is Heparin, whose LabelID is 2.
                   Assert.Equal(2, main.intFormularyItem)
               End Sub)

        Lookup(1, "ibuprofen", Sub(look)
                                   rows = look.dgvList.RowCount
                                   look.Button2.PerformClick()
                               End Sub)
        Assert.Equal(1, rows)
        Ui.Run(Sub()
                   Assert.Equal("Ibuprofen", main.txtLine1.Text)       ' tblAssignment: brand -> Medication
                   Assert.Equal("200 mg", main.txtLine2.Text)          ' strength -> Dose
                   Assert.Equal("12345678902", main.txtLine5.Text)     ' ndc_code -> NDC
                   ' The NDC row fills only the mapped fields, so Lot stays empty.
                   Assert.Equal("", main.txtLine4.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LookupByScan_Gs1InFormularyAndManufacturerCodeInNdc()
        ' As shipped, the scan's Batch/Lot is what is searched for.
        main = App.Start()
        Dim split As String = Nothing
        ' "01" with a 14-digit GTIN, "17" with the date 291231, and "10" with the lot. The parts
        ' list shows each value under the title of its AI.
        Lookup(0, "0100312345678906" & "17291231" & "10LOT-M2", Sub(look)
                                                                   split = Parts(look)
                                                                   look.Button2.PerformClick()
                                                               End Sub)
        Assert.Equal("GTIN = 312345678906|Expiration Date = 12/31/29|Batch/Lot = LOT-M2", split)
        Ui.Run(Sub()
                   Assert.Equal("Heparin", main.txtLine1.Text)
                   Assert.Equal("LOT-M2", main.txtLine4.Text)
                   Assert.Equal(#12/31/2029#, main.dtpExpDate.Value.Date)
               End Sub)

        ' The manufacturer code is "3", ten digits, the zero position 3 and MMYY 0629. The zero
        ' goes last, giving NDC 12345678901, and June 2029 becomes its last day, 6/30/2029.
        Lookup(1, "3" & "1234567891" & "3" & "0629", Sub(look) look.Button2.PerformClick())
        Ui.Run(Sub()
                   Assert.Equal("Acetaminophen", main.txtLine1.Text)
                   Assert.Equal("12345678901", main.txtLine5.Text)
                   Assert.Equal(#6/30/2029#, main.dtpMfgExp.Value.Date)
               End Sub)
    End Sub

    ''' <summary>How Multi_parter splits the scanned text into parts (shown in the parts list).</summary>
    <Theory>
    <InlineData("Ibuprofen", "Bar Code = Ibuprofen")>
    <InlineData("XYZXYZXYZXYZ", "Bar Code = XYZXYZXYZXYZ")>
    <InlineData("3" & "1234567891" & "1" & "0629", "Mfg. Exp = 06/30/2029|NDC = 01234567891")>
    <InlineData("3" & "1234567891" & "2" & "0629", "Mfg. Exp = 06/30/2029|NDC = 12345067891")>
    <InlineData("3" & "1234567891" & "1" & "062915", "Mfg. Exp = 06/15/2029|NDC = 01234567891")>
    <InlineData("3" & "1234567891" & "3", "NDC = 12345678901")>
    Public Sub Scan_IsSplitIntoParts(ByVal scan As String, ByVal expected As String)
        main = App.Start()
        Dim found As String = Nothing
        ' Nothing is picked here; ThenClose closes the dialog once the parts have been read.
        Lookup(1, scan, Sub(look) found = Parts(look))
        Assert.Equal(expected, found)
    End Sub

    <Theory>
    <InlineData("1234567891", "Acetaminophen")>   ' ten digits: the eleven-digit forms with a zero added
    <InlineData("Sample Labs", "Amoxicillin|Morphine Sulfate")>
    Public Sub NdcSearch_FindsByCodeAndText(ByVal text As String, ByVal expected As String)
        main = App.Start()
        Dim found As String = Nothing
        ' The brand names of every result row are sorted, so the comparison does not depend on the
        ' row order.
        Lookup(1, text, Sub(look) found = String.Join("|", look.dgvList.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("brand_description").Value)).OrderBy(Function(s) s)))
        Assert.Equal(expected, found)
    End Sub

    <Fact>
    Public Sub LookupSettings_MapFirmToDirections()
        main = App.Start()
        ' The dialog opens showing ndc_code. The test maps FirmName to field index 5, Directions,
        ' and saves it with Button1.
        Ui.Answer("frmLookupSettings", Sub(f)
                                           Dim settings = CType(f, frmLookupSettings)
                                           Assert.Equal("ndc_code", settings.cboDB03.Text)
                                           settings.cboDB04.SelectedItem = "FirmName"
                                           settings.cboMD04.SelectedIndex = 5      ' Directions
                                           settings.Button1.PerformClick()
                                       End Sub)
        Lookup(1, "ibuprofen", Sub(look)
                                   ' Button3 in frmLookup opens the settings that were answered
                                   ' above, and Button2 then takes the row over.
                                   look.Button3.PerformClick()
                                   look.Button2.PerformClick()
                               End Sub)
        Assert.Equal(5L, App.Scalar("SELECT MDField FROM tblAssignment WHERE DBField = 'FirmName'"))
        ' The mapping table holds four rows after the change.
        Assert.Equal(4L, App.Scalar("SELECT Count(*) FROM tblAssignment"))
        Ui.Run(Sub() Assert.Equal("Example Pharma", main.txtLine6.Text))
    End Sub

    <Fact>
    Public Sub AI_AddSaveDelete_FactoryProtected()
        main = App.Start()
        Dim factoryLocked As Boolean
        Dim saved As New List(Of Object)
        ' Button5 of frmLookupSettings opens frmAI.
        Ui.Answer("frmLookupSettings", Sub(f) ThenClose(f, Sub() CType(f, frmLookupSettings).Button5.PerformClick()))
        Ui.Answer("frmAI", Sub(f) ThenClose(f, Sub()
                               Dim ai = CType(f, frmAI)
                               ai.Button1.PerformClick()                          ' New
                               ai.txtTitle.Text = "Count"
                               ai.txtMRCode.Text = "30"
                               ai.txtHRCode.Text = "(30)"
                               ai.txtMinimum.Text = "1"
                               ai.txtMaximum.Text = "8"
                               ai.cboDataType.Text = "Numeric"
                               ai.chkReading.Checked = True
                               ai.cboReadTo.SelectedIndex = 9
                               ai.Button2.PerformClick()                          ' Save: a new row
                               ' The columns are concatenated: "Count", "30", "8" and the ReadTo
                               ' value 9 give "Count3089". After the maximum is changed to 6 it
                               ' becomes "Count3069".
                               saved.Add(App.Scalar("SELECT Title || MRCode || MaxChar || ReadTo FROM tblAI WHERE ""Index"" = 6"))
                               ai.tvwAI.SelectedNode = ai.tvwAI.Nodes.Cast(Of TreeNode).First(Function(n) n.Name = "6")
                               ai.txtMaximum.Text = "6"
                               ai.Button2.PerformClick()                          ' Save: changes it
                               saved.Add(App.Scalar("SELECT Title || MRCode || MaxChar || ReadTo FROM tblAI WHERE ""Index"" = 6"))
                               ai.tvwAI.SelectedNode = ai.tvwAI.Nodes.Cast(Of TreeNode).First(Function(n) n.Name = "1")
                               ' Selecting factory AI 1 disables grp1, which is recorded here.
                               factoryLocked = Not ai.grp1.Enabled
                               ai.Button3.PerformClick()                          ' Delete GTIN: refused
                               ai.tvwAI.SelectedNode = ai.tvwAI.Nodes.Cast(Of TreeNode).First(Function(n) n.Name = "6")
                               ai.Button3.PerformClick()                          ' Delete: asks first
                               ai.btnTitle.PerformClick()
                           End Sub))
        ' The confirmation for deleting AI 6 is answered Yes.
        Ui.AnswerBox("Are you sure you want to delete this AI?", DialogResult.Yes)
        ' Button3 opens the lookup settings, and the chain of answers above then runs.
        Lookup(1, "x", Sub(look) look.Button3.PerformClick())
        Assert.Equal({"Count3089", "Count3069"}, saved)
        Assert.True(factoryLocked)
        Assert.Contains("Your Application Identifier has been saved.", Ui.Messages)
        Assert.Contains("Your changes have been saved.", Ui.Messages)
        Assert.Equal(1L, App.Scalar("SELECT Count(*) FROM tblAI WHERE ""Index"" = 1"))
        Assert.Equal(0L, App.Scalar("SELECT Count(*) FROM tblAI WHERE ""Index"" = 6"))
    End Sub

    <Fact>
    Public Sub CheckNdc_CopiesNewerNetworkCopyAtStart()
        ' The network copy is dated 2020, newer than the local one, so it is brought over at
        ' start-up and the local date becomes 2020.
        NetworkCopy(#1/1/2020#)
        main = App.Start()
        Assert.Contains(Ui.Messages, Function(m) m.StartsWith("The Network NDC Database is newer"))
        Assert.Equal(#1/1/2020#, App.Scalar("SELECT NDCDate FROM tblNDCDate", "MDNDC.mdb"))
        Dim rows As Integer
        Lookup(1, "warfarin", Sub(look) rows = look.dgvList.RowCount)
        Assert.Equal(1, rows)
    End Sub

    <Fact>
    Public Sub UpdateNdc_FromNetwork()
        ' A network copy dated 1990 is older, so start-up copies nothing and the update has to be
        ' asked for.
        NetworkCopy(#1/1/1990#)
        main = App.Start()
        Assert.DoesNotContain(Ui.Messages, Function(m) m.StartsWith("The Network NDC Database is newer"))
        Dim rows As Integer
        ' In frmUpdateNDC, Button1 takes the network copy; the title button then closes the
        ' dialog.
        Ui.Answer("frmUpdateNDC", Sub(f) ThenClose(f, Sub()
                                      CType(f, frmUpdateNDC).Button1.PerformClick()
                                      CType(f, frmUpdateNDC).btnTitle.PerformClick()
                                  End Sub))
        Lookup(1, "warfarin", Sub(look)
                                  ' Button4 opens frmUpdateNDC, and Button1 searches again in the
                                  ' updated data.
                                  look.Button4.PerformClick()
                                  look.Button1.PerformClick()
                                  rows = look.dgvList.RowCount
                              End Sub)
        Assert.Equal(1, rows)
        Assert.Contains("The NDC database has been updated.", Ui.Messages)
    End Sub

    <Fact>
    Public Sub UpdateNdc_FromChosenFileIsStampedToday()
        main = App.Start()
        Dim chosen = App.Data & "new" & Path.DirectorySeparatorChar & "MDNDC.mdb"
        Directory.CreateDirectory(Path.GetDirectoryName(chosen))
        File.Copy(App.Data & "MDNDC.mdb", chosen)
        ' Only the chosen copy holds Warfarin.
        App.ExecuteIn("new/MDNDC.mdb", "INSERT INTO ndc_denorm (ID, ndc_code, brand_description) VALUES (9, '55555012301', 'Warfarin')")
        Dim rows As Integer
        Lookup(1, "warfarin", Sub(look)
                                  ' The file dialog has no name: its answer is queued only once Lookup's is used.
                                  Ui.Answer("frmUpdateNDC", Sub(f) ThenClose(f, Sub()
                                                                CType(f, frmUpdateNDC).Button2.PerformClick()
                                                                CType(f, frmUpdateNDC).btnTitle.PerformClick()
                                                            End Sub))
                                  Ui.Answer("", Sub(f) ThenClose(f, Sub()
                                                    ' The file name box: the plain combo box that does not list the filter.
                                                    f.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Items.Cast(Of Object).Any(Function(i) CStr(i).StartsWith("NDC Database"))).Text = chosen
                                                    ' The dialog's AcceptButton is pressed, as Enter
                                                    ' would do.
                                                    CType(f.AcceptButton, Button).PerformClick()
                                                End Sub))
                                  look.Button4.PerformClick()
                                  look.Button1.PerformClick()
                                  rows = look.dgvList.RowCount
                              End Sub)
        Assert.Equal(1, rows)
        ' The chosen file gets today's date instead of the date it carried.
        Assert.Equal(Today, CDate(App.Scalar("SELECT NDCDate FROM tblNDCDate", "MDNDC.mdb")).Date)
    End Sub
End Class
