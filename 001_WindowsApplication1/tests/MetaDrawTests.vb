Imports WELRONEX.MetaDraw

''' <summary>
''' The label canvas as SaveLabelImage (Main.SaveLabelImage.vb:13-688) drives MetaDraw2: reset it with the blank
''' label, add a banner and a shape, read back what was set, save a clip rectangle as a bitmap, edit
''' with Current/RemoveObject/Undo, and turn a saved region with RotatePicture.
''' </summary>
Public Class MetaDrawTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, named with a fresh GUID. The
    ''' folder path ends in a backslash so that "Resource\..." and "Temp\..." can be appended the
    ''' way the program builds its paths. xUnit creates a new instance for every test, so no two
    ''' tests share files.
    ''' </summary>
    Private ReadOnly strPathLocal As String = Path.Combine(Path.GetTempPath(), "md" & Guid.NewGuid().ToString("N")) & "\"
    ''' <summary>
    ''' One canvas per test instance, released in Dispose. Every test except Canvas_ShowsOnAForm
    ''' works on this canvas without putting it on a form.
    ''' </summary>
    Private ReadOnly MetaDraw2 As New MetaDraw

    ''' <summary>
    ''' Creates both folders and the blank label before any test runs, because ResetCanvas and the
    ''' rotation test load that bitmap by path and the saves write into Temp.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(PathOf("Resource"))
        Directory.CreateDirectory(PathOf("Temp"))
        ' A blank 400 x 300 label with a black block in its top-left corner.
        Using bmp As New Bitmap(400, 300), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            ' The black block covers x 0..39 and y 0..19, so the rotation test can find where the
            ' corner went.
            g.FillRectangle(Brushes.Black, 0, 0, 40, 20)
            bmp.Save(PathOf("Resource/labelblank.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        MetaDraw2.ScaleUnits = ScaleUnits.Inches            ' as Main.Startup.vb:260 sets it
    End Sub

    ''' <summary>
    ''' Turns every backslash into a forward slash for the test's own File and Directory calls. For
    ''' example, "/tmp/mdabc\" plus "Temp/x.bmp" gives "/tmp/mdabc/Temp/x.bmp". The canvas itself is
    ''' given strPathLocal with backslashes.
    ''' </summary>
    Private Function PathOf(ByVal strPart As String) As String
        Return strPathLocal.Replace("\", "/") & strPart
    End Function

    Private Function ReadBitmap(ByVal strPart As String) As Bitmap
        Dim bytes As Byte() = File.ReadAllBytes(PathOf(strPart))
        ' Checks the "BM" signature first, so a clip saved in some other format fails with a clear
        ' message instead of being decoded anyway.
        Assert.True(bytes(0) = AscW("B"c) AndAlso bytes(1) = AscW("M"c), "not a BMP")
        Using ms As New MemoryStream(bytes), bmp As New Bitmap(ms)
            ' The copy is independent of the MemoryStream, which GDI+ needs kept open for a Bitmap
            ' built from a stream. That lets both Usings close here; the caller owns and disposes
            ' the returned copy.
            Return New Bitmap(bmp)
        End Using
    End Function

    Private Function Bounds() As String
        ' Joins the current object's edges as "left,top,right,bottom", so a whole box is checked
        ' in one assertion, e.g. "20,150,120,250".
        Return MetaDraw2.ObjLeft & "," & MetaDraw2.ObjTop & "," & MetaDraw2.ObjRight & "," & MetaDraw2.ObjBottom
    End Function

    ''' <summary>
    ''' Puts the canvas in the state the label code starts from. Zoom 1 with user scaling is what
    ''' makes clip coordinates equal bitmap pixels, and the pixel checks in the first test rely on
    ''' that.
    ''' </summary>
    Private Sub ResetCanvas()
        MetaDraw2.TextVAlign = WELRONEX.MetaDraw.TextVAlign.Baseline
        ' Other letter case and backslashes, as the program passes them.
        MetaDraw2.LoadPicture(strPathLocal & "resource\LabelBlank.bmp")
        MetaDraw2.AutoScale = WELRONEX.MetaDraw.AutoScaleMode.User
        MetaDraw2.ZoomFactor = 1
    End Sub

    <Fact>
    Public Sub SaveLabelImage_ClipIsSavedAsBitmapOfThatSize()
        ResetCanvas()
        ' 400 x 300 shows the picture loaded even though the path uses different letter case and
        ' backslashes.
        Assert.Equal(400, MetaDraw2.PicWidth)
        Assert.Equal(300, MetaDraw2.PicHeight)

        ' The banner is anchored at (200, 40). With centre alignment, its middle is expected at x
        ' 200 (199 to 201 allows for rounding) and its top at 40.
        MetaDraw2.AddObject(ObjectTypes.Text, New Point(200, 40))
        MetaDraw2.TextHAlign = TextHAlign.Center
        MetaDraw2.Text = "Amoxicillin"
        ' Ten spaces on each side widen the banner; the read-back below expects them kept, not
        ' trimmed.
        MetaDraw2.Text = Space(10) & MetaDraw2.Text & Space(10)
        MetaDraw2.TextColor = Color.Blue
        MetaDraw2.FontSize = "14"
        MetaDraw2.FontName = "Arial"
        MetaDraw2.FontBold = True
        ' After AddObject, Current is the new object's handle. It is kept so the banner can be
        ' reselected once the rectangle has been added.
        Dim textId As Integer = MetaDraw2.Current
        Assert.True(textId >= ObjHandle.Valid)
        Assert.Equal(Space(10) & "Amoxicillin" & Space(10), MetaDraw2.Text)
        Assert.Equal("Arial", MetaDraw2.FontName)
        Assert.Equal(14.0F, MetaDraw2.FontSize)
        Assert.True(MetaDraw2.FontBold)
        Assert.Equal(Color.Blue.ToArgb(), MetaDraw2.TextColor.ToArgb())
        Assert.Equal(40, MetaDraw2.ObjTop)
        Assert.InRange((MetaDraw2.ObjLeft + MetaDraw2.ObjRight) / 2, 199.0, 201.0)

        ' This overload takes left, top, right, bottom, as the "20,150,120,250" read-back shows.
        MetaDraw2.AddObject(ObjectTypes.Rectangle, 20, 150, 120, 250)
        MetaDraw2.LineWidth = 1
        MetaDraw2.LineColor = Color.Black
        MetaDraw2.FillColor = Color.Red
        Assert.NotEqual(textId, CInt(MetaDraw2.Current))
        Assert.Equal(ObjectTypes.Rectangle, MetaDraw2.ObjType)
        Assert.Equal("20,150,120,250", Bounds())
        Assert.Equal(3, MetaDraw2.ObjNumber)              ' above the label picture and the banner
        ' Setting Current back to the banner's handle must bring back its text, so property reads
        ' follow Current.
        MetaDraw2.Current = textId
        Assert.Equal(Space(10) & "Amoxicillin" & Space(10), MetaDraw2.Text)

        MetaDraw2.ExportOptions = ExportFlags.Default
        MetaDraw2.Current = 1
        MetaDraw2.ObjSelected = True
        ' The clip (10,140) of 150 x 120 holds the rectangle at x 10..110 and y 10..110. Pixel
        ' (60,60) therefore lands in its red fill, and (140,5) lands to its right on the white
        ' label.
        MetaDraw2.ClipTop = 140
        MetaDraw2.ClipLeft = 10
        MetaDraw2.ClipHeight = 120
        MetaDraw2.ClipWidth = 150
        MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest.bmp", PictureSource.PictureClip, PictureType.Bitmap)
        ' The second clip spans x 100..300 and y 0..80, around the banner's centre at 200 and top
        ' at 40, so blue text is expected inside it.
        MetaDraw2.ClipTop = 0
        MetaDraw2.ClipLeft = 100
        MetaDraw2.ClipHeight = 80
        MetaDraw2.ClipWidth = 200
        MetaDraw2.SavePicture(strPathLocal & "Temp\Log1.bmp", PictureSource.PictureClip, PictureType.Bitmap)

        Using bmp As Bitmap = ReadBitmap("Temp/ccctest.bmp")
            Assert.Equal(New Size(150, 120), bmp.Size)
            Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(60, 60).ToArgb())      ' inside the rectangle
            Assert.Equal(Color.White.ToArgb(), bmp.GetPixel(140, 5).ToArgb())    ' beside it
        End Using
        Using bmp As Bitmap = ReadBitmap("Temp/Log1.bmp")
            Assert.Equal(New Size(200, 80), bmp.Size)
            ' Counts strongly blue pixels rather than exact Color.Blue, so text edges blended with
            ' white need not match. More than 50 such pixels are required.
            Dim blue As Integer = 0
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    Dim c As Color = bmp.GetPixel(x, y)
                    If c.B > 128 AndAlso c.R < 100 AndAlso c.G < 100 Then blue += 1
                Next
            Next
            Assert.True(blue > 50, "the banner's text is not in the bitmap")
        End Using
    End Sub

    <Fact>
    Public Sub CurrentRemoveObjectUndo_RestoreTheObject()
        ResetCanvas()
        ' Undo levels are set before any edit so the removal below can be undone.
        MetaDraw2.UndoLevels = 5
        MetaDraw2.AddObject(ObjectTypes.Rectangle, 10, 10, 50, 50)
        Dim rectId As Integer = MetaDraw2.Current
        MetaDraw2.AddObject(ObjectTypes.Ellipse, 60, 10, 100, 50)
        Dim ellipseId As Integer = MetaDraw2.Current
        Assert.Equal(5, MetaDraw2.UndoLevels)
        Assert.Equal(3, MetaDraw2.get_ObjCount(ObjHandle.Container))      ' the label picture and the two

        MetaDraw2.Current = rectId
        Assert.Equal(10, MetaDraw2.ObjLeft)
        ' Removes whatever Current points to. Afterwards ObjRight reads 0, the value this canvas
        ' gives when nothing is current.
        MetaDraw2.RemoveObject(ObjHandle.Current)
        Assert.Equal(2, MetaDraw2.get_ObjCount(ObjHandle.Container))
        Assert.Equal(0, MetaDraw2.ObjRight)

        ' The rectangle comes back under the same handle and in its old place in the order,
        ' between the picture and the ellipse (ObjNumber 2).
        Assert.Equal(1, MetaDraw2.Undo(1))
        MetaDraw2.Current = rectId
        Assert.Equal("10,10,50,50", Bounds())
        Assert.Equal(2, MetaDraw2.ObjNumber)

        ' Removal by handle needs no change of Current. Selecting the removed handle afterwards
        ' gives ObjNumber 0, the reading for no object.
        MetaDraw2.RemoveObject(ellipseId)
        Assert.Equal(2, MetaDraw2.get_ObjCount(ObjHandle.Container))
        MetaDraw2.Current = ellipseId
        Assert.Equal(0, MetaDraw2.ObjNumber)
    End Sub

    <Fact>
    Public Sub RotatePicture_SwapsWidthAndHeight()
        ' Unlike the other canvas tests, this one skips ResetCanvas and loads through the overload
        ' with explicit source and type.
        MetaDraw2.LoadPicture(strPathLocal & "Resource\labelblank.bmp", PictureSource.Picture, PictureType.Bitmap)
        MetaDraw2.Current = 1
        MetaDraw2.ObjSelected = True
        ' A quarter turn right maps the 0..39 x 0..19 block to x 280..299 and y 0..39. Pixel
        ' (295,30) falls inside the new block; (30,5), where the block was, is now white.
        MetaDraw2.RotatePicture(RotateType.ToRight)
        Assert.Equal(300, MetaDraw2.PicWidth)
        Assert.Equal(400, MetaDraw2.PicHeight)
        MetaDraw2.ClipTop = 0
        MetaDraw2.ClipLeft = 0
        ' The clip is read from PicHeight and PicWidth after the turn, so the saved bitmap follows
        ' the swapped size.
        MetaDraw2.ClipHeight = MetaDraw2.PicHeight
        MetaDraw2.ClipWidth = MetaDraw2.PicWidth
        MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest.bmp", PictureSource.PictureClip, PictureType.Bitmap)
        Using bmp As Bitmap = ReadBitmap("Temp/ccctest.bmp")
            Assert.Equal(New Size(300, 400), bmp.Size)
            ' A quarter turn right takes the top-left block to the top-right corner.
            Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(295, 30).ToArgb())
            Assert.Equal(Color.White.ToArgb(), bmp.GetPixel(30, 5).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub Canvas_ShowsOnAForm()
        Ui.Run(Sub()
                   Using f As New Form
                       ' A fresh control on a real form, separate from MetaDraw2, checks that it
                       ' creates its window when shown. DoEvents lets the show finish before the
                       ' check, and a new control's Text is expected to be empty.
                       Dim mdw As New MetaDraw
                       f.Controls.Add(mdw)
                       f.Show()
                       Application.DoEvents()
                       Assert.True(mdw.IsHandleCreated)
                       Assert.Equal("", mdw.Text)
                       f.Close()
                   End Using
               End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The canvas is released first; the recursive delete then removes the blank label and
        ' every saved clip.
        MetaDraw2.Dispose()
        Directory.Delete(PathOf(""), True)
    End Sub
End Class
