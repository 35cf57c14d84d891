Imports WindowsApplication1
Imports System.Linq

''' <summary>
''' Print a label to the PDF queue from the Create step and from the Print queue,
''' preview it, align the stock and check packaged against manufacturer expiry; and the rules
''' under them (CreateLabelQty's rows and page filling).
''' </summary>
Public Class PrintTests
    Implements IDisposable

    ''' <summary>
    ''' Assigned inside each test, because several tests change the seeded data before App.Start.
    ''' </summary>
    Private main As Main
    ''' <summary>
    ''' The folder where the PDF print queue writes its files; Pdfs lists it.
    ''' </summary>
    Private Const PdfFolder As String = "/root/PDF"

    Public Sub New()
        ' Seeds one Aspirin label with LabelID 1, which every test opens with App.Open(1). Its
        ' expiry, 2030-05-17, is before the maker's 2031-01-31, so the expiry check passes unless
        ' a test moves the dates. ExpTime holds only a time, on the 1899-12-30 base date.
        App.NewData()
        App.Execute("INSERT INTO tblLabel (LabelID, Medication, Line2, Line4, NarcType, ExpDate, ExpTime, MfgExp, DefaultLabel, DefaultPattern) VALUES " &
            "(1, 'Aspirin', '81 mg', 'L123', '(None)', '2030-05-17 00:00:00', '1899-12-30 08:30:00', '2031-01-31 00:00:00', '', '')")
        ' A label ID and a print ID on the label, so the counters show on the page.
        App.Execute("INSERT INTO tblFieldDef (PatternID, Type, Data, FontName, FontSize, FontColor, BackColor, FontBold, FontItalic, FontUnderline, Align, [Top], [Left], Bottom, [Right], Rotate, [Order], RoundX, RoundY) VALUES " &
            "(1, 'Function', 'fxPID', 'Arial', 8, 'Black', 'White', 0, 0, 0, 'Left', 84, 100, 0, 0, 0, 7, 0, 0), " &
            "(1, 'Function', 'fxLID', 'Arial', 8, 'Black', 'White', 0, 0, 0, 'Left', 84, 8, 94, 60, 0, 8, 0, 0), " &
            "(1, 'Shape', 'Rectangle', 'Arial', 8, 'Black', 'White', 0, 0, 0, 'Left', 2, 2, 94, 190, 0, 1, 0, 0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>Queues frmPrint's answer: the PDF queue, its tray and Letter paper, the quantities, then the button.</summary>
    Friend Shared Sub AnswerPrint(ByVal labels As Integer, ByVal log1 As Integer, ByVal button As String, Optional ByVal align As Action(Of Form) = Nothing)
        ' Fills frmPrint with the PDF queue, the first tray, "ANSI A" paper and the two
        ' quantities. When align is given, the frmAlign answer is queued before btnAlign opens it.
        ' Last, the named button is found and pressed.
        Ui.Answer("frmPrint", Sub(f)
                                  Dim p = CType(f, frmPrint)
                                  p.cboPrinter.SelectedItem = "PDF"
                                  p.cboPaper.SelectedIndex = 0
                                  p.cboSize.SelectedItem = "ANSI A"
                                  p.nudLabel.Value = labels
                                  p.nudLog1.Value = log1
                                  If align IsNot Nothing Then
                                      Ui.Answer("frmAlign", align)
                                      p.btnAlign.PerformClick()
                                  End If
                                  Ui.Find(Of Button)(p, button).PerformClick()
                              End Sub)
    End Sub

    ''' <summary>Whether the PDF queue holds jobs not yet done (lpstat lists them until their file is written).</summary>
    Private Shared Function QueueBusy() As Boolean
        ' lpstat -o PDF lists jobs still outstanding, so empty output means the queue is idle. A
        ' run that fails to finish in ten seconds counts as busy, so the caller's wait tries
        ' again.
        Using p = Process.Start(New ProcessStartInfo("lpstat", "-o PDF") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            If Not p.WaitForExit(10000) Then Return True
            Return p.StandardOutput.ReadToEnd().Trim() <> ""
        End Using
    End Function

    Private Shared Function Pdfs() As String()
        ' A missing folder means nothing has been printed yet.
        Return If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder, "*.pdf"), New String() {})
    End Function

    ''' <summary>
    ''' Presses the action button and returns the PDF of the print it makes. The queue finishes the
    ''' jobs of earlier prints first, so the files written after the press are this print's; the
    ''' first of them is taken.
    ''' </summary>
    Friend Shared Function PrintAndWait(ByVal press As Action) As String
        ' Waiting for an idle queue first keeps files from earlier jobs out of the snapshot below.
        Ui.WaitUntil(Function() Not QueueBusy(), "the PDF queue did not finish the earlier jobs", 60)
        Dim before = New HashSet(Of String)(Pdfs())
        Ui.Run(press)
        Dim added As List(Of String) = Nothing
        ' Waits for a file absent from the snapshot and also for an idle queue, so a partly
        ' written file is not read.
        Ui.WaitUntil(Function()
                         added = Pdfs().Where(Function(x) Not before.Contains(x)).ToList()
                         Return added.Count > 0 AndAlso Not QueueBusy()
                     End Function, "no PDF was printed", 60)
        ' When one press wrote several files, the earliest by write time is taken.
        Return added.OrderBy(Function(x) File.GetLastWriteTimeUtc(x)).First()
    End Function

    ''' <summary>The ink of a PDF's first page: the share of its dark pixels and the box around them.</summary>
    Private Structure Ink
        Public Share As Double
        Public Box As Rectangle
    End Structure

    ''' <summary>Renders the PDF's first page with pdftoppm at 50 dpi and finds its ink.</summary>
    Private Shared Function InkOf(ByVal pdf As String) As Ink
        Dim png = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        ' With -singlefile, pdftoppm writes only the first page, to png plus ".png". At 50 dpi an
        ' inch is 50 px.
        Process.Start("pdftoppm", "-png -r 50 -f 1 -l 1 -singlefile """ & pdf & """ " & png).WaitForExit(60000)
        Try
            Using bmp As New Bitmap(png & ".png")
                Dim dark = 0, left = bmp.Width, top = bmp.Height, right = 0, bottom = 0
                For y = 0 To bmp.Height - 1
                    For x = 0 To bmp.Width - 1
                        ' A pixel with brightness below 0.6 counts as ink. The box grows from its
                        ' inverted start (left = width, right = 0) to the extremes of those
                        ' pixels, and Share is dark pixels over the page area.
                        If bmp.GetPixel(x, y).GetBrightness() < 0.6 Then
                            dark += 1
                            left = Math.Min(left, x) : top = Math.Min(top, y) : right = Math.Max(right, x) : bottom = Math.Max(bottom, y)
                        End If
                    Next
                Next
                Return New Ink With {.Share = dark / (bmp.Width * bmp.Height), .Box = Rectangle.FromLTRB(left, top, right, bottom)}
            End Using
        Finally
            ' The rendered image is removed even when reading it fails.
            File.Delete(png & ".png")
        End Try
    End Function

    <Fact>
    Public Sub PrintFromCreate_GivesAPdfPageLogRowAndImages()
        main = App.Start()
        App.Open(1)
        AnswerPrint(3, 1, "btnPrint")
        Dim page = InkOf(PrintAndWait(Sub() main.Button1.PerformClick()))
        ' Share above 0.001 means the page is not blank. A box bottom of 40 to 60 px puts the last
        ' ink about an inch down the page.
        Assert.True(page.Share > 0.001)
        ' The label (2 x 1 inch) alone: the log labels print as rows of their own.
        Assert.InRange(page.Box.Bottom, 40, 60)
        ' One log row records both quantities. The print's log picture is written under
        ' App.Data\Log as the label ID plus "L1.milt", SEQ is counted up to 1, and the paper size
        ' chosen is stored on the stock.
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblLog WHERE Medication='Aspirin' AND QtyLabel=3 AND QtyLog1=1"))
        Dim id = App.Scalar("SELECT MAX(LabelID) FROM tblLog")
        Assert.True(File.Exists(App.Data & "Log/" & id & "L1.milt"))
        Assert.Equal(1L, App.Scalar("SELECT SEQ FROM tblSettings WHERE ID=1"))
        Assert.Equal("ANSI A", App.Scalar("SELECT Size FROM tblLabelDef WHERE ID=1"))
    End Sub

    <Fact>
    Public Sub PrintFromThePrintQueue_PrintsAndEmptiesTheQueue()
        main = App.Start()
        App.Open(1)
        ' Button4 queues the label instead of printing it: one row in tblLabelPrint, and the tab
        ' shows the count, "(1)".
        AnswerPrint(1, 0, "Button4")
        Ui.Run(Sub() main.Button1.PerformClick())
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblLabelPrint WHERE Medication='Aspirin'"))
        Ui.Run(Sub()
                   Assert.Equal("3. Print (1)", main.btnTab3.Text)
                   main.btnTab3.PerformClick()
               End Sub)
        ' The queued row's own LabelID is opened. Printing it empties both print-queue tables and
        ' logs the quantity of 2 given at print time.
        App.Open(App.Scalar("SELECT LabelID FROM tblLabelPrint"))
        AnswerPrint(2, 0, "btnPrint")
        Assert.True(InkOf(PrintAndWait(Sub() main.Button1.PerformClick())).Share > 0.001)
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblLabelPrint"))
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblFieldDefPrint"))
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblLog WHERE Medication='Aspirin' AND QtyLabel=2"))
        Ui.Run(Sub() Assert.Equal("3. Print (0)", main.btnTab3.Text))
    End Sub

    <Fact>
    Public Sub Preview_ShowsThePageThenReturnsToThePrintMenu()
        main = App.Start()
        App.Open(1)
        Dim shown As Bitmap = Nothing
        ' Button2 previews. The viewer form is captured and closed, and frmPrint must then open
        ' again; it is answered by leaving.
        AnswerPrint(1, 0, "Button2")
        Ui.Answer("Form1", Sub(f)
                               Dim viewer = CType(f, Form1).CrystalReportViewer1
                               shown = New Bitmap(viewer.Width, viewer.Height)
                               viewer.DrawToBitmap(shown, New Rectangle(0, 0, viewer.Width, viewer.Height))
                               f.Close()
                           End Sub)
        Dim reopened = False
        Ui.Answer("frmPrint", Sub(f)
                                  reopened = True
                                  CType(f, frmPrint).btnTitle.PerformClick()
                              End Sub)
        Ui.Run(Sub() main.Button1.PerformClick())
        Assert.True(reopened)
        ' No queued answer may be left unused, so every expected form did open.
        Assert.Equal(0, Ui.Pending())
        Dim dark = 0
        ' Every second pixel is sampled and counted dark below brightness 0.3, and more than 20
        ' are required, so the preview was not empty. With no log row and SEQ still 0, a preview
        ' does not count as a print.
        For y = 0 To shown.Height - 1 Step 2
            For x = 0 To shown.Width - 1 Step 2
                If shown.GetPixel(x, y).GetBrightness() < 0.3 Then dark += 1
            Next
        Next
        Assert.True(dark > 20)
        Assert.Equal(0L, App.Scalar("SELECT COUNT(*) FROM tblLog"))
        Assert.Equal(0L, App.Scalar("SELECT SEQ FROM tblSettings WHERE ID=1"))
    End Sub

    <Fact>
    Public Sub Align_SavesTheOffsetAndShiftsTheNextPrint()
        main = App.Start()
        App.Open(1)
        AnswerPrint(1, 0, "btnPrint")
        Dim plain = InkOf(PrintAndWait(Sub() main.Button1.PerformClick())).Box
        AnswerPrint(1, 0, "btnPrint", Sub(f)
                                          Dim a = CType(f, frmAlign)
                                          a.nudTop.Value = 16
                                          a.nudLeft.Value = 32
                                          a.Button1.PerformClick()
                                      End Sub)
        Dim shifted = InkOf(PrintAndWait(Sub() main.Button1.PerformClick())).Box
        Assert.Equal(16L, App.Scalar("SELECT AlignLabelTop FROM tblLabelDef WHERE ID=1"))
        Assert.Equal(32L, App.Scalar("SELECT AlignLabelLeft FROM tblLabelDef WHERE ID=1"))
        Assert.Equal(2L, App.Scalar("SELECT SEQ FROM tblSettings WHERE ID=1"))
        ' 45 twips a step: 16 steps are half an inch (25 px at 50 dpi), 32 steps one inch.
        Assert.InRange(shifted.Y - plain.Y, 23, 27)
        Assert.InRange(shifted.X - plain.X, 48, 52)
    End Sub

    <Theory>
    <InlineData("2031-01-01", "2030-12-31", True)>
    <InlineData("2030-02-01", "2030-01-31", True)>
    <InlineData("2030-01-02", "2030-01-01", True)>
    <InlineData("2030-01-01", "2030-01-01", False)>
    <InlineData("2029-12-31", "2030-01-01", False)>
    Public Sub ExpiryLaterThanTheMakersBlocksThePrint(ByVal expiry As String, ByVal maker As String, ByVal blocked As Boolean)
        ' The maker's-date check is switched on before App.Start, so it is in place when the
        ' application starts.
        App.Execute("UPDATE tblSettings SET MFGDate='Y'")
        main = App.Start()
        App.Open(1)
        Dim checkShown = False
        Ui.Answer("frmExpCheck", Sub(f)
                                     checkShown = True
                                     CType(f, frmExpCheck).btnTitle.PerformClick()
                                 End Sub)
        Dim printShown = False
        Ui.Answer("frmPrint", Sub(f)
                                  printShown = True
                                  CType(f, frmPrint).btnTitle.PerformClick()
                              End Sub)
        Ui.Run(Sub()
                   main.dtpMfgExp.Value = Date.Parse(maker)
                   ' Nine hours are added to the expiry, so the check must compare dates only. In
                   ' the equal row, 09:00 on 2030-01-01 against the maker's midnight must not
                   ' block, while one day, one month or one year later does.
                   main.dtpExpDate.Value = Date.Parse(expiry).AddHours(9)
                   main.Button1.PerformClick()
               End Sub)
        Assert.Equal(blocked, checkShown)
        Assert.Equal(Not blocked, printShown)
    End Sub

    <Fact>
    Public Sub ExpiryCheck_CorrectedDatesLetThePrintGo()
        App.Execute("UPDATE tblSettings SET MFGDate='Y'")
        main = App.Start()
        App.Open(1)
        Ui.Answer("frmExpCheck", Sub(f)
                                     Dim c = CType(f, frmExpCheck)
                                     ' The seeded maker's date is 2031-01-31. An expiry of
                                     ' 2031-06-01 opens frmExpCheck, which is corrected there to
                                     ' 2031-01-15 and sent on with Button1.
                                     c.dtpExpDate.Value = #1/15/2031#
                                     c.Button1.PerformClick()
                                 End Sub)
        AnswerPrint(1, 0, "btnPrint")
        Ui.Run(Sub() main.dtpExpDate.Value = #6/1/2031#)
        PrintAndWait(Sub() main.Button1.PerformClick())
        ' The corrected date is carried back to the main window, and the print is logged once.
        Ui.Run(Sub() Assert.Equal(#1/15/2031#, main.dtpExpDate.Value.Date))
        Assert.Equal(1L, App.Scalar("SELECT COUNT(*) FROM tblLog"))
    End Sub

    ''' <summary>The rows CreateLabelQty makes for the seeded stock (10 a page): labels, log labels, then fillers to whole pages.</summary>
    <Theory>
    <InlineData(3, 1, 0, 10)>
    <InlineData(12, 1, 2, 20)>
    <InlineData(10, 0, 0, 10)>
    Public Sub CreateLabelQty_FillsWholePages(ByVal labels As Integer, ByVal log1 As Integer, ByVal log2 As Integer, ByVal rows As Integer)
        ' Rows for 10 labels a page: 3+1+0 = 4 rows are padded to 10, 12+1+2 = 15 rows to 20, and
        ' exactly 10 get no fillers.
        main = App.Start()
        App.Open(1)
        Ui.Run(Sub()
                   ' The quantities are set on frmPrint's default instance, which is where
                   ' CreateLabelQty reads them.
                   Global.WindowsApplication1.My.MyProject.Forms.frmPrint.nudLabel.Value = labels
                   Global.WindowsApplication1.My.MyProject.Forms.frmPrint.nudLog1.Value = log1
                   Global.WindowsApplication1.My.MyProject.Forms.frmPrint.nudLog2.Value = log2
                   main.CreateLabelQty("L1", "L2", "L3", "L4", "G1", "G2")
                   Dim list = Global.WindowsApplication1.My.MyProject.Forms.Form1.PrintList.Cast(Of Print)().ToList()
                   Assert.Equal(rows, list.Count)
                   ' Labels are numbered 1 to the label count and use the first picture. Log rows
                   ' follow, all G1 before any G2, and the fillers use the stock's MDLLL void
                   ' bitmap.
                   Assert.Equal(Enumerable.Range(1, labels).Select(Function(n) CShort(n)), list.Take(labels).Select(Function(r) r.fxLID))
                   Assert.All(list.Take(labels), Sub(r) Assert.Equal("L1", r.Picture1))
                   Assert.Equal(Enumerable.Repeat("G1", log1).Concat(Enumerable.Repeat("G2", log2)), list.Skip(labels).Take(log1 + log2).Select(Function(r) r.Picture1))
                   Assert.All(list.Skip(labels + log1 + log2), Sub(r) Assert.EndsWith("MDLLLvoid.bmp", r.Picture1))
               End Sub)
    End Sub

    ''' <summary>
    ''' Flag stocks put two labels on a row (an odd last one with a void half, fillers by pairs);
    ''' LD5000 rows hold five labels and get no fillers, nor do thermal flag stocks.
    ''' </summary>
    <Theory>
    <InlineData("LiquiDose Flag & Receipt Laser - LDF100", False, 5, "1,3,5,1,3")>
    <InlineData("LiquiDose Flag & Receipt Thermal - LDF100-T", False, 3, "1,3")>
    <InlineData("Mini-LiquiDose Thermal Vertical - LD5000 Series", True, 7, "1,6")>
    Public Sub CreateLabelQty_PairsFlagLabelsAndGroupsLD5000(ByVal stock As String, ByVal fixedLog As Boolean, ByVal labels As Integer, ByVal ids As String)
        ' The ? placeholders are bound in order to the stock name and the FixedLog flag.
        App.Execute("INSERT INTO tblLabelDef (ID, Name, FileName, Active, Qty, FixedLog) VALUES (20, ?, 'MDLLL', 1, 10, ?)", stock, fixedLog)
        main = App.Start()
        Ui.Run(Sub()
                   ' The stock and the page size are set directly on main, not chosen through the
                   ' stock list.
                   main.intSelectedLabel = 20
                   main.intQtyPerPage = 10
                   Global.WindowsApplication1.My.MyProject.Forms.frmPrint.nudLabel.Value = labels
                   Global.WindowsApplication1.My.MyProject.Forms.frmPrint.nudLog1.Value = 0
                   main.CreateLabelQty("L1", "L2", "L3", "L4", "G1", "G2")
                   Dim list = Global.WindowsApplication1.My.MyProject.Forms.Form1.PrintList.Cast(Of Print)()
                   ' Each row's fxLID is joined with commas. LD5000 rows start at 1 and 6 for
                   ' seven labels. Laser flag rows for five labels are 1, 3 and 5, and two filler
                   ' rows complete the page of five pairs. The thermal flag stock gets 1 and 3 and
                   ' no fillers.
                   Assert.Equal(ids, String.Join(",", list.Select(Function(r) r.fxLID)))
               End Sub)
    End Sub
End Class
