' Renders the current label onto a drawing control and saves it as a JPEG file. It loads the
' background picture and records its size in inches. It then walks the field list in ascending
' Order from 0 to 500, adding a text, image, shape or batch-code object for each field whose Top
' is under 127; data fields take their text from the form's inputs. Next it queries the selected
' label definition and adds a caption chosen by the license value. Finally it exports the drawing
' at 192 pixels per inch and restores pixel units.
Imports System.Data.OleDb

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads form controls, lstFields and module-level
    ''' paths and formats, and its only output is the picture it saves at the end.
    ''' </summary>
    Private Sub SaveLabelImageMeta()
        ' Every failing statement is skipped and execution continues with the next one. For
        ' example, a missing background file or a failed query does not stop the export, and later
        ' steps run on whatever state the control already holds.
        On Error Resume Next

        Dim I As Short
        Dim rsLabelDef As OleDbDataAdapter
        Dim dsLabelDef As DataSet
        Dim counter As Short

        ' Top vertical alignment and a zero PicWidth are set before the background picture loads,
        ' so later text objects are placed under these settings.
        MetaDraw2.TextVAlign = WELRONEX.MetaDraw.TextVAlign.Top
        MetaDraw2.PicWidth = 0
        MetaDraw2.LoadPicture(strPathLocal & "resource\" & "MLDT-Label1.jpg", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.JPEG)

        ' The picture size is read while units are inches, and units are switched back to pixels
        ' because every field coordinate below is in pixels. The inch values are reused at the end
        ' to size the export.
        MetaDraw2.ScaleUnits = WELRONEX.MetaDraw.ScaleUnits.Inches
        intImageHeight = MetaDraw2.OrigHeight
        intImageWidth = MetaDraw2.OrigWidth
        MetaDraw2.ScaleUnits = WELRONEX.MetaDraw.ScaleUnits.Pixels

        ' Fields are drawn in ascending Order by scanning the whole list once per value from 0 to
        ' 500. A field whose Order falls outside that range is never drawn, and fields sharing an
        ' Order are added in list sequence.
        For counter = 0 To 500
            For I = 0 To lstFields.Count - 1

                If lstFields(I).Order = counter Then
                    ' Only fields with Top below 127 are drawn; every field at 127 or lower on the
                    ' label is skipped.
                    If lstFields(I).Top < 127 Then
                        'Align="None|Left|Center|Right" Default="Center">
                        Select Case lstFields(I).Type
                            ' Data fields take their text from the form's inputs. They are
                            ' anchored at the left edge, the right edge or the midpoint of their
                            ' box, according to Align.
                            Case "DataField"
                                Dim Leftx As Short
                                Select Case lstFields(I).Align
                                    Case "Left"
                                        Leftx = lstFields(I).Left
                                    Case "Center"
                                        ' The midpoint comes from a Double division that is stored
                                        ' in a Short, which rounds half to even. With Left 100 and
                                        ' Right 300 it is 100 + 100 = 200; with Left 101 and Right
                                        ' 200 it is 101 + 49.5 = 150.5, stored as 150.
                                        Leftx = lstFields(I).Left + (lstFields(I).Right - lstFields(I).Left) / 2
                                    Case "Right"
                                        Leftx = lstFields(I).Right
                                End Select
                                ' The text anchor is shifted up and left by 25 pixels. With the
                                ' centre example the text lands at x 175. Shapes and the Control
                                ' fields below are not shifted this way.
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New System.Drawing.Point(CInt(Leftx - 25), CInt(lstFields(I).Top - 25)))
                                Select Case lstFields(I).Align
                                    Case "Left"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Left
                                    Case "Center"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Center
                                    Case "Right"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Right
                                End Select
                                ' Data names the form input that supplies the text. The dates and
                                ' the time use the shared format strings, and the batch combo
                                ' passes through TranslateNone. Any Data value not listed sets no
                                ' text here.
                                Select Case lstFields(I).Data
                                    Case "btnLabel1"
                                        MetaDraw2.Text = txtLine1.Text
                                    Case "btnLabel2"
                                        MetaDraw2.Text = txtLine2.Text
                                    Case "btnLabel3"
                                        MetaDraw2.Text = txtLine3.Text
                                    Case "btnLabel4"
                                        MetaDraw2.Text = txtLine4.Text
                                    Case "btnLabel5"
                                        MetaDraw2.Text = txtLine5.Text
                                    Case "btnLabel6"
                                        MetaDraw2.Text = txtLine6.Text
                                    Case "btnLabel7" 'Expire Date
                                        MetaDraw2.Text = Format(dtpExpDate.Value, strDateFormat)
                                    Case "btnLabel8" 'Expire Time
                                        MetaDraw2.Text = Format(dtpExpTime.Value, strTimeFormat)
                                    Case "btnLabel9"
                                        MetaDraw2.Text = txtLine9.Text
                                    Case "btnLabel10"
                                        MetaDraw2.Text = txtLine10.Text
                                    Case "btnLabel11"
                                        MetaDraw2.Text = txtLine11.Text
                                    Case "btnLabel12"
                                        MetaDraw2.Text = txtLine12.Text
                                    Case "btnLabel13"
                                        MetaDraw2.Text = txtLine13.Text
                                    Case "btnLabel14" 'mfg exp
                                        MetaDraw2.Text = Format(dtpMfgExp.Value, strDateFormat)
                                    Case "btnLabel15" 'batch number
                                        MetaDraw2.Text = TranslateNone(cboLine15.Text)
                                    Case "btnLabel18"
                                        MetaDraw2.Text = txtLine18.Text
                                    Case "btnLabel19"
                                        MetaDraw2.Text = txtLine19.Text
                                End Select
                                ' Ten spaces pad the text on the side or sides away from its
                                ' anchor, so the anchored edge stays where it was placed. "None"
                                ' pads the right side, like "Left".
                                Select Case lstFields(I).Align
                                    Case "Left", "None"
                                        MetaDraw2.Text = MetaDraw2.Text + "          "
                                    Case "Center"
                                        MetaDraw2.Text = "          " + MetaDraw2.Text + "          "
                                    Case "Right"
                                        MetaDraw2.Text = "          " + MetaDraw2.Text
                                End Select
                                MetaDraw2.TextColor = GetSystemColor(lstFields(I).FontColor)
                                ' A clockwise angle is turned into repeated left rotations: 90
                                ' gives one, 180 two and 270 three. Any other value leaves the
                                ' object unrotated.
                                Select Case lstFields(I).Rotate
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                End Select
                                ' Font settings come from the field definition and are applied
                                ' after the object has been added and its text set.
                                MetaDraw2.FontSize = lstFields(I).FontSize
                                MetaDraw2.FontName = lstFields(I).FontName
                                MetaDraw2.FontBold = lstFields(I).FontBold
                                MetaDraw2.FontItalic = lstFields(I).FontItalic
                                MetaDraw2.FontUnderline = lstFields(I).FontUnderline
                            ' For images, Data holds the picture source. All four corners of the
                            ' box are shifted by 25 pixels, in the same way as the text anchors.
                            Case "Image"
                                MetaDraw2.LoadPicture(lstFields(I).Data, WELRONEX.MetaDraw.PictureSource.PictureImage)
                                ' The image box uses the field's Left, Top, Right and Bottom,
                                ' giving a box that keeps the field's width and height.
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Image, lstFields(I).Left - 25, lstFields(I).Top - 25, lstFields(I).Right - 25, lstFields(I).Bottom - 25)
                                Select Case lstFields(I).Rotate
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                End Select
                            ' Shapes use the field coordinates unshifted. An unrecognised shape
                            ' name adds no object, but the line and fill settings below still run.
                            Case "Shape"
                                Select Case lstFields(I).Data
                                    Case "Rectangle"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Rectangle, CInt(lstFields(I).Left), CInt(lstFields(I).Top), CInt(lstFields(I).Right), CInt(lstFields(I).Bottom))
                                    Case "Rounded Rectangle"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.RoundRect, CInt(lstFields(I).Left), CInt(lstFields(I).Top), CInt(lstFields(I).Right), CInt(lstFields(I).Bottom))
                                        ' The rounded rectangle's corner radii are passed through
                                        ' the first entry of the shared points array. Only that
                                        ' one point is handed to ObjSetParams.
                                        points(0).X = CInt(lstFields(I).RoundX)
                                        points(0).Y = CInt(lstFields(I).RoundY)
                                        MetaDraw2.ObjSetParams(0, 1, points, 0)
                                    Case "Ellipse"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Ellipse, CInt(lstFields(I).Left), CInt(lstFields(I).Top), CInt(lstFields(I).Right), CInt(lstFields(I).Bottom))
                                    Case "Line"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Line, CInt(lstFields(I).Left), CInt(lstFields(I).Top), CInt(lstFields(I).Right), CInt(lstFields(I).Bottom))
                                    Case "Triangle"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Triangle, CInt(lstFields(I).Left), CInt(lstFields(I).Top), CInt(lstFields(I).Right), CInt(lstFields(I).Bottom))
                                    Case "Star"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Star, CInt(lstFields(I).Left), CInt(lstFields(I).Top), CInt(lstFields(I).Right), CInt(lstFields(I).Bottom))
                                End Select
                                ' Shapes use a fixed one-pixel outline. The outline takes the
                                ' field's FontColor and the fill takes its BackColor.
                                MetaDraw2.LineWidth = 1
                                MetaDraw2.LineColor = GetSystemColor(lstFields(I).FontColor)
                                MetaDraw2.FillColor = GetSystemColor(lstFields(I).BackColor)
                                Select Case lstFields(I).Rotate
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                End Select
                            ' Plain text fields draw Data itself as the text. They follow the same
                            ' anchoring and 25-pixel shift as data fields, but pad with eight
                            ' spaces instead of ten.
                            Case "Text"
                                Dim Leftx As Short
                                Select Case lstFields(I).Align
                                    Case "Left"
                                        Leftx = lstFields(I).Left
                                    Case "Center"
                                        Leftx = lstFields(I).Left + (lstFields(I).Right - lstFields(I).Left) / 2
                                    Case "Right"
                                        Leftx = lstFields(I).Right
                                End Select
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New System.Drawing.Point(CInt(Leftx - 25), CInt(lstFields(I).Top - 25)))
                                Select Case lstFields(I).Align
                                    Case "Left"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Left
                                    Case "Center"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Center
                                    Case "Right"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Right
                                End Select
                                MetaDraw2.Text = lstFields(I).Data
                                MetaDraw2.FontSize = lstFields(I).FontSize
                                MetaDraw2.FontName = lstFields(I).FontName
                                MetaDraw2.FontBold = lstFields(I).FontBold
                                MetaDraw2.FontUnderline = lstFields(I).FontUnderline
                                MetaDraw2.FontItalic = lstFields(I).FontItalic
                                MetaDraw2.TextColor = GetSystemColor(lstFields(I).FontColor)
                                Select Case lstFields(I).Align
                                    Case "Left", "None"
                                        MetaDraw2.Text = MetaDraw2.Text + "        "
                                    Case "Center"
                                        MetaDraw2.Text = "        " + MetaDraw2.Text + "        "
                                    Case "Right"
                                        MetaDraw2.Text = "        " + MetaDraw2.Text
                                End Select
                                Select Case lstFields(I).Rotate
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateLeft)
                                End Select
                            ' Draws a single "C" at the unshifted field position. It draws nothing
                            ' when the batch combo holds the translated "(None)" value, so the
                            ' mark appears only when a batch is chosen.
                            Case "Control-C"
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New System.Drawing.Point(CInt(lstFields(I).Left), CInt(lstFields(I).Top)))
                                If cboLine15.Text = TranslateNone("(None)") Then
                                    MetaDraw2.Text = ""
                                Else
                                    MetaDraw2.Text = "C"
                                End If
                                MetaDraw2.FontSize = lstFields(I).FontSize
                                MetaDraw2.FontName = "Arial"
                                MetaDraw2.TextColor = GetSystemColor(lstFields(I).FontColor)
                            ' Draws the batch text followed by one space at a third of the field's
                            ' font size: 24 becomes 8. The object is then moved to the front of
                            ' the drawing.
                            Case "Control-Code"
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New System.Drawing.Point(CInt(lstFields(I).Left), CInt(lstFields(I).Top)))
                                If cboLine15.Text = TranslateNone("(None)") Then
                                    MetaDraw2.Text = ""
                                Else
                                    MetaDraw2.Text = TranslateNone(cboLine15.Text) & " "
                                End If
                                MetaDraw2.FontSize = (lstFields(I).FontSize) / 3
                                MetaDraw2.FontName = "Times New Roman"
                                MetaDraw2.TextColor = GetSystemColor(lstFields(I).FontColor)
                                MetaDraw2.Action(WELRONEX.MetaDraw.Actions.MoveFront)
                        End Select
                    End If
                End If
            Next I
        Next counter

        ' OleDb binds parameters by position, not by name, so the "?" placeholder takes the first
        ' value added. That value is the label name selected in cboTBLabel.
        rsLabelDef = New OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE Name = ?;", conn)
        rsLabelDef.SelectCommand.Parameters.AddWithValue("?", cboTBLabel.Text)

        dsLabelDef = New DataSet
        ' Fills the "tblLabelDef" table of a new DataSet with the matching definition rows. No
        ' rows are returned when the name does not match.
        rsLabelDef.Fill(dsLabelDef, "tblLabelDef")

        ' The caption depends on strLicense. Two values add no caption, one value adds a
        ' white-on-black notice at 26,26, and any other value adds a red "DEMO" at 31,31.
        If strLicense = "101462.MLT" Or strLicense = "092992.MLT" Then
        ElseIf strLicense = "062964.MLT" Then
            MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New System.Drawing.Point(26, 26))
            MetaDraw2.Text = " Not For Human/Animal Use "
            MetaDraw2.FontSize = "6"
            MetaDraw2.FontName = "Arial"
            MetaDraw2.BackStyle = 1
            MetaDraw2.BackColor = Color.Black
            MetaDraw2.TextColor = Color.White
        Else
            MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New System.Drawing.Point(31, 31))
            MetaDraw2.Text = "DEMO"
            MetaDraw2.FontSize = "12"
            MetaDraw2.FontName = "Arial"
            MetaDraw2.TextColor = Color.Red
        End If

        ' Export size is 192 pixels per inch of the background picture. A 2 by 1.5 inch picture
        ' exports at 384 by 288 pixels.
        With MetaDraw2
            .ScaleUnits = WELRONEX.MetaDraw.ScaleUnits.Inches
            .ExportWidth = 192 * intImageWidth
            .ExportHeight = 192 * intImageHeight
            ' The Pixels and ExportRect flags are OR-ed into the existing options, so flags that
            ' were already set are kept.
            .ExportOptions = .ExportOptions Or WELRONEX.MetaDraw.ExportFlags.Pixels Or WELRONEX.MetaDraw.ExportFlags.ExportRect
            ' Saves the drawing as a JPEG to a fixed file under the local resource folder,
            ' replacing the result of any earlier call.
            .SavePicture(strPathLocal & "Resource\300MetaTest.jpg", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.JPEG)
            ' Units return to pixels so later pixel-based work on the control is unaffected by the
            ' inch-based export.
            .ScaleUnits = WELRONEX.MetaDraw.ScaleUnits.Pixels

        End With

    End Sub

End Class
