Imports System.Reflection
Imports WELRONEX.MetaDraw
Imports WindowsApplication1

''' <summary>
''' The label canvas of the Create step. Stock, pattern and zoom; objects added with
''' frmText, frmShape, an image, frmMenu's controlled-substance symbol and frmFunction; formatting
''' from the tool bar and frmColor; arranging and the object info; bar codes from frmBarCodeEdit.
''' Each change is checked in Main.lstFields and on MetaDraw1.
''' </summary>
Public Class LabelDesignTests
    Implements IDisposable

    ''' <summary>
    ''' The running main window that App.Start returned, read on the UI thread inside Ui.Run or
    ''' Ui.Get by the tests below.
    ''' </summary>
    Private ReadOnly main As Main

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test starts its own Main
    ''' through App.Start, and Dispose stops it again once that test ends.
    ''' </summary>
    Public Sub New()
        main = App.Start()
    End Sub

    ''' <summary>
    ''' Runs after each test, paired with the App.Start in the constructor.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>The field whose Data (or Type, for Shape/BarCode) matches, the last one added.</summary>
    Private Function Field(ByVal key As String) As FieldDef
        ' FindLast returns the newest match, so after several shapes are added in a loop the one
        ' just added is found. Matching on Type as well as Data lets "Shape", "Image", "BarCode"
        ' or "Control-C" find objects whose Data differs. Returns Nothing when nothing matches.
        Return main.lstFields.FindLast(Function(f) f.Data = key OrElse f.Type = key)
    End Function

    ''' <summary>Clicks the canvas in the middle of the field's object, as a user picks it.</summary>
    Private Sub ClickOn(ByVal fd As FieldDef)
        Dim md = main.MetaDraw1
        ' The point is the middle of the field's logical box, shifted one unit down, and then
        ' mapped to client pixels so the zoom is taken into account. For example, Left 8 and Right
        ' 40 give (8 + 40) \ 2 = 24 before mapping.
        Dim x = md.LogicToClientX((fd.Left + fd.Right) \ 2), y = md.LogicToClientY((fd.Top + fd.Bottom) \ 2 + 1)
        ' Down, up and then click, in the same order a real left click delivers them, so the
        ' canvas's own mouse handling selects the object.
        Raise(md, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Raise(md, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Raise(md, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        ' The On* methods are protected on Control, so they are found with NonPublic and Instance.
        ' Invoke dispatches virtually, so any override on the MetaDraw control runs too. An
        ' unknown method name makes GetMethod return Nothing and the call fails.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>Whether the current object's text is drawn underlined: a row of the saved canvas
    ''' at its foot that is coloured across its width.</summary>
    Private Function Underlined() As Boolean
        ' The canvas is saved to a file and read back through a MemoryStream, so the Bitmap does
        ' not hold the file open and the next call can save over it.
        Dim md = main.MetaDraw1, file = App.Data & "Temp/canvas.bmp"
        md.SavePicture(file)
        Using ms As New MemoryStream(IO.File.ReadAllBytes(file)), bmp As New Bitmap(ms)
            ' The current object's logical bounds are used directly as pixel coordinates of the
            ' saved picture. Two extra rows below the bottom are scanned, because an underline can
            ' fall at or just below the object's edge.
            For y = md.ObjTop To md.ObjBottom + 2
                Dim coloured = 0
                For x = md.ObjLeft To md.ObjRight - 1
                    ' Only pixels darker than 0.9 brightness count as coloured, so the white label
                    ' background is ignored.
                    If bmp.GetPixel(x, y).GetBrightness() < 0.9 Then coloured += 1
                Next
                ' A row counts as an underline when at least 90% of the object's width is
                ' coloured. For example, a width of 50 needs 50 * 9 \ 10 = 45 coloured pixels, far
                ' more than a row through ordinary glyphs covers.
                If coloured >= (md.ObjRight - md.ObjLeft) * 9 \ 10 Then Return True
            Next
        End Using
        Return False
    End Function

    ''' <summary>
    ''' The answer for frmShape is registered before btnTBbox opens it. The button name drops the
    ''' spaces from the caption, so "Rounded Rectangle" looks for btnRoundedRectangle. The newest
    ''' Shape field is then read on the UI thread.
    ''' </summary>
    Private Function AddShape(ByVal tag As String) As FieldDef
        Ui.Answer("frmShape", Sub(f) Ui.Click(f.Controls.Find("btn" & tag.Replace(" ", ""), True)(0)))
        Ui.Run(Sub() main.btnTBbox.PerformClick())
        Return Ui.Get(Function() Field("Shape"))
    End Function

    Private Sub PickColor(ByVal button As Button, ByVal color As String)
        ' The colour is matched on each button's Tag, for example "Red". First throws if frmColor
        ' has no such button.
        Ui.Answer("frmColor", Sub(f) Ui.Click(FindAll(Of Button)(f).First(Function(b) CStr(b.Tag) = color)))
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub StockPatternAndZoomFillTheCanvas()
        ' All checks run on the UI thread, because they read and change controls of the main
        ' window.
        Ui.Run(Sub()
                   Dim md = main.MetaDraw1
                   Assert.Equal("Medi-Dose Lid Label Laser - MD240/230 Series", main.cboTBLabel.Text)
                   Assert.Equal(288, md.PicWidth)                     ' Resource\MDLLL.bmp
                   Assert.Equal(96, md.PicHeight)
                   Assert.Equal("Pattern 1", main.cboTBpattern.Text)
                   Assert.Equal(New String() {"Blank", "Pattern 1"}, main.cboTBpattern.Items.Cast(Of String).ToArray())
                   ' The rows of tblFieldDef, in their order, where they put them, above the label picture.
                   Assert.Equal(5, main.lstFields.Count)
                   ' There is one more canvas object than fields: the label picture is an object
                   ' too, but it has no entry in lstFields.
                   Assert.Equal(6, md.get_ObjCount(ObjHandle.Container))
                   ' The lowest field's Order is 2, because Order 1 belongs to the label picture
                   ' beneath it.
                   Assert.Equal(2, main.lstFields(0).Order)
                   Dim lot = Field("btnLabel4")
                   Assert.Equal(52, lot.Top)
                   Assert.Equal(8, lot.Left)
                   ' Setting Current selects the field's object, so FontSize and Text read from
                   ' MetaDraw1 describe that object.
                   md.Current = lot.CurrentID
                   Assert.Equal(8.0F, md.FontSize)
                   ' Typing into the data box changes the selected object's text on the canvas
                   ' directly.
                   main.txtLine4.Text = "LOT 77"
                   Assert.Equal("LOT 77", md.Text)

                   ' Blank removes every pattern object and field, leaving only the picture, and
                   ' the stock's width is kept.
                   main.cboTBpattern.Text = "Blank"
                   Assert.Empty(main.lstFields)
                   Assert.Equal(1, md.get_ObjCount(ObjHandle.Container))
                   Assert.Equal(288, md.PicWidth)
                   ' Choosing the pattern again reloads its five rows from tblFieldDef.
                   main.cboTBpattern.Text = "Pattern 1"
                   Assert.Equal(5, main.lstFields.Count)

                   main.cboTBzoom.Text = "200"
                   Assert.Equal(2.0F, md.ZoomFactor)
                   ' At a zoom of 200, a distance of 100 logical units covers 200 client pixels.
                   Assert.Equal(md.LogicToClientX(0) + 200, md.LogicToClientX(100))
                   ' "Fit" switches the canvas to fit-to-window scaling instead of setting a fixed
                   ' factor.
                   main.cboTBzoom.Text = "Fit"
                   Assert.Equal(AutoScaleMode.FitToWindow, md.AutoScale)
                   main.cboTBzoom.Text = "100% (Actual Size)"
                   Assert.Equal(1.0F, md.ZoomFactor)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddTextShapesImageAndControlledSymbol()
        ' The frmText dialog is answered by typing the text and saving it.
        Ui.Answer("frmText", Sub(f)
                                 CType(f, frmText).txtText.Text = "Keep cold"
                                 CType(f, frmText).btnSave.PerformClick()
                             End Sub)
        Ui.Run(Sub() main.btnTBtext.PerformClick())
        Ui.Run(Sub()
                   Dim text = Field("Keep cold")
                   Assert.Equal("Text", text.Type)
                   main.MetaDraw1.Current = text.CurrentID
                   Assert.Equal("Keep cold", main.MetaDraw1.Text)
                   ' The field's stored position agrees with the object's bounds on the canvas.
                   Assert.Equal(main.MetaDraw1.ObjTop, CInt(text.Top))
                   Assert.Equal(main.MetaDraw1.ObjLeft, CInt(text.Left))
                   ' Underlined and centred, it is drawn with its underline.
                   main.btnTBunderline.PerformClick()
                   main.btnTBcenter.PerformClick()
                   ' The field's object is selected again, so that Underlined measures the bounds
                   ' of the centred text.
                   main.MetaDraw1.Current = text.CurrentID
                   Assert.True(Underlined(), "the centred text is drawn without its underline")
               End Sub)

        ' Each caption of a frmShape button is paired with the MetaDraw object type it should
        ' create.
        Dim kinds As New Dictionary(Of String, ObjectTypes) From {
            {"Rectangle", ObjectTypes.Rectangle}, {"Rounded Rectangle", ObjectTypes.RoundRect}, {"Ellipse", ObjectTypes.Ellipse},
            {"Line", ObjectTypes.Line}, {"Triangle", ObjectTypes.Triangle}, {"Star", ObjectTypes.Star}}
        For Each kind In kinds
            ' Each pass adds one more shape, and because Field uses FindLast it returns the shape
            ' that was just added.
            Dim shape = AddShape(kind.Key)
            Ui.Run(Sub()
                       Assert.Equal(kind.Key, shape.Data)
                       main.MetaDraw1.Current = shape.CurrentID
                       Assert.Equal(kind.Value, main.MetaDraw1.ObjType)
                       ' Every new shape starts with a yellow fill.
                       Assert.Equal(Color.Yellow.ToArgb(), main.MetaDraw1.FillColor.ToArgb())
                   End Sub)
        Next

        Dim image = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Resource", "MDLLLblank.bmp")
        ' The open-file dialog is answered under an empty form name.
        Ui.Answer("", Sub(f) ChooseFile(f, image))
        Ui.Run(Sub() main.btnTBimage.PerformClick())
        Ui.Run(Sub()
                   Dim fd = Field("Image")
                   Assert.Equal(image, fd.Data)
                   main.MetaDraw1.Current = fd.CurrentID
                   Assert.Equal(ObjectTypes.Image, main.MetaDraw1.ObjType)
                   Assert.Equal(192, main.MetaDraw1.ObjRight - main.MetaDraw1.ObjLeft)
               End Sub)

        ' The controlled-substance symbol: a C with the class numeral of cboLine15 centred in it.
        Ui.Run(Sub() main.cboLine15.Text = "II")
        Ui.Answer("frmMenu", Sub(f) CType(f, frmMenu).btnAddToLabel.PerformClick())
        Ui.Run(Sub() main.btnLabel15.PerformClick())
        Ui.Run(Sub()
                   ' The numeral's Data holds the CurrentID of its C as text, which ties the two
                   ' objects together.
                   Dim c = Field("Control-C"), numeral = Field("Control-Code")
                   Assert.Equal(c.CurrentID.ToString, numeral.Data)
                   main.MetaDraw1.Current = c.CurrentID
                   Assert.Equal("C", main.MetaDraw1.Text)
                   main.MetaDraw1.Current = numeral.CurrentID
                   Assert.Equal("II", main.MetaDraw1.Text)
                   ' A new class replaces the text of the existing numeral object, and the count
                   ' below shows that no second numeral was added.
                   main.cboLine15.Text = "IV"
                   main.MetaDraw1.Current = Field("Control-Code").CurrentID
                   Assert.Equal("IV", main.MetaDraw1.Text)
                   Assert.Equal(1, main.lstFields.FindAll(Function(f) f.Type = "Control-Code").Count)
               End Sub)

        ' A red C that a pattern lists first: its numeral takes its colour.
        App.Execute("INSERT INTO tblFieldDef (PatternID, Type, Data, FontName, FontSize, FontColor, BackColor, Align, ""Top"", ""Left"", Bottom, ""Right"", Rotate, ""Order"") " &
                    "VALUES (1, 'Control-C', 'C', 'Arial', 20, 'Red', 'White', 'None', 40, 200, 70, 220, 0, 1)")
        ' Going to Blank and back reloads the pattern, which picks up the inserted row. With Order
        ' 1 the red C comes first, and the numeral made for it copies its font colour "Red".
        Ui.Run(Sub()
                   main.cboTBpattern.Text = "Blank"
                   main.cboTBpattern.Text = "Pattern 1"
                   Assert.Equal("Control-C", main.lstFields(0).Type)
                   Assert.Equal("Red", Field("Control-Code").FontColor)
               End Sub)
    End Sub

    ''' <summary>Types the file's path into an open-file dialog and presses Open.</summary>
    Friend Shared Sub ChooseFile(ByVal dialog As Form, ByVal file As String)
        ' The file name box is the first editable (DropDown) combo box, and Open is the first
        ' button whose text contains "Open". Both searches go through every nested control.
        FindAll(Of ComboBox)(dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        FindAll(Of Button)(dialog).First(Function(b) b.Text.Contains("Open")).PerformClick()
    End Sub

    ''' <summary>
    ''' A depth-first search: each control is added before its descendants, and the parent itself is
    ''' never included. An empty list results when no control is of type T.
    ''' </summary>
    Private Shared Function FindAll(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(CType(c, T))
            found.AddRange(FindAll(Of T)(c))
        Next
        Return found
    End Function

    <Fact>
    Public Sub FontStyleColourAndAlignReachListAndCanvas()
        Ui.Run(Sub()
                   ' The Dose field gets text first, so its object has content to format and to
                   ' measure.
                   main.txtLine2.Text = "250 mg"
                   Dim name = Field("btnLabel2")
                   ' Clicking the object selects it and writes its status line.
                   ClickOn(name)
                   Assert.Equal(name.CurrentID, main.MetaDraw1.Current)
                   Assert.Equal("Data Field: Dose", main.txtStatus.Text)

                   ' Any font other than the current one is chosen, so that the change can be
                   ' seen. First throws if the list holds only the current font.
                   Dim font = main.cboTBfont.Items.Cast(Of String).First(Function(s) s <> main.MetaDraw1.FontName)
                   main.cboTBfont.Text = font
                   main.cboTBsize.Text = "14"
                   main.btnTBbold.PerformClick()
                   main.btnTBitalic.PerformClick()
                   main.btnTBunderline.PerformClick()
                   ' The text colour is chosen through frmColor, which PickColor answers.
                   PickColor(main.btnTBcolor, "Red")
                   Dim md = main.MetaDraw1
                   Assert.Equal(font, name.FontName)
                   Assert.Equal(font, md.FontName)
                   Assert.Equal(14, name.FontSize)
                   Assert.Equal(14.0F, md.FontSize)
                   Assert.True(name.FontBold AndAlso name.FontItalic AndAlso name.FontUnderline)
                   Assert.True(md.FontBold AndAlso md.FontItalic AndAlso md.FontUnderline)
                   Assert.Equal("Red", name.FontColor)
                   Assert.Equal(Color.Red.ToArgb(), md.TextColor.ToArgb())
                   ' Bold acts as a toggle: a second press clears it, both in the field and on the
                   ' canvas.
                   main.btnTBbold.PerformClick()
                   Assert.False(name.FontBold)
                   Assert.False(md.FontBold)

                   ' Centre and right align on the label area (0..192), keeping text and format.
                   main.btnTBcenter.PerformClick()
                   Assert.Equal("Center", name.Align)
                   md.Current = name.CurrentID
                   Assert.Equal("250 mg", md.Text)
                   Assert.Equal(14.0F, md.FontSize)
                   ' The label area runs from 0 to 192, so its middle is 96. The range 95 to 97
                   ' allows for rounding of the object's drawn width.
                   Assert.InRange((md.ObjLeft + md.ObjRight) / 2, 95, 97)
                   Assert.Equal(96, (name.Left + name.Right) \ 2)    ' the anchor Load_Pattern centres on
                   main.btnTBright.PerformClick()
                   Assert.Equal("Right", name.Align)
                   Assert.Equal(189, md.ObjRight)
                   Assert.Equal(Color.Red.ToArgb(), md.TextColor.ToArgb())
                   Assert.True(md.FontItalic AndAlso md.FontUnderline)
               End Sub)

        Dim shape = AddShape("Rectangle")
        Ui.Run(Sub()
                   ClickOn(shape)
                   ' A selected shape's status shows its kind together with its line and fill
                   ' colours.
                   Assert.Equal("Shape: Rectangle" & vbNewLine & "Format: Line Color Black, Fill Color Yellow", main.txtStatus.Text)
                   PickColor(main.btnTBlineColor, "Blue")
                   PickColor(main.btnTBfillColor, "Light Gray")
                   Assert.Equal("Blue", shape.FontColor)
                   Assert.Equal("Light Gray", shape.BackColor)
                   Assert.Equal(Color.Blue.ToArgb(), main.MetaDraw1.LineColor.ToArgb())
                   ' "Light Gray" is stored under that name but drawn as RGB 224, 224, 224.
                   Assert.Equal(Color.FromArgb(224, 224, 224).ToArgb(), main.MetaDraw1.FillColor.ToArgb())
                   ' A data field takes no fill colour: the menu does not open.
                   ClickOn(Field("btnLabel2"))
                   ' This answer is registered but never used, because a data field does not open
                   ' frmColor. Pending still reports it afterwards.
                   Ui.Answer("frmColor", Sub(f) CType(f, frmColor).btnTitle.PerformClick())
                   main.btnTBfillColor.PerformClick()
                   Assert.Equal(1, Ui.Pending())
                   ' The data field's background stays white.
                   Assert.Equal("White", Field("btnLabel2").BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub RotateOrderDeleteAndNudge()
        ' btnTBRotate is hidden in the designer: a pattern row's Rotate turns the object.
        App.Execute("INSERT INTO tblFieldDef (PatternID, Type, Data, FontName, FontSize, FontColor, BackColor, Align, ""Top"", ""Left"", Bottom, ""Right"", Rotate, ""Order"") " &
                    "VALUES (1, 'Shape', 'Rectangle', 'None', 0, 'Black', 'Yellow', 'None', 3, 3, 50, 100, 90, 7)")
        ' Going to Blank and back reloads the pattern together with the rotated row inserted
        ' above.
        Ui.Run(Sub()
                   main.cboTBpattern.Text = "Blank"
                   main.cboTBpattern.Text = "Pattern 1"
                   Dim md = main.MetaDraw1
                   Dim shape = Field("Shape")
                   Assert.Equal(90, shape.Rotate)
                   ' The row spans Left 3 to Right 100 and Top 3 to Bottom 50, that is 97 wide and
                   ' 47 tall. Turned by 90 degrees the two sides swap, giving 47 wide and 97 tall.
                   Assert.Equal(47, shape.Right - shape.Left)
                   Assert.Equal(97, shape.Bottom - shape.Top)
                   md.Current = shape.CurrentID
                   Assert.Equal(90.0F, md.ObjRotation)

                   ' Top of 7 objects, the label picture being 1; one step back, then forward
                   ' again; sent back as far as it goes, it stops above the picture.
                   ClickOn(shape)
                   Assert.Equal(7, shape.Order)
                   ' Sending the shape back swaps it with the object below it, so btnLabel1 moves
                   ' up to 7.
                   main.btnTBsendback.PerformClick()
                   Assert.Equal(6, shape.Order)
                   Assert.Equal(7, Field("btnLabel1").Order)
                   ' Current is set to the shape before each press, so the order buttons act on
                   ' it.
                   md.Current = shape.CurrentID
                   main.btnTBbringforward.PerformClick()
                   Assert.Equal(7, shape.Order)
                   ' Seven presses are more than the five steps from 7 down to 2. The extra
                   ' presses leave the shape at 2, because Order 1 is the label picture.
                   For i = 1 To 7
                       md.Current = shape.CurrentID
                       main.btnTBsendback.PerformClick()
                   Next
                   Assert.Equal(2, shape.Order)
                   ' ObjNumber 1 selects the bottom object, which is still the bitmap of the
                   ' stock.
                   md.ObjNumber = 1
                   Assert.Equal(ObjectTypes.Bitmap, md.ObjType)

                   ' Arrow keys move a text or data field by one unit.
                   main.txtLine4.Text = "LOT 77"
                   Dim lot = Field("btnLabel4")
                   ClickOn(lot)
                   Ui.Key(md, Keys.Right)
                   Ui.Key(md, Keys.Down)
                   ' From the pattern position Left 8 and Top 52, one Right and one Down give 9
                   ' and 53, both in the field and on the canvas.
                   Assert.Equal(9, lot.Left)
                   Assert.Equal(53, lot.Top)
                   md.Current = lot.CurrentID
                   Assert.Equal(9, md.ObjLeft)
                   Assert.Equal(53, md.ObjTop)
                   Assert.Equal("LOT 77", md.Text)

                   ClickOn(shape)
                   main.btnTBdelete.PerformClick()
                   Assert.DoesNotContain(shape, main.lstFields)
                   ' Deleting the shape takes the seven objects down to six.
                   Assert.Equal(6, md.get_ObjCount(ObjHandle.Container))

                   ' The pattern's first field goes; the label picture stays, and cannot be deleted.
                   main.txtLine1.Text = "Aspirin"
                   ' Find returns the first field whose Data is btnLabel1.
                   Dim medication = main.lstFields.Find(Function(f) f.Data = "btnLabel1")
                   ClickOn(medication)
                   main.btnTBdelete.PerformClick()
                   Assert.DoesNotContain(medication, main.lstFields)
                   ' The picture is selected and Delete is pressed, but the count below shows that
                   ' it is still there.
                   md.ObjNumber = 1
                   main.btnTBdelete.PerformClick()
                   ' Five objects remain: seven, less the shape and the Medication field.
                   Assert.Equal(5, md.get_ObjCount(ObjHandle.Container))
                   md.ObjNumber = 1
                   Assert.Equal(ObjectTypes.Bitmap, md.ObjType)
                   ' Four fields remain, from six before the two deletions.
                   Assert.Equal(4, main.lstFields.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub FunctionFieldsAndSettings()
        For Each fx In New String() {"LID", "QTY", "RND", "PID"}
            Dim name = fx
            ' Each function field is added by pressing its "btn" plus name button in frmFunction.
            Ui.Answer("frmFunction", Sub(f) Ui.Click(f.Controls.Find("btn" & name, True)(0)))
            Ui.Run(Sub() main.btnTBfX.PerformClick())
            Ui.Run(Sub()
                       Dim fd = Field("fx" & name)
                       Assert.Equal("Function", fd.Type)
                       main.MetaDraw1.Current = fd.CurrentID
                       Assert.Equal("fx" & name, main.MetaDraw1.Text)
                       ' Function fields are drawn with their name as text, in Courier New.
                       Assert.Equal("Courier New", main.MetaDraw1.FontName)
                   End Sub)
        Next
        ' While these fields are added, a message mentioning their special properties is shown.
        Assert.Contains(Ui.Messages, Function(m) m.Contains("special properties"))
        ' fxLID only once on a pattern.
        Ui.Answer("frmFunction", Sub(f) CType(f, frmFunction).btnLID.PerformClick())
        Ui.Answer("frmFunction", Sub(f) CType(f, frmFunction).btnTitle.PerformClick())
        Ui.Run(Sub() main.btnTBfX.PerformClick())
        Assert.Contains(Ui.Messages, Function(m) m.Contains("already one fxLID"))
        ' Only one fxLID field remains on the pattern.
        Assert.Equal(1, Ui.Get(Function() main.lstFields.FindAll(Function(f) f.Data = "fxLID").Count))

        ' Settings: the next sequence number and the random digits, kept in tblSettings.
        Ui.Answer("frmFunction", Sub(f) CType(f, frmFunction).btnSettings.PerformClick())
        ' The settings dialog starts at 1 and 4. The test sets 42 and 6 and saves with Button1.
        Ui.Answer("frmFunctionSettings", Sub(f)
                                             Dim s = CType(f, frmFunctionSettings)
                                             Assert.Equal(1D, s.nudLID.Value)
                                             Assert.Equal(4D, s.nudRND.Value)
                                             s.nudLID.Value = 42
                                             s.nudRND.Value = 6
                                             s.Button1.PerformClick()
                                         End Sub)
        ' frmFunction is shown again after the settings, and it is closed with its title button.
        Ui.Answer("frmFunction", Sub(f) CType(f, frmFunction).btnTitle.PerformClick())
        Ui.Run(Sub() main.btnTBfX.PerformClick())
        ' A next number of 42 is stored in SEQ as 41, which is one less than the value shown.
        Assert.Equal(41L, CLng(App.Scalar("SELECT SEQ FROM tblSettings WHERE ID=1")))
        Assert.Equal(6L, CLng(App.Scalar("SELECT RND FROM tblSettings WHERE ID=1")))
        ' The new digit count also reaches main.intRND, as a Short.
        Assert.Equal(6S, Ui.Get(Function() main.intRND))
    End Sub

    ''' <summary>Defines the pattern's bar code in frmBarCodeEdit: its type on Label 1 with the
    ''' Medication field, or with the advanced options, data fields with their AI titles.</summary>
    Private Sub DefineBarCode(ByVal type As String, ParamArray ByVal fields() As String)
        ' When data fields are given, a question containing "Do you still want" appears and is
        ' answered Yes.
        If fields.Length > 0 Then Ui.AnswerBox("Do you still want", DialogResult.Yes)
        Ui.Answer("frmBarCodeEdit", Sub(f)
                                        Dim b = CType(f, frmBarCodeEdit)
                                        b.cboBarCodes.Text = type
                                        b.chkLabel1.Checked = True
                                        b.cboDataField.Text = "Medication"
                                        If fields.Length > 0 Then b.rdbYes.Checked = True
                                        For i = 0 To fields.Length - 1
                                            ' Each field is written as "field|AI", for example
                                            ' "Lot|Batch/Lot". The combo boxes it fills are
                                            ' numbered from 1.
                                            Dim parts = fields(i).Split("|"c)
                                            CType(b.Controls.Find("cboField" & (i + 1), True)(0), ComboBox).Text = parts(0)
                                            CType(b.Controls.Find("cboAI" & (i + 1), True)(0), ComboBox).Text = parts(1)
                                        Next
                                        b.Button1.PerformClick()
                                    End Sub)
        Ui.Run(Sub() main.btnTBbarcode.PerformClick())
    End Sub

    ''' <summary>What the bar code image MakeBarCode saved for the item decodes to (Nothing: none).</summary>
    Private Function Decoded() As ZXing.Result
        Dim file = App.Data & "Temp/BC/0Label1.jpg"
        ' Nothing is returned when no image was written, for example for a bad marker.
        If Not IO.File.Exists(file) Then Return Nothing
        ' The image is read through a MemoryStream, so the file stays free for the next rebuild to
        ' overwrite.
        Using ms As New MemoryStream(IO.File.ReadAllBytes(file)), bmp As New Bitmap(ms)
            Dim reader As New ZXing.BarcodeReader
            ' TryHarder makes ZXing search the image more thoroughly, at some cost in speed.
            reader.Options.TryHarder = True
            Return reader.Decode(bmp)
        End Using
    End Function

    <Fact>
    Public Sub BarCodeIsSavedAndRenderedWithTheGoodMarker()
        Ui.Run(Sub() main.txtLine1.Text = "AMOX 250")
        DefineBarCode("Code 39")
        ' The flags are stored as the text "True" or "False".
        Assert.Equal("Code 39", App.Scalar("SELECT Type FROM tblMyBarCodes WHERE PatternID=1"))
        Assert.Equal("True", App.Scalar("SELECT Label FROM tblMyBarCodes WHERE PatternID=1"))
        Assert.Equal("False", App.Scalar("SELECT Log1 FROM tblMyBarCodes WHERE PatternID=1"))
        Ui.Run(Sub()
                   Dim bc = Field("BarCode")
                   ' The bar code field keeps the name of its label, "Label1", in FontName.
                   Assert.Equal("Label1", bc.FontName)
                   Assert.True(main.blnPrintBarCode)
                   main.MetaDraw1.Current = bc.CurrentID
                   Assert.Equal(ObjectTypes.Picture, main.MetaDraw1.ObjType)
                   Assert.Equal(0, main.MetaDraw1.ObjLeft)            ' Label1Left/Top of the stock
                   Assert.Equal(96, main.MetaDraw1.ObjRight)
               End Sub)
        ' F1 is 1 here, with Medication as the field. In the AI test, where Lot comes first, it is
        ' 4.
        Assert.Equal(1L, CLng(App.Scalar("SELECT F1 FROM tblMyBarCodes WHERE PatternID=1")))
        Dim result = Decoded()
        Assert.Equal(ZXing.BarcodeFormat.CODE_39, result.BarcodeFormat)
        Assert.Equal("AMOX 250", result.Text)
        ' Typing rebuilds it.
        Ui.Run(Sub() main.txtLine1.Text = "CEFTRIAXONE 1G")
        ' Setting the medication text again writes a new image, which now decodes to the new text.
        Assert.Equal("CEFTRIAXONE 1G", Decoded().Text)
    End Sub

    <Theory>
    <InlineData("UCC-128", "AMOX 250", ZXing.BarcodeFormat.CODE_128)>
    <InlineData("Data Matrix", "AMOX 250", ZXing.BarcodeFormat.DATA_MATRIX)>
    <InlineData("PDF417", "AMOX 250", ZXing.BarcodeFormat.PDF_417)>
    <InlineData("UPC-A", "01234567890", ZXing.BarcodeFormat.UPC_A)>
    <InlineData("EAN-13", "590123412345", ZXing.BarcodeFormat.EAN_13)>
    <InlineData("EAN-13", "AMOX 250", Nothing)>
    Public Sub BarCodeType_MapsToItsSymbology_OrTheBadMarker(ByVal type As String, ByVal data As String, ByVal format As ZXing.BarcodeFormat?)
        Ui.Run(Sub() main.txtLine1.Text = data)
        DefineBarCode(type)
        Dim result = Decoded()
        ' A code that can be printed sets blnPrintBarCode. For EAN-13 with letters it stays False
        ' and no image decodes, so result is Nothing.
        Assert.Equal(format.HasValue, Ui.Get(Function() main.blnPrintBarCode))
        If format.HasValue Then
            Assert.Equal(format.Value, result.BarcodeFormat)
            Assert.StartsWith(data, result.Text)             ' UPC and EAN add their check digit
        Else
            Assert.Null(result)
        End If
    End Sub

    ' A field without an AI takes the text the label shows: the expiry time in the time format, the
    ' manufacturer's expiry in the date format.
    <Fact>
    Public Sub BarCodeData_DatesWithoutAnAIAreFormattedAsOnTheLabel()
        Ui.Run(Sub()
                   main.dtpExpTime.Value = New Date(2026, 3, 9, 14, 5, 0)
                   main.dtpMfgExp.Value = New Date(2027, 1, 31)
               End Sub)
        DefineBarCode("UCC-128", "Exp. Time|(None)", "Mfg. Exp.|(None)")
        ' The expected text is built with the same Format calls and format strings that main uses,
        ' so the test does not depend on those settings.
        Assert.Equal(Ui.Get(Function() Format(main.dtpExpTime.Value, main.strTimeFormat) & Format(main.dtpMfgExp.Value, main.strDateFormat)), Decoded().Text)
    End Sub

    ' Opened and closed unsaved, the editor leaves the pattern a row whose label boxes are all
    ' unticked when it is opened again.
    <Fact>
    Public Sub BarCodeEditor_ReopenedUnsavedTicksNoLabel()
        ' The array stays Nothing until the second opening fills it.
        Dim ticked As Boolean() = Nothing
        ' The first opening is closed without saving.
        Ui.Answer("frmBarCodeEdit", Sub(f) f.Close())
        Ui.Run(Sub() main.btnTBbarcode.PerformClick())
        Ui.Answer("frmBarCodeEdit", Sub(f)
                                        Dim b = CType(f, frmBarCodeEdit)
                                        ticked = {b.chkLabel1.Checked, b.chkLabel2.Checked, b.chkLabel3.Checked, b.chkLabel4.Checked, b.chkLog1.Checked, b.chkLog2.Checked}
                                        f.Close()
                                    End Sub)
        Ui.Run(Sub() main.btnTBbarcode.PerformClick())
        ' New Boolean(5) {} is six False values, one for each label and log box.
        Assert.Equal(New Boolean(5) {}, ticked)
    End Sub

    <Fact>
    Public Sub BarCodeData_JoinsFieldsWithTheirAIs()
        ' Lot with (10), the expiry date as (17) YYMMDD, the NDC padded to 14 digits as GTIN (01).
        Ui.Run(Sub()
                   main.txtLine4.Text = "A123"
                   main.txtLine5.Text = "12345678901"
                   main.dtpExpDate.Value = New Date(2026, 3, 9)
               End Sub)
        DefineBarCode("UCC-128", "Lot|Batch/Lot", "Exp. Date|Expiration Date", "NDC|GTIN")
        ' F1 is 4 for Lot, and the first two AI choices are stored as 2 and 3.
        Assert.Equal(4L, CLng(App.Scalar("SELECT F1 FROM tblMyBarCodes WHERE PatternID=1")))
        Assert.Equal(2L, CLng(App.Scalar("SELECT A1 FROM tblMyBarCodes WHERE PatternID=1")))
        Assert.Equal(3L, CLng(App.Scalar("SELECT A2 FROM tblMyBarCodes WHERE PatternID=1")))
        ' "10" plus A123; "17" plus 260309 for 9 March 2026; and "01" plus the 11-digit NDC,
        ' padded with zeros to 14 digits as 00012345678901.
        Const expected = "10A123" & "17260309" & "0100012345678901"
        Assert.Equal(expected, Decoded().Text)
        ' Picking the bar code shows the data it holds.
        Ui.Run(Sub()
                   ' Clicking the bar code selects it and shows its data in the status box.
                   ClickOn(Field("BarCode"))
                   Assert.Equal("Data: " & expected, main.txtStatus.Text)
               End Sub)
    End Sub
End Class
