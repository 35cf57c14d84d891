' Rebuilds a label pattern on the MetaDraw1 canvas from database field definitions, placing each
' object over the selected label metafile. Each drawn object is also recorded as a FieldDef in
' lstFields. strMode picks both the source table and the pattern ID that is queried. In Report and
' Post-Check modes only the metafile is shown. Changing cboTBpattern runs Load_Pattern first, then
' BarCodeChange, then stores the selection, clears the save prompt and rescales the label area, so
' later steps see the freshly built objects.
Imports System.IO
Imports System.Math
Imports WELRONEX.MetaDraw
Imports System.Data.OleDb

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectedPattern must be a key of dicPatternList for the print, pre-check and create modes.
    ''' Every row read adds objects to MetaDraw1 in query order and appends a matching FieldDef to
    ''' lstFields.
    ''' </summary>
    Private Sub Load_Pattern(ByVal SelectedPattern As String, ByVal intNoPrint As Integer)
        Dim dsPatternFields As DataSet
        Dim blnBarSuccess As Boolean
        Dim sngWidth As Short
        Dim sngHeight As Short
        Dim DatAdapter As OleDbDataAdapter
        Dim intAlign As Short
        Dim intNewTop As Short
        Dim intNewLeft As Short
        Dim intTextLeft As Short
        Dim strTableName As String = "tblFieldDef"
        Dim intPattern As Short
        Dim dr As DataRow
        Dim FieldDef As FieldDef 'Holds the object field def

        ' Any statement that fails is skipped and the next one runs. A missing dictionary key, a
        ' bad column value or a missing bitmap therefore does not stop the load, but an object may
        ' be left with default settings.
        On Error Resume Next

        'Clear the field list
        lstFields.Clear()

        ' Print and Pre-Check query the field rows by intPrintPattern, while Create queries by the
        ' selected pattern's own ID. All three still set intSelectedPatternID from the dictionary.
        ' Any other mode keeps tblFieldDef and intPattern 0.
        Select Case strMode
            Case "Report", "Post-Check"
                ' The picture is cleared before the metafile reloads, and the sub returns at once.
                ' In these modes no field objects are drawn and lstFields stays empty.
                MetaDraw1.Picture = Nothing
                MetaDraw1.LoadPicture(strSelectedLabel, PictureSource.Picture, PictureType.Metafile)
                Exit Sub
            Case "Print"
                strTableName = "tblFieldDefPrint"
                intSelectedPatternID = dicPatternList(SelectedPattern)
                intPattern = intPrintPattern
            Case "Pre-Check"
                strTableName = "tblFieldDefApprove"
                intSelectedPatternID = dicPatternList(SelectedPattern)
                intPattern = intPrintPattern
            Case "Create"
                strTableName = "tblFieldDef"
                intSelectedPatternID = dicPatternList(SelectedPattern)
                intPattern = intSelectedPatternID
        End Select

        ' [Order] is bracketed because Order is a reserved word in SQL. Sorting by it fixes the
        ' order in which objects are added, and therefore their object numbers and stacking.
        DatAdapter = New OleDbDataAdapter("SELECT * FROM " & strTableName & " WHERE PatternID = " & CStr(intPattern) & " ORDER BY [Order];", conn)
        dsPatternFields = New DataSet

        ' Set before any text object is added, so each text's Top value marks the top edge of the
        ' text rather than its middle.
        MetaDraw1.TextVAlign = TextVAlign.Top
        ' The label metafile is loaded as the background before the field objects are placed on
        ' it.
        MetaDraw1.LoadPicture(strSelectedLabel, PictureSource.Picture, PictureType.Metafile)

        ' Rows are always filled into a table named tblFieldDef, whichever source table was
        ' queried, so the loop below reads that name.
        DatAdapter.Fill(dsPatternFields, "tblFieldDef")

        For Each dr In dsPatternFields.Tables("tblFieldDef").Rows
            ' Rows whose Type matches none of these cases add nothing.
            Select Case dr.Item("Type")
                Case "DataField"
                    ' Computes the x anchor for the text. For Center with Left 100 and Right 300,
                    ' the anchor is 100 + (300 − 100) / 2 = 200. An Align value not listed here
                    ' leaves intAlign at the previous row's value.
                    Select Case dr.Item("Align")
                        Case "Left"
                            intAlign = dr.Item("Left")
                        Case "Center"
                            intAlign = dr.Item("Left") + (dr.Item("Right") - dr.Item("Left")) / 2
                        Case "Right"
                            intAlign = dr.Item("Right")
                    End Select

                    ' The property settings that follow act on this newly added object, so
                    ' AddObject must come before them.
                    MetaDraw1.AddObject(ObjectTypes.Text, New Point(intAlign, dr.Item("Top")))
                    Select Case dr.Item("Align")
                        Case "Left"
                            MetaDraw1.TextHAlign = TextHAlign.Left
                        Case "Center"
                            MetaDraw1.TextHAlign = TextHAlign.Center
                        Case "Right"
                            MetaDraw1.TextHAlign = TextHAlign.Right
                    End Select
                    ' Data names the form control that supplies the text. Labels 7, 8 and 14 are
                    ' date or time pickers formatted with strDateFormat or strTimeFormat, and
                    ' label 15 goes through TranslateNone. Data values with no case here leave the
                    ' object's text unset.
                    Select Case dr.Item("Data")
                        Case "btnLabel1"
                            MetaDraw1.Text = txtLine1.Text
                        Case "btnLabel2"
                            MetaDraw1.Text = txtLine2.Text
                        Case "btnLabel3"
                            MetaDraw1.Text = txtLine3.Text
                        Case "btnLabel4"
                            MetaDraw1.Text = txtLine4.Text
                        Case "btnLabel5"
                            MetaDraw1.Text = txtLine5.Text
                        Case "btnLabel6"
                            MetaDraw1.Text = txtLine6.Text
                        Case "btnLabel7"
                            MetaDraw1.Text = Format(dtpExpDate.Value, strDateFormat)
                        Case "btnLabel8"
                            MetaDraw1.Text = Format(dtpExpTime.Value, strTimeFormat)
                        Case "btnLabel9"
                            MetaDraw1.Text = txtLine9.Text
                        Case "btnLabel10"
                            MetaDraw1.Text = txtLine10.Text
                        Case "btnLabel11"
                            MetaDraw1.Text = txtLine11.Text
                        Case "btnLabel12"
                            MetaDraw1.Text = txtLine12.Text
                        Case "btnLabel13"
                            MetaDraw1.Text = txtLine13.Text
                        Case "btnLabel14"
                            MetaDraw1.Text = Format(dtpMfgExp.Value, strDateFormat)
                        Case "btnLabel15"
                            MetaDraw1.Text = TranslateNone(cboLine15.Text)
                        Case "btnLabel18"
                            MetaDraw1.Text = txtLine18.Text
                        Case "btnLabel19"
                            MetaDraw1.Text = txtLine19.Text
                    End Select
                    ' GetSystemColor turns the stored color name into the color used for the text.
                    MetaDraw1.TextColor = GetSystemColor(dr.Item("FontColor"))
                    ' Rotation is done in quarter turns by repeated RotateRight, so 270 means
                    ' three right turns. Any other value leaves the object unrotated.
                    Select Case dr.Item("Rotate")
                        Case 90
                            MetaDraw1.Action(Actions.RotateRight)
                        Case 180
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                        Case 270
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                    End Select

                    'Assign the Font attributes
                    MetaDraw1.FontSize = dr.Item("FontSize")
                    MetaDraw1.FontName = dr.Item("FontName")
                    MetaDraw1.FontBold = dr.Item("FontBold")
                    MetaDraw1.FontItalic = dr.Item("FontItalic")
                    MetaDraw1.FontUnderline = dr.Item("FontUnderline")
                    ' Bounds and object number are read back from MetaDraw1 after rotation and
                    ' font changes, so they describe the object as drawn. DataField entries keep
                    ' the row's own ID and PatternID.
                    FieldDef = New FieldDef(MetaDraw1.Current, CInt(dr.Item("ID")), CInt(dr.Item("PatternID")), CStr(dr.Item("Type")), CStr(dr.Item("Data")), CStr(dr.Item("FontName")), CShort(dr.Item("FontSize")), CStr(dr.Item("FontColor")), CStr(dr.Item("BackColor")), CBool(dr.Item("FontBold")), CBool(dr.Item("FontItalic")), CBool(dr.Item("FontUnderline")), CStr(dr.Item("Align")), MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.ObjBottom, MetaDraw1.ObjRight, CShort(dr.Item("Rotate")), MetaDraw1.ObjNumber, 0, 0)
                    lstFields.Add(FieldDef)

                Case "BarCode"
                    ' The barcode box comes from the row's rectangle. For example, Left 100 and
                    ' Right 400 give a width of 300.
                    sngWidth = dr.Item("Right") - dr.Item("Left")
                    sngHeight = dr.Item("Bottom") - dr.Item("Top")
                    ' MakeBarCode is always given a fixed 300, 300 offset. Its result chooses
                    ' which bitmap is shown.
                    intNewLeft = 300
                    intNewTop = 300
                    blnBarSuccess = MakeBarCode(sngWidth, sngHeight, intNewLeft, intNewTop, MetaDraw1.Current, "Data", dr.Item("Data"), dr.Item("Order"), dr.Item("FontName"))
                    If Not blnBarSuccess Then
                        ' The bitmap name joins the Data and FontSize values. For example, Data X
                        ' with FontSize 10 gives Resource\BarcodeBadX10.bmp under strEXEPath.
                        MetaDraw1.LoadPicture(strEXEPath & "Resource\BarcodeBad" & dr.Item("Data") & dr.Item("FontSize") & ".bmp", PictureSource.PictureImage)
                    Else
                        MetaDraw1.LoadPicture(strEXEPath & "Resource\BarcodeGood" & dr.Item("Data") & dr.Item("FontSize") & ".bmp", PictureSource.PictureImage)
                    End If
                    ' The loaded bitmap becomes a picture object placed in the row's rectangle.
                    MetaDraw1.AddObject(ObjectTypes.Picture, CInt(dr.Item("Left")), CInt(dr.Item("Top")), CInt(dr.Item("Right")), CInt(dr.Item("Bottom")))

                    ' Barcode entries get ID 0, the selected pattern ID and fixed style values,
                    ' and keep the row's font and color.
                    FieldDef = New FieldDef(MetaDraw1.Current, 0, intSelectedPatternID, "BarCode", CStr(dr.Item("Data")), CStr(dr.Item("FontName")), CShort(dr.Item("FontSize")), CStr(dr.Item("FontColor")), "None", False, False, False, "Left", MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.ObjBottom, MetaDraw1.ObjRight, CShort(dr.Item("Rotate")), MetaDraw1.ObjNumber, 0, 0)
                    lstFields.Add(FieldDef)
                Case "Image"
                    ' Here Data holds the image file path, which is loaded before the picture
                    ' object is added.
                    MetaDraw1.LoadPicture(dr.Item("Data"), PictureSource.PictureImage)
                    MetaDraw1.AddObject(ObjectTypes.Picture, CInt(dr.Item("Left")), CInt(dr.Item("Top")), CInt(dr.Item("Right")), CInt(dr.Item("Bottom")))
                    ' Rotation comes after AddObject because it acts on the current object.
                    Select Case dr.Item("Rotate")
                        Case 90
                            MetaDraw1.Action(Actions.RotateRight)
                        Case 180
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                        Case 270
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                    End Select

                    ' Image entries keep no font, use fixed Black and White colors and Align None.
                    FieldDef = New FieldDef(MetaDraw1.Current, 0, intSelectedPatternID, "Image", CStr(dr.Item("Data")), "None", 0, "Black", "White", False, False, False, "None", MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.ObjBottom, MetaDraw1.ObjRight, CShort(dr.Item("Rotate")), MetaDraw1.ObjNumber, 0, 0)
                    lstFields.Add(FieldDef)
                Case "Shape"
                    Select Case dr.Item("Data")
                        Case "Rectangle"
                            MetaDraw1.AddObject(ObjectTypes.Rectangle, CInt(dr.Item("Left")), CInt(dr.Item("Top")), CInt(dr.Item("Right")), CInt(dr.Item("Bottom")))
                        Case "Rounded Rectangle"
                            MetaDraw1.AddObject(ObjectTypes.RoundRect, CInt(dr.Item("Left")), CInt(dr.Item("Top")), CInt(dr.Item("Right")), CInt(dr.Item("Bottom")))
                            ' The shared points array passes the corner rounding sizes to the
                            ' rounded rectangle just added.
                            points(0).X = CInt(dr.Item("RoundX"))
                            points(0).Y = CInt(dr.Item("RoundY"))
                            MetaDraw1.ObjSetParams(0, 1, points)
                        Case "Ellipse"
                            MetaDraw1.AddObject(ObjectTypes.Ellipse, CInt(dr.Item("Left")), CInt(dr.Item("Top")), CInt(dr.Item("Right")), CInt(dr.Item("Bottom")))
                        Case "Line"
                            MetaDraw1.AddObject(ObjectTypes.Line, CInt(dr.Item("Left")), CInt(dr.Item("Top")), CInt(dr.Item("Right")), CInt(dr.Item("Bottom")))
                        Case "Triangle"
                            MetaDraw1.AddObject(ObjectTypes.Triangle, CInt(dr.Item("Left")), CInt(dr.Item("Top")), CInt(dr.Item("Right")), CInt(dr.Item("Bottom")))
                        Case "Star"
                            MetaDraw1.AddObject(ObjectTypes.Star, CInt(dr.Item("Left")), CInt(dr.Item("Top")), CInt(dr.Item("Right")), CInt(dr.Item("Bottom")))
                    End Select
                    ' FontColor becomes the outline and BackColor the fill. If Data names no known
                    ' shape, no object is added, so these settings and the FieldDef go to whatever
                    ' object was current before.
                    MetaDraw1.LineWidth = 1
                    MetaDraw1.LineColor = GetSystemColor(dr.Item("FontColor"))
                    MetaDraw1.FillColor = GetSystemColor(dr.Item("BackColor"))
                    Select Case dr.Item("Rotate")
                        Case 90
                            MetaDraw1.Action(Actions.RotateRight)
                        Case 180
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                        Case 270
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                    End Select

                    FieldDef = New FieldDef(MetaDraw1.Current, 0, intSelectedPatternID, "Shape", CStr(dr.Item("Data")), "None", 0, CStr(dr.Item("FontColor")), CStr(dr.Item("BackColor")), False, False, False, "None", MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.ObjBottom, MetaDraw1.ObjRight, CShort(dr.Item("Rotate")), MetaDraw1.ObjNumber, 0, 0)
                    lstFields.Add(FieldDef)
                ' Text and Function rows show the row's Data string itself rather than a form
                ' control's value.
                Case "Text", "Function"
                    Select Case dr.Item("Align")
                        Case "Left"
                            ' The x anchor follows the same Left, Center and Right rule as
                            ' DataField rows.
                            intTextLeft = CShort(dr.Item("Left"))
                        Case "Center"
                            intTextLeft = dr.Item("Left") + (dr.Item("Right") - dr.Item("Left")) / 2
                        Case "Right"
                            intTextLeft = CShort(dr.Item("Right"))
                    End Select
                    MetaDraw1.AddObject(ObjectTypes.Text, New Point(intTextLeft, dr.Item("Top")))
                    Select Case dr.Item("Align")
                        Case "Left"
                            MetaDraw1.TextHAlign = TextHAlign.Left
                        Case "Center"
                            MetaDraw1.TextHAlign = TextHAlign.Center
                        Case "Right"
                            MetaDraw1.TextHAlign = TextHAlign.Right
                    End Select
                    MetaDraw1.Text = dr.Item("Data")
                    MetaDraw1.FontSize = dr.Item("FontSize")
                    MetaDraw1.FontName = dr.Item("FontName")
                    MetaDraw1.FontBold = dr.Item("FontBold")
                    MetaDraw1.FontUnderline = dr.Item("FontUnderline")
                    MetaDraw1.FontItalic = dr.Item("FontItalic")
                    MetaDraw1.TextColor = GetSystemColor(dr.Item("FontColor"))
                    Select Case dr.Item("Rotate")
                        Case 90
                            MetaDraw1.Action(Actions.RotateRight)
                        Case 180
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                        Case 270
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                            MetaDraw1.Action(Actions.RotateRight)
                    End Select

                    ' Font values are read back from MetaDraw1, so the entry holds what the
                    ' control actually applied. The row's Type is kept.
                    FieldDef = New FieldDef(MetaDraw1.Current, 0, intSelectedPatternID, dr.Item("Type"), MetaDraw1.Text, MetaDraw1.FontName, CShort(MetaDraw1.FontSize), CStr(dr.Item("FontColor")), "None", MetaDraw1.FontBold, MetaDraw1.FontItalic, MetaDraw1.FontUnderline, CStr(dr.Item("Align")), MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.ObjBottom, MetaDraw1.ObjRight, CShort(dr.Item("Rotate")), MetaDraw1.ObjNumber, 0, 0)
                    lstFields.Add(FieldDef)
                Case "Control-C"
                    ' Control-C rows are handed to Controlled_New with position, font size and
                    ' color, and no FieldDef is added here.
                    Controlled_New(dr.Item("Top"), dr.Item("Left"), dr.Item("FontSize"), dr.Item("FontColor"))
            End Select
        Next

        ' After the loop, object 1 is made current and deselected, so no object shows as selected
        ' after loading.
        MetaDraw1.Current = 1
        MetaDraw1.ObjSelected = False

    End Sub

    ''' <summary>
    ''' Reloads the canvas whenever a different pattern is picked in the combo box.
    ''' </summary>
    Private Sub cboTBpattern_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTBpattern.SelectedIndexChanged
        If CheckRights("Rights", "Label Pattern") < 2 Then
            If strMode = "Create" Then
            End If
        End If

        ' Passes 0 for intNoPrint.
        Load_Pattern(cboTBpattern.Text, 0)
        ' Runs after the load so it sees the barcode objects just rebuilt.
        BarCodeChange()

        ' The new pattern has just been loaded and holds no unsaved edits, so the save prompt flag
        ' is cleared.
        strSelectedPattern = cboTBpattern.Text
        blnPromptSavePattern = False

        'Adjust the size of the image area to preserve the picture ratio
        LabelArea_Zoom()

    End Sub

End Class
