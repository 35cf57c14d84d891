Imports WindowsApplication1
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The Report step: the print log in the tree with each row's saved label images,
''' Show Errors and sorting; frmFilter by a field value or a date range; frmReportList's preview
''' and print of the filtered, sorted log under the user's field names.
''' </summary>
Public Class ReportTests
    Implements IDisposable

    ''' <summary>
    ''' Four log rows as WriteLog and SaveLogImage leave them, before the program starts: three
    ''' approved, one (3) rejected, each with its four label images in Log\ (red, green, blue,
    ''' black: L1-L4).
    ''' </summary>
    Public Sub New()
        App.NewData()
        LogRow(1, "Zinc", "10 mg", "2025-01-31", "2025-02-28", "SUP", "2024-03-07 10:00:00", "(None)", False)
        LogRow(2, "Aspirin", "20 mg", "2025-06-30", "2025-07-31", "JD", "2024-03-08 09:00:00", "II", False)
        LogRow(3, "Bad", "10 mg", "2025-06-30", "2025-07-31", "SUP", "2024-03-08 09:00:00", "II", True)
        LogRow(4, "Codeine", "30 mg", "2025-03-31", "2025-04-30", "SUP", "2024-03-09 08:00:00", "III", False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    Private Shared Sub LogRow(ByVal id As Integer, ByVal med As String, ByVal line2 As String, ByVal exp As String, ByVal mfg As String,
                              ByVal pkgdBy As String, ByVal pkgdOn As String, ByVal narc As String, ByVal rejected As Boolean)
        App.Execute("INSERT INTO tblLog (LabelID, Medication, Line2, Line3, Line4, Line5, Line6, Note1, Note2, Note3, Note4, Note5, " &
             "ExpDate, ExpTime, MfgExp, NarcType, Label, Pattern, DefaultLabel, DefaultPattern, PkgdBy, PkgdOn, ApprovedBy, " &
             "ApprovedOn, Approved, Rejected, RejectedReason, RejectedComment, QtyLabel, QtyLog1, QtyLog2) VALUES " &
             "(?, ?, ?, '', '', '', '', '', '', '', '', '', ?, '1899-12-30 00:00:00', ?, ?, " &
             "'Medi-Dose Lid Label Laser - MD240/230 Series', 'Pattern 1', '', '', ?, ?, 'SUP', ?, 1, ?, '', '', 2, 1, 1)",
             id, med, line2, exp & " 00:00:00", mfg & " 00:00:00", narc, pkgdBy, pkgdOn, pkgdOn, rejected)
        Dim colors = {Color.Red, Color.Lime, Color.Blue, Color.Black}
        For i = 1 To 4
            Using bmp As New Bitmap(20, 10), g = Graphics.FromImage(bmp)
                g.Clear(colors(i - 1))
                bmp.Save(App.Data & "Log/" & id & "L" & i & ".milt", Imaging.ImageFormat.Bmp)
            End Using
        Next
    End Sub

    ''' <summary>Starts the program and opens the Report step with its tab button.</summary>
    Private Shared Function OpenReport() As Main
        Dim main = App.Start()
        Ui.Run(Sub()
                   For Each b In {main.btnTab1, main.btnTab2, main.btnTab3, main.btnTab4, main.btnTab5}
                       If CStr(b.Tag) = "Report" Then b.PerformClick()
                   Next
                   Assert.Equal("Report", main.strMode)
               End Sub)
        Return main
    End Function

    ''' <summary>The LabelIDs of the tree's leaf rows, top to bottom (call on the UI thread).</summary>
    Private Shared Function Leaves(ByVal nodes As TreeNodeCollection) As String
        Dim ids As New List(Of String)
        For Each n As TreeNode In nodes
            If n.Nodes.Count = 0 Then ids.Add(n.Name) Else ids.Add(Leaves(n.Nodes))
        Next
        Return String.Join(",", ids.Where(Function(s) s <> ""))
    End Function

    Private Shared Function Leaves(ByVal main As Main) As String
        Return Ui.Get(Function() Leaves(main.TreeView1.Nodes))
    End Function

    ''' <summary>Opens frmFilter with the Filter button, presses Clear, lets set tick its choices, then Apply.</summary>
    Private Shared Sub Filter(ByVal main As Main, ByVal setUp As Action(Of frmFilter))
        Ui.Answer("frmFilter", Sub(f)
                                   Dim ff = CType(f, frmFilter)
                                   ff.Button7.PerformClick()
                                   setUp(ff)
                                   ff.Button8.PerformClick()
                               End Sub)
        Ui.Run(Sub() main.Button2.PerformClick())
    End Sub

    <Fact>
    Public Sub SelectingALogRowShowsItsFieldsAndSavedLabelImages()
        ' LoadLogImages draws a region only when its Top is not 0 (Main.FormularySelect.vb:219-290); the seed stock's
        ' label and log label 1 start at 0, so here the stock's regions sit lower on the sheet.
        App.Execute("UPDATE tblLabelDef SET Label1Top = 8, Log1Top = 8, Log2Top = 56")
        Dim main = OpenReport()
        Assert.Equal("2,4,1", Leaves(main))            ' approved rows only, by medication
        App.Open(1)
        Ui.Run(Sub()
                   Assert.Equal("Zinc", main.txtLine1.Text)
                   Assert.Equal("10 mg", main.txtLine2.Text)
                   Assert.Equal("SUP", main.txtLine19.Text)
                   main.MetaDraw1.SavePicture(App.Data & "Temp/view.bmp")
               End Sub)
        Using bmp As New Bitmap(New MemoryStream(File.ReadAllBytes(App.Data & "Temp/view.bmp")))
            Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(5, 12).ToArgb())       ' L1 on the label
            Assert.Equal(Color.Blue.ToArgb(), bmp.GetPixel(197, 12).ToArgb())    ' L3 on log label 1
            Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(197, 60).ToArgb())   ' L4 on log label 2
        End Using
    End Sub

    <Fact>
    Public Sub ShowErrors_ListsOnlyRejectedRowsUntilPressedAgain()
        Dim main = OpenReport()
        Ui.Run(Sub() main.Button3.PerformClick())
        Assert.Equal("3", Leaves(main))
        Assert.Equal("Error Items", Ui.Get(Function() main.lblLeft.Text))
        Ui.Run(Sub() main.Button3.PerformClick())
        Assert.Equal("2,4,1", Leaves(main))
    End Sub

    <Fact>
    Public Sub Sorting_ReordersTheTreeAndIsSavedForTheUser()
        Dim main = OpenReport()
        Ui.Run(Sub() main.cboSort1.SelectedIndex = 6)    ' Exp Date
        Assert.Equal("1,4,2", Leaves(main))
        Assert.Equal(6L, CLng(App.Scalar("SELECT ReportSort1 FROM tblUsers WHERE UserID = 'SUP'")))
    End Sub

    <Fact>
    Public Sub FilterByAValueThenClearRestoresAllRows()
        Dim main = OpenReport()
        Filter(main, Sub(f)
                         f.CheckBox1.Checked = True
                         f.TextBox1.Text = "zin"
                     End Sub)
        Assert.Equal("1", Leaves(main))
        Filter(main, Sub(f)
                     End Sub)
        Assert.Equal("2,4,1", Leaves(main))
        Assert.Equal("", Ui.Get(Function() main.strFilter))
    End Sub

    ''' <summary>Each kind of filter field: text contains (any case), the controlled class as a
    ''' whole word, and the three date ranges with both ends taken in.</summary>
    <Theory>
    <InlineData("CheckBox2", "TextBox2", "20", Nothing, "2")>
    <InlineData("CheckBox12", "TextBox12", "jd", Nothing, "2")>
    <InlineData("CheckBox16", "cboControlled", "II", Nothing, "2")>
    <InlineData("CheckBox13", "dtpPkgd", "2024-03-08", "2024-03-08", "2")>
    <InlineData("CheckBox14", "dtpExp", "2025-03-31", "2025-06-30", "2,4")>
    <InlineData("CheckBox15", "dtpMfg", "2025-02-01", "2025-02-28", "1")>
    Public Sub Filter_SelectsTheMatchingApprovedRows(ByVal box As String, ByVal input As String, ByVal value As String, ByVal value2 As String, ByVal expected As String)
        Dim main = OpenReport()
        Filter(main, Sub(f)
                         Ui.Find(Of CheckBox)(f, box).Checked = True
                         If value2 Is Nothing Then
                             Ui.Find(Of Control)(f, input).Text = value
                         Else
                             Ui.Find(Of DateTimePicker)(f, input & "Start").Value = Date.Parse(value)
                             Ui.Find(Of DateTimePicker)(f, input & "End").Value = Date.Parse(value2)
                         End If
                     End Sub)
        Assert.Equal(expected, Leaves(main))
    End Sub

    <Fact>
    Public Sub Report_WithNoRowsOpensNoReportList()
        Dim main = OpenReport()
        Filter(main, Sub(f)
                         f.CheckBox1.Checked = True
                         f.TextBox1.Text = "nothing"
                     End Sub)
        Assert.Equal("", Leaves(main))
        Ui.Answer("frmReportList", Sub(f) f.Close())
        Ui.Run(Sub() main.Button1.PerformClick())
        Assert.Equal(1, Ui.Pending())
    End Sub

    ''' <summary>Queues the answer to frmReportList, which the Report button opens: act, then close.</summary>
    Private Shared Sub AnswerReportList(ByVal act As Action(Of frmReportList))
        Ui.Answer("frmReportList", Sub(f)
                                       act(CType(f, frmReportList))
                                       f.Close()
                                   End Sub)
    End Sub

    ''' <summary>Presses Preview and returns the report's column titles and the Medication of its rows.</summary>
    Private Shared Function Preview(ByVal rl As frmReportList) As String()
        Dim seen As String() = Nothing
        Ui.Answer("frmReport", Sub(f)
                                   Dim doc = CType(CType(f, frmReport).CrystalReportViewer1.ReportSource, ReportDocument)
                                   Dim title = CType(doc.ReportDefinition.ReportObjects.Item("Text1"), TextObject).Text
                                   Dim meds = rl.dsReport.Tables("tblLog").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Medication")))
                                   seen = {title, String.Join(",", meds)}
                                   f.Close()
                               End Sub)
        rl.Button2.PerformClick()
        Return seen
    End Function

    <Fact>
    Public Sub PreviewShowsFilteredSortedRowsUnderTheUsersNamesAndPrintGoesToThePdfQueue()
        App.Execute("UPDATE tblFields SET Line1 = 'Drug' WHERE Type = 'Names'")
        Dim main = OpenReport()
        Filter(main, Sub(f)
                         f.CheckBox12.Checked = True
                         f.TextBox12.Text = "SUP"
                     End Sub)
        Ui.Run(Sub() main.cboSort1.SelectedIndex = 6)    ' Exp Date
        Dim seen As String() = Nothing
        Dim list As String = Nothing
        AnswerReportList(Sub(rl)
                             list = CStr(rl.dgvList.CurrentRow.Cells(0).Value)
                             seen = Preview(rl)
                             rl.Button1.PerformClick()
                         End Sub)
        PrintTests.PrintAndWait(Sub() main.Button1.PerformClick())
        Assert.Equal("Print Log", list)
        Assert.Equal({"Drug", "Zinc,Codeine"}, seen)
    End Sub

    <Fact>
    Public Sub Preview_AfterPrintShowsEachRowOnce()
        Dim main = OpenReport()
        Dim seen As String() = Nothing
        AnswerReportList(Sub(rl)
                             rl.Button1.PerformClick()
                             seen = Preview(rl)
                         End Sub)
        Ui.Run(Sub() main.Button1.PerformClick())
        Assert.Equal("Aspirin,Codeine,Zinc", seen(1))
    End Sub
End Class
