' Draws the label design held in lstFields onto the MetaDraw2 control, then exports regions of
' that drawing as bitmap files for the label named in cboTBLabel. Fields are drawn in ascending
' Order value as text, image or shape objects. Their text comes from the form's input controls,
' from fixed field data or from computed functions such as the sequence value made by Make_SEQ.
' The region bounds come from the matching tblLabelDef row read through conn, and each region is
' clipped and written twice into the Temp folder under strPathLocal. For two specific label names
' the region files are then reloaded, turned by the row's turn codes and written back, and the
' fxLID and fxDOD flags end up showing whether the design holds those functions.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Members"

    ''' <summary>
    ''' Draws every field of the current label design onto MetaDraw2, then saves each region of the
    ''' design named in tblLabelDef as a bitmap under strPathLocal &amp; "Temp\". A failing
    ''' statement, such as a bad file path, a null column or a Short overflow, raises its error to
    ''' the caller.
    ''' </summary>
    Private Sub SaveLabelImage()
        ' Takes all of the items from the label editing window and saves the image for 
        '   refernce
        On Error GoTo 0


        ' daLD and dsLD hold the query and result for the tblLabelDef row that supplies the clip
        ' bounds used after all fields are drawn.
        Dim daLD As OleDb.OleDbDataAdapter
        Dim dsLD As DataSet
        Dim strPID As String = ""
        ' fldCtr and Ctrlctr are Short, so the field loop can reach at most index 32767; a larger
        ' lstFields.Count overflows in the inner loop bound.
        Dim fldCtr As Short
        Dim Ctrlctr As Short
        ' xVal serves DataField fields, xVal2 Text fields and xVal1 Function fields; each is
        ' computed from the field's Align, Left and Right before that field's text object is
        ' placed.
        Dim xVal As Short
        Dim xVal1 As Short
        Dim xVal2 As Short
        ' FunctionText collects the value of one Function field before it is copied into its text
        ' object.
        Dim FunctionText As String
        Dim r1, r2 As DataRow
        ' Both flags start False on every call and are set only while a fxLID or fxDOD Function
        ' field is drawn, so after the call they show whether the current design contains such a
        ' field.
        blnfxLIDon = False
        blnfxDODon = False
        ' One sequence value is made per call, so every fxPID field on the label shows the same
        ' value.
        strPID = Make_SEQ()

        MetaDraw2.TextVAlign = WELRONEX.MetaDraw.TextVAlign.Baseline
        ' The blank bitmap from the resource folder under strEXEPath becomes the picture that
        ' every design object below is drawn over, and the regions are later clipped from it.
        MetaDraw2.LoadPicture(strEXEPath & "resource\labelblank.bmp")
        ' Auto-scale mode and zoom are fixed before any object is added and are not changed again
        ' before the clipping, so drawing and clipping run under the same settings.
        MetaDraw2.AutoScale = WELRONEX.MetaDraw.AutoScaleMode.User
        MetaDraw2.ZoomFactor = 1

        ' Used as a forward pass control to get all of the objects in proper Order, NOTE:
        '  This will help in the reading of the field labels after word.  The order
        '  should be adjusted in the clear screen sub.
        For Ctrlctr = 0 To 500
            ' For each Order value from 0 to 500 the whole list is scanned, so fields are added in
            ' ascending Order and fields sharing an Order keep their list order. Example: fields
            ' with Order 3, 0 and 3 at positions 0, 1 and 2 are added as position 1, then 0, then
            ' 2. A field whose Order lies outside 0 to 500 is never drawn.
            For fldCtr = 0 To lstFields.Count - 1
                ' A match on Order selects the field; its Type string then decides which kind of
                ' object is drawn, and a Type with no case below adds nothing.
                If lstFields(fldCtr).Order = Ctrlctr Then
                    ' Control is the correct one
                    Select Case lstFields(fldCtr).Type
                        ' A DataField draws text taken from one of the form's input controls,
                        ' chosen by the field's Data name.
                        Case "DataField"
                                ' Need to figure out the value of the left based on the 
                                '	Alignment and the actual image being entered
                                Select Case lstFields(fldCtr).Align
                                    ' The anchor depends on Align: Left uses the field's left
                                    ' edge, Right its right edge and Center the midpoint between
                                    ' them.
                                    Case "Left"
                                        xVal = lstFields(fldCtr).Left
                                    Case "Center"
                                        ' The anchor is the midpoint of the field. Example: Left
                                        ' 100, Right 300 gives 100 + 200 / 2 = 200. The result is
                                        ' a Double rounded into a Short, so Left 100, Right 301
                                        ' gives 200.5, which rounds to 200. A value above 32767
                                        ' overflows and raises an error.
                                        xVal = lstFields(fldCtr).Left + (lstFields(fldCtr).Right - lstFields(fldCtr).Left) / 2
                                    Case "Right"
                                        ' For right-aligned text the anchor is the right edge
                                        ' itself, e.g. Left 100 and Right 300 gives 300.
                                        xVal = lstFields(fldCtr).Right
                                End Select
                                ' Need to setup the location and alignment for the text to be entered 
                                '   into the label editor.
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, _
                                    New Point(xVal, lstFields(fldCtr).Top))
                                ' The horizontal alignment is set to match the anchor chosen
                                ' above, so the point passed to AddObject and the text alignment
                                ' agree.
                                Select Case lstFields(fldCtr).Align
                                    Case "Left"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Left
                                    Case "Center"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Center
                                    Case "Right"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Right
                                End Select
                                ' Most names map straight to a text box; the date and time names
                                ' are formatted with strDateFormat or strTimeFormat before
                                ' printing.
                                Select Case lstFields(fldCtr).Data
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
                                    Case "btnLabel7"
                                        ' An unchecked expiry date picker prints nothing, whereas
                                        ' the time for btnLabel8 and the date for btnLabel14 are
                                        ' always formatted from their pickers.
                                        If dtpExpDate.Checked = False Then
                                            MetaDraw2.Text = ""
                                        Else
                                            MetaDraw2.Text = Format(dtpExpDate.Value, strDateFormat)
                                        End If
                                    Case "btnLabel8"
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
                                    Case "btnLabel14"
                                        MetaDraw2.Text = Format(dtpMfgExp.Value, strDateFormat)
                                    Case "btnLabel15"
                                        ' btnLabel15 passes the combo text through TranslateNone,
                                        ' the same translation the Control-Code field uses below.
                                        MetaDraw2.Text = TranslateNone(cboLine15.Text)
                                    Case "btnLabel18"
                                        MetaDraw2.Text = txtLine18.Text
                                    Case "btnLabel19"
                                        MetaDraw2.Text = txtLine19.Text
                                End Select

                                ' Padding goes on the side away from the anchor: Left and None
                                ' append 10 spaces, Right prepends 10, and Center adds 10 on both
                                ' sides. Example: centered "ABC" becomes 23 characters with ABC in
                                ' the middle, so the text stays centered on the anchor while its
                                ' box grows.
                                Select Case lstFields(fldCtr).Align
                                    Case "Left", "None"
                                        MetaDraw2.Text = MetaDraw2.Text & Space(10)
                                    Case "Center"
                                        MetaDraw2.Text = Space(10) & MetaDraw2.Text & Space(10)
                                    Case "Right"
                                        MetaDraw2.Text = Space(10) & MetaDraw2.Text
                                End Select

                                ' The field's FontColor value is mapped through GetSystemColor to
                                ' the text color.
                                MetaDraw2.TextColor = GetSystemColor(lstFields(fldCtr).FontColor)
                                ' Rotate the text if the text is to be rotated
                                Select Case lstFields(fldCtr).Rotate
                                    ' Rotation is done in 90-degree RotateRight steps: 90 gives
                                    ' one step, 180 two and 270 three; any other Rotate value,
                                    ' such as 0, leaves the object unturned.
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                End Select

                                ' Font Information
                                MetaDraw2.FontSize = lstFields(fldCtr).FontSize
                                MetaDraw2.FontName = lstFields(fldCtr).FontName
                                MetaDraw2.FontBold = lstFields(fldCtr).FontBold
                                MetaDraw2.FontItalic = lstFields(fldCtr).FontItalic
                                MetaDraw2.FontUnderline = lstFields(fldCtr).FontUnderline

                        ' For an Image field Data holds the picture path; the picture is loaded
                        ' first, then an image object is added over the field's Left, Top, Right
                        ' and Bottom, and the same step rotation follows.
                        Case "Image"
                                ' This needs to be enterd as an image into the label db
                                '  NOTE: Do not load the image into the system for saving 
                                '   later.  Keep only refernce it.
                                MetaDraw2.LoadPicture(lstFields(fldCtr).Data, WELRONEX.MetaDraw.PictureSource.PictureImage)
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Image, _
                                    lstFields(fldCtr).Left, lstFields(fldCtr).Top, lstFields(fldCtr).Right, _
                                    lstFields(fldCtr).Bottom)
                                Select Case lstFields(fldCtr).Rotate
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                End Select

                        ' A Shape field's Data names the shape, and each shape is added with the
                        ' field's four bounding values.
                        Case "Shape"
                                Select Case lstFields(fldCtr).Data
                                    Case "Rectangle"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Rectangle, _
                                            lstFields(fldCtr).Left, lstFields(fldCtr).Top, _
                                            lstFields(fldCtr).Right, lstFields(fldCtr).Bottom)
                                    Case "Rounded Rectangle"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.RoundRect, _
                                            lstFields(fldCtr).Left, lstFields(fldCtr).Top, _
                                            lstFields(fldCtr).Right, lstFields(fldCtr).Bottom)
                                        ' A rounded rectangle also takes its corner rounding from
                                        ' RoundX and RoundY, passed to ObjSetParams as a single
                                        ' point in the points array with the Logical flag.
                                        points(0).X = lstFields(fldCtr).RoundX
                                        points(0).Y = lstFields(fldCtr).RoundY
                                        MetaDraw2.ObjSetParams(0, 1, points, WELRONEX.MetaDraw.SetParamsFlags.Logical)
                                    Case "Ellipse"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Ellipse, _
                                            lstFields(fldCtr).Left, lstFields(fldCtr).Top, _
                                            lstFields(fldCtr).Right, lstFields(fldCtr).Bottom)
                                    Case "Line"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Line, _
                                            lstFields(fldCtr).Left, lstFields(fldCtr).Top, _
                                            lstFields(fldCtr).Right, lstFields(fldCtr).Bottom)
                                    Case "Triangle"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Triangle, _
                                            lstFields(fldCtr).Left, lstFields(fldCtr).Top, _
                                            lstFields(fldCtr).Right, lstFields(fldCtr).Bottom)
                                    Case "Star"
                                        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Star, _
                                            lstFields(fldCtr).Left, lstFields(fldCtr).Top, _
                                            lstFields(fldCtr).Right, lstFields(fldCtr).Bottom)
                                End Select
                                ' Shapes use a fixed line width of 1; the outline takes the
                                ' field's FontColor and the fill its BackColor, both mapped
                                ' through GetSystemColor.
                                MetaDraw2.LineWidth = 1
                                MetaDraw2.LineColor = GetSystemColor(lstFields(fldCtr).FontColor)
                                MetaDraw2.FillColor = GetSystemColor(lstFields(fldCtr).BackColor)

                                ' Rotate the Shape if it is to be rotated
                                Select Case lstFields(fldCtr).Rotate
                                    ' Shapes use the same 90-degree step mapping as text and
                                    ' images.
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                End Select

                        ' A Text field prints its Data value literally and is anchored and aligned
                        ' the same way as a DataField.
                        Case "Text"

                                Select Case lstFields(fldCtr).Align
                                    Case "Left"
                                        xVal2 = lstFields(fldCtr).Left
                                    Case "Center"
                                        ' This is the same midpoint formula as for DataField text,
                                        ' e.g. Left 40 and Right 140 gives 90.
                                        xVal2 = lstFields(fldCtr).Left + (lstFields(fldCtr).Right - lstFields(fldCtr).Left) / 2
                                    Case "Right"
                                        xVal2 = lstFields(fldCtr).Right
                                End Select
                                ' Need to setup the location and alignment for the text to be entered 
                                '   into the label editor.
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, _
                                    New Point(xVal2, lstFields(fldCtr).Top))
                                Select Case lstFields(fldCtr).Align
                                    Case "Left"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Left
                                    Case "Center"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Center
                                    Case "Right"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Right
                                End Select
                                ' Transfer the data into the label editor
                                MetaDraw2.Text = lstFields(fldCtr).Data

                                ' Font Information
                                MetaDraw2.FontSize = lstFields(fldCtr).FontSize
                                MetaDraw2.FontName = lstFields(fldCtr).FontName
                                MetaDraw2.FontBold = lstFields(fldCtr).FontBold
                                MetaDraw2.FontUnderline = lstFields(fldCtr).FontUnderline
                                MetaDraw2.FontItalic = lstFields(fldCtr).FontItalic
                                ' Font and color are copied from the field after the text is set,
                                ' and the padding below is added last.
                                MetaDraw2.TextColor = GetSystemColor(lstFields(fldCtr).FontColor)

                                ' Text and Function fields are padded with 8 spaces instead of the
                                ' 10 used for DataField text, on the same sides for each Align
                                ' value.
                                Select Case lstFields(fldCtr).Align
                                    Case "Left", "None"
                                        MetaDraw2.Text = MetaDraw2.Text & Space(8)
                                    Case "Center"
                                        MetaDraw2.Text = Space(8) & MetaDraw2.Text & Space(8)
                                    Case "Right"
                                        MetaDraw2.Text = Space(8) & MetaDraw2.Text
                                End Select

                                ' Rotate the text if the text is to be rotated
                                Select Case lstFields(fldCtr).Rotate
                                    ' Text fields use the same step rotation as the other kinds.
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                End Select

                        ' A Function field prints a computed value chosen by its Data code,
                        ' anchored and aligned like the other text kinds.
                        Case "Function"
                                ' FunctionText is cleared first, so a Function code with no case
                                ' below prints only padding spaces.
                                FunctionText = ""
                                ' Control is the correct one
                                Select Case lstFields(fldCtr).Align
                                    Case "Left"
                                        xVal1 = lstFields(fldCtr).Left
                                    Case "Center"
                                        ' Function anchors use the same midpoint formula; with
                                        ' Left 0 and Right 51 the midpoint 25.5 rounds to 26 when
                                        ' stored in the Short.
                                        xVal1 = lstFields(fldCtr).Left + (lstFields(fldCtr).Right - lstFields(fldCtr).Left) / 2
                                    Case "Right"
                                        xVal1 = lstFields(fldCtr).Right
                                End Select
                                ' Need to setup the location and alignment for the text to be entered 
                                '   into the label editor.
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, _
                                    New Point(xVal1, lstFields(fldCtr).Top))
                                Select Case lstFields(fldCtr).Align
                                    Case "Left"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Left
                                    Case "Center"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Center
                                    Case "Right"
                                        MetaDraw2.TextHAlign = WELRONEX.MetaDraw.TextHAlign.Right
                                End Select
                                ' Transfer the data into the label editor
                                Select Case lstFields(fldCtr).Data
                                    Case "fxQTY"
                                        ' fxQTY shows the label count from the print form's
                                        ' numeric up-down, converted to text.
                                        FunctionText = frmPrint.nudLabel.Value
                                    Case "fxRND"
                                        ' fxRND prints strRNDnumber as it stands when this method
                                        ' runs; the value is not changed here.
                                        FunctionText = strRNDnumber
                                    Case "fxPID"
                                        ' fxPID shows the sequence value made at the start. When
                                        ' the print form's blnPrint is True, that value is passed
                                        ' to Save_SEQ once for each fxPID field drawn, so two such
                                        ' fields call Save_SEQ twice with the same value.
                                        FunctionText = strPID
                                        If frmPrint.blnPrint = True Then
                                            Save_SEQ(strPID)
                                        End If
                                    Case "fxLID"
                                        ' fxLID and fxDOD draw no visible text; they only raise
                                        ' their flags, which stay True for the rest of the call.
                                        blnfxLIDon = True
                                        FunctionText = ""
                                    Case "fxDOD"
                                        blnfxDODon = True
                                        FunctionText = ""
                                End Select

                                MetaDraw2.Text = FunctionText
                                ' Font Information
                                MetaDraw2.FontSize = lstFields(fldCtr).FontSize
                                MetaDraw2.FontName = lstFields(fldCtr).FontName
                                MetaDraw2.FontBold = lstFields(fldCtr).FontBold
                                MetaDraw2.FontUnderline = lstFields(fldCtr).FontUnderline
                                MetaDraw2.FontItalic = lstFields(fldCtr).FontItalic
                                MetaDraw2.TextColor = GetSystemColor(lstFields(fldCtr).FontColor)

                                ' Function text gets the same 8-space padding rules as Text
                                ' fields.
                                Select Case lstFields(fldCtr).Align
                                    Case "Left", "None"
                                        MetaDraw2.Text = MetaDraw2.Text & Space(8)
                                    Case "Center"
                                        MetaDraw2.Text = Space(8) & MetaDraw2.Text & Space(8)
                                    Case "Right"
                                        MetaDraw2.Text = Space(8) & MetaDraw2.Text
                                End Select

                                ' Rotate the text if the text is to be rotated
                                Select Case lstFields(fldCtr).Rotate
                                    Case 90
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 180
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                    Case 270
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                        MetaDraw2.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                                End Select
                        ' Control-C places a single "C" at the field's Left and Top, or nothing
                        ' when the combo shows the translated "(None)" text. It uses Arial and
                        ' sets no alignment, padding, bold or rotation.
                        Case "Control-C"
                                ' Need to setup the location and alignment for the text to be entered 
                                '   into the label editor.
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, _
                                    New Point(lstFields(fldCtr).Left, lstFields(fldCtr).Top))
                                ' The raw combo text is compared with TranslateNone applied to
                                ' "(None)", so the blank case holds only when the combo shows
                                ' exactly that translated text.
                                If cboLine15.Text = TranslateNone("(None)") Then
                                    MetaDraw2.Text = ""
                                Else
                                    MetaDraw2.Text = "C"
                                End If
                                ' Font Information
                                MetaDraw2.FontSize = lstFields(fldCtr).FontSize
                                MetaDraw2.FontName = "Arial"
                                MetaDraw2.TextColor = GetSystemColor(lstFields(fldCtr).FontColor)
                        ' Control-Code prints the translated cboLine15 value followed by one
                        ' space, under the same blank rule as Control-C.
                        Case "Control-Code"
                                ' Need to setup the location and alignment for the text to be entered 
                                '   into the label editor.
                                MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, _
                                    New Point(lstFields(fldCtr).Left, lstFields(fldCtr).Top))
                                If cboLine15.Text = TranslateNone("(None)") Then
                                    MetaDraw2.Text = ""
                                Else
                                    MetaDraw2.Text = TranslateNone(cboLine15.Text) & " "
                                End If
                                ' Font Information
                                MetaDraw2.FontSize = lstFields(fldCtr).FontSize / 3
                                ' The size set above is a third of the field's FontSize, e.g. 24
                                ' gives 8. The font is fixed to Times New Roman, and the Bold
                                ' action follows instead of copying the field's bold setting.
                                MetaDraw2.FontName = "Times New Roman"
                                MetaDraw2.TextColor = GetSystemColor(lstFields(fldCtr).FontColor)
                                MetaDraw2.Action(WELRONEX.MetaDraw.Actions.Bold)
                    End Select
                End If
            Next
        Next

        ' The label definition is fetched by the name shown in cboTBLabel. OleDb matches "?"
        ' markers by position, so the name given to the parameter plays no part in the match.
        daLD = New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE Name = ?;", conn)
        daLD.SelectCommand.Parameters.AddWithValue("?", cboTBLabel.Text)
        dsLD = New DataSet
        ' If no row matches, the loop below does not run and no image files are written; with
        ' several matching rows, each row writes the same file names in turn and the last one
        ' remains.
        daLD.Fill(dsLD, "tblLabelDef")
        ' ******************************************************************************************
        ' This code was placed in here to remove copyrighted material from the label editor
        If strLicense = "<LICENSE_KEY_1>" Or _
        strLicense = "<LICENSE_KEY_2>" Then
            ' Do Nothing
        ElseIf strLicense = "<LICENSE_KEY_3>" Then
            ' No Problem
        Else
            ' Unless strLicense equals one of the three accepted values, a red DEMO text in
            ' 12-point Arial is added at 31, 31 after all design fields. It is therefore part of
            ' any region whose clip covers that point.
            MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New Point(31, 31))
            MetaDraw2.Text = "DEMO"
            ' FontSize is given as the string "12", which Visual Basic converts to a number on
            ' assignment.
            MetaDraw2.FontSize = "12"
            MetaDraw2.FontName = "Arial"
            MetaDraw2.TextColor = Color.Red
        End If
        ' ******************************************************************************************
        MetaDraw2.ExportOptions = WELRONEX.MetaDraw.ExportFlags.Default
        ' Object 1 is made current and selected before the exports, and selection is cleared again
        ' at the end of the method.
        MetaDraw2.Current = 1
        MetaDraw2.ObjSelected = True
        ' Each row supplies bounds for up to four label regions and two logo regions. Each region
        ' that is present is clipped from the drawing and saved as a bitmap, followed by a second
        ' save to a file with HOLD in its name.
        For Each r1 In dsLD.Tables("tblLabelDef").Rows
            ' ******************************************************************************************
            ' Do Not check or edit this area
            ' ******************************************************************************************
            ' This Area of Code will Save the Block Graphic information to continue processing.
            MetaDraw2.ClipTop = CType(r1("Label1Top"), Single)
            MetaDraw2.ClipLeft = CType(r1("Label1Left"), Single)
            ' Clip size is derived from the edges: Top 20 and Bottom 220 gives ClipHeight 200, and
            ' Left 15 and Right 315 gives ClipWidth 300. Label region 1 has no zero test, so it is
            ' always exported.
            MetaDraw2.ClipHeight = CType(r1("Label1Bottom") - r1("Label1Top"), Single)
            MetaDraw2.ClipWidth = CType(r1("Label1Right") - r1("Label1Left"), Single)

            ' Main Type Label
            ' Save a Hold Image
            MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)

            ' ******************************************************************************************
            ' Block 2
            ' ******************************************************************************************
            MetaDraw2.SavePicture(strPathLocal & "Temp\ccctestHOLD.bmp")

            ' A Label2Top of 0 marks region 2 as absent and skips it, so a region cannot start at
            ' the top edge; the same zero test guards regions 3 and 4 and logo 2.
            If r1("Label2Top") = 0 Then
            Else
                ' Process as necessary
                MetaDraw2.ClipTop = CType(r1("Label2Top"), Single)
                MetaDraw2.ClipLeft = CType(r1("Label2Left"), Single)
                ' Each region's height and width come from its own Bottom minus Top and Right
                ' minus Left, converted to Single; a Bottom above Top in value gives a positive
                ' height.
                MetaDraw2.ClipHeight = CType(r1("Label2Bottom") - r1("Label2Top"), Single)
                MetaDraw2.ClipWidth = CType(r1("Label2Right") - r1("Label2Left"), Single)

                ' Save a Hold Image
                MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest2.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)

                ' ******************************************************************************************
                ' Block 2
                ' ******************************************************************************************
                MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest2HOLD.bmp")
            End If
            ' ******************************************************************************************
            ' Block 3
            ' ******************************************************************************************
            If r1("Label3Top") = 0 Then
            Else
                ' Process as necessary
                MetaDraw2.ClipTop = CType(r1("Label3Top"), Single)
                MetaDraw2.ClipLeft = CType(r1("Label3Left"), Single)
                MetaDraw2.ClipHeight = CType(r1("Label3Bottom") - r1("Label3Top"), Single)
                MetaDraw2.ClipWidth = CType(r1("Label3Right") - r1("Label3Left"), Single)

                ' Save a Hold Image
                MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest3.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)

                ' ******************************************************************************************
                ' Block 2
                ' ******************************************************************************************
                MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest3HOLD.bmp")

            End If
            ' ******************************************************************************************
            ' Block 4
            ' ******************************************************************************************
            If r1("Label4Top") = 0 Then
            Else
                ' Process as necessary
                MetaDraw2.ClipTop = CType(r1("Label4Top"), Single)
                MetaDraw2.ClipLeft = CType(r1("Label4Left"), Single)
                MetaDraw2.ClipHeight = CType(r1("Label4Bottom") - r1("Label4Top"), Single)
                MetaDraw2.ClipWidth = CType(r1("Label4Right") - r1("Label4Left"), Single)

                ' Save a Hold Image
                MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest4.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)

                ' ******************************************************************************************
                ' Block 2
                ' ******************************************************************************************
                MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest4HOLD.bmp")
            End If
            ' ******************************************************************************************
            ' Process the LOGO in the CCC Process
            ' ******************************************************************************************
            ' Process as necessary
            MetaDraw2.ClipTop = CType(r1("Log1Top"), Single)
            ' Logo 1 has no zero test and is always clipped and saved as Log1.bmp and
            ' Log1HOLD.bmp.
            MetaDraw2.ClipLeft = CType(r1("Log1Left"), Single)
            MetaDraw2.ClipHeight = CType(r1("Log1Bottom") - r1("Log1Top"), Single)
            MetaDraw2.ClipWidth = CType(r1("Log1Right") - r1("Log1Left"), Single)
            ' Save a hold image
            MetaDraw2.SavePicture(strPathLocal & "Temp\Log1.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)
            ' HOLD copies are written with only a path, so the control's default picture source
            ' and type apply. The rotation pass below rewrites only the non-HOLD files, so the
            ' HOLD copies keep the regions as first saved.
            MetaDraw2.SavePicture(strPathLocal & "Temp\Log1HOLD.bmp")

            ' ******************************************************************************************
            ' Block 2
            ' ******************************************************************************************
            If r1("Log2Top") = 0 Then
            Else
                ' Process as necessary
                MetaDraw2.ClipTop = CType(r1("Log2Top"), Single)
                MetaDraw2.ClipLeft = CType(r1("Log2Left"), Single)
                MetaDraw2.ClipHeight = CType(r1("Log2Bottom") - r1("Log2Top"), Single)
                MetaDraw2.ClipWidth = CType(r1("Log2Right") - r1("Log2Left"), Single)
                ' Save a hold image
                MetaDraw2.SavePicture(strPathLocal & "Temp\Log2.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)
                MetaDraw2.SavePicture(strPathLocal & "Temp\Log2HOLD.bmp")
            End If
            ' ******************************************************************************************
            ' In the serial case process it here!
            ' ******************************************************************************************
            If cboTBLabel.Text = "LiquiDose Butterfly Thermal Vertical - LD6000/6100" Or _
            cboTBLabel.Text = "Mini-LiquiDose Thermal Vertical - LD5000 Series" Then
                ' The rotation pass runs only for two label names. A Rotate1 code above 0 reloads
                ' ccctest.bmp as the control's picture and turns it: 1 to the right, 2 by 180 and
                ' 3 to the left; a larger code reloads and re-saves the file unturned.
                If r1("Rotate1") > 0 Then
                    MetaDraw2.LoadPicture(strPathLocal & "Temp\ccctest.bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
                    ' Object 1 is made current and selected again after each reload, the same
                    ' state that was set before the first exports.
                    MetaDraw2.Current = 1
                    MetaDraw2.ObjSelected = True
                    ' Select Case compares the column value with 1, 2 and 3, so any other positive
                    ' code reaches no case.
                    Select Case r1("Rotate1")
                        Case 1
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToRight)
                        Case 2
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.To180)
                        Case 3
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToLeft)
                    End Select
                    ' After a quarter turn the picture's width and height swap, so the clip is
                    ' reset to the full new picture before saving; e.g. a region 300 wide and 200
                    ' high comes back 200 wide and 300 high.
                    MetaDraw2.ClipTop = 0
                    MetaDraw2.ClipLeft = 0
                    MetaDraw2.ClipHeight = MetaDraw2.PicHeight
                    MetaDraw2.ClipWidth = MetaDraw2.PicWidth
                    MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)
                End If
                ' Region 2 follows the same reload, turn and save steps under its Rotate2 code.
                If r1("Rotate2") > 0 Then
                    MetaDraw2.LoadPicture(strPathLocal & "Temp\ccctest2.bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
                    MetaDraw2.Current = 1
                    MetaDraw2.ObjSelected = True
                    Select Case r1("Rotate2")
                        Case 1
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToRight)
                        Case 2
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.To180)
                        Case 3
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToLeft)
                    End Select
                    MetaDraw2.ClipTop = 0
                    MetaDraw2.ClipLeft = 0
                    MetaDraw2.ClipHeight = MetaDraw2.PicHeight
                    MetaDraw2.ClipWidth = MetaDraw2.PicWidth
                    MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest2.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)
                End If
                ' Regions 3 and 4 are reloaded whenever their Top is nonzero, rather than when a
                ' turn code is above 0, so a code of 0 still reloads and writes them back
                ' unturned.
                If r1("Label3Top") = 0 Then
                Else
                    MetaDraw2.LoadPicture(strPathLocal & "Temp\ccctest3.bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
                    MetaDraw2.Current = 1
                    MetaDraw2.ObjSelected = True
                    Select Case r1("Rotate1")
                        Case 1
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToRight)
                        Case 2
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.To180)
                        Case 3
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToLeft)
                    End Select
                    MetaDraw2.ClipTop = 0
                    MetaDraw2.ClipLeft = 0
                    MetaDraw2.ClipHeight = MetaDraw2.PicHeight
                    MetaDraw2.ClipWidth = MetaDraw2.PicWidth
                    MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest3.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)
                End If
                If r1("Label4Top") = 0 Then
                Else
                    MetaDraw2.LoadPicture(strPathLocal & "Temp\ccctest4.bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
                    MetaDraw2.Current = 1
                    MetaDraw2.ObjSelected = True
                    Select Case r1("Rotate1")
                        Case 1
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToRight)
                        Case 2
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.To180)
                        Case 3
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToLeft)
                    End Select
                    MetaDraw2.ClipTop = 0
                    MetaDraw2.ClipLeft = 0
                    MetaDraw2.ClipHeight = MetaDraw2.PicHeight
                    MetaDraw2.ClipWidth = MetaDraw2.PicWidth
                    MetaDraw2.SavePicture(strPathLocal & "Temp\ccctest4.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)
                End If
                ' Process the logo's
                If r1("Rotate3") > 0 Then
                    ' Logo 1 uses the Rotate3 code and logo 2 uses Rotate4, with the same code
                    ' mapping as the label regions.
                    MetaDraw2.LoadPicture(strPathLocal & "Temp\Log1.bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
                    MetaDraw2.Current = 1
                    MetaDraw2.ObjSelected = True
                    Select Case r1("Rotate3")
                        Case 1
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToRight)
                        Case 2
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.To180)
                        Case 3
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToLeft)
                    End Select
                    MetaDraw2.ClipTop = 0
                    MetaDraw2.ClipLeft = 0
                    MetaDraw2.ClipHeight = MetaDraw2.PicHeight
                    MetaDraw2.ClipWidth = MetaDraw2.PicWidth
                    MetaDraw2.SavePicture(strPathLocal & "Temp\Log1.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)
                End If
                If r1("Rotate4") > 0 Then
                    MetaDraw2.LoadPicture(strPathLocal & "Temp\Log2.bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
                    MetaDraw2.Current = 1
                    MetaDraw2.ObjSelected = True
                    Select Case r1("Rotate4")
                        Case 1
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToRight)
                        Case 2
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.To180)
                        Case 3
                            MetaDraw2.RotatePicture(WELRONEX.MetaDraw.RotateType.ToLeft)
                    End Select
                    MetaDraw2.ClipTop = 0
                    MetaDraw2.ClipLeft = 0
                    MetaDraw2.ClipHeight = MetaDraw2.PicHeight
                    MetaDraw2.ClipWidth = MetaDraw2.PicWidth
                    MetaDraw2.SavePicture(strPathLocal & "Temp\Log2.bmp", WELRONEX.MetaDraw.PictureSource.PictureClip, WELRONEX.MetaDraw.PictureType.Bitmap)
                End If
            End If
        Next
        ' Selection is cleared once every row is processed; MetaDraw2 keeps whatever picture was
        ' loaded or drawn last.
        MetaDraw2.ObjSelected = False
    End Sub

#End Region

End Class
