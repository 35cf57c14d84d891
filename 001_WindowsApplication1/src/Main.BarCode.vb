' Builds the text encoded in a label's barcode, renders it to a JPEG, and keeps the label designer
' in step with user edits. GetBarCodeData reads the selected pattern's field slots and turns each
' into text from the form's inputs; ApplyAI then reshapes each piece using its tblAI row.
' MakeBarCode picks the symbology from the pattern and the rotation from the selected label
' definition, then saves the image. SelectLabel sets intSelectedLabel, the print form's counts and
' the background bitmap, and MakeBarCode later reads intSelectedLabel. The event handlers push
' control edits onto MetaDraw1 objects and call BarCodeChange to rebuild the barcode.
Imports WELRONEX.MetaDraw
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports TBARCODE5Lib

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Private Methods "

    ''' <summary>
    ''' Reads the pattern row(s) for intSelectedPatternID, not for intID, and joins slots F1 to F7
    ''' in order into one string. For example, F1=1 with A1=0 and F2=7 with A2 set gives txtLine1's
    ''' text followed by the expiration date as ApplyAI formats it. With several matching rows, each
    ''' row's slots are appended in turn.
    ''' </summary>
    Private Function GetBarCodeData(ByVal intID As Int16) As String
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim dr As DataRow
        Dim strFieldName As String
        Dim strAIname As String
        Dim strAI As String
        Dim strTemp As String
        Dim strBarCodeData As String = ""
        Dim i As Int16

        'grab the format
        da = New OleDbDataAdapter("SELECT * FROM tblMyBarCodes WHERE PatternID =" & CStr(intSelectedPatternID) & ";", conn)
        ds = New DataSet
        da.Fill(ds, "tblMyBarCodes")

        For Each dr In ds.Tables("tblMyBarCodes").Rows
            For i = 1 To 7
                strFieldName = "F" & CStr(i)
                strAIname = "A" & CStr(i)
                strTemp = ""
                ' A zero field id adds nothing for that slot. A nonzero id with no matching Case
                ' leaves strTemp empty, but any AI on that slot is still applied to the empty
                ' text.
                If dr.Item(strFieldName) <> 0 Then 'if this is not true then it is just a spacer
                    Select Case dr.Item(strFieldName)
                        Case 1
                            'to translate from the field ids to the text data in main.vb 
                            strTemp = txtLine1.Text
                        Case 2
                            strTemp = txtLine2.Text
                        Case 3
                            strTemp = txtLine3.Text
                        Case 4
                            strTemp = txtLine4.Text
                        Case 5
                            strTemp = txtLine5.Text
                        Case 6
                            strTemp = txtLine6.Text
                        Case 7
                            ' Date and time slots use the form-wide strDateFormat and
                            ' strTimeFormat, so the date text given to ApplyAI depends on those
                            ' settings.
                            strTemp = Format(dtpExpDate.Value, strDateFormat)
                        Case 8
                            strTemp = Format(dtpExpTime.Value, strTimeFormat)
                        Case 9
                            strTemp = txtLine9.Text
                        Case 10
                            strTemp = txtLine10.Text
                        Case 11
                            strTemp = txtLine11.Text
                        Case 12
                            strTemp = txtLine12.Text
                        Case 13
                            strTemp = txtLine13.Text
                        Case 14
                            strTemp = Format(dtpMfgExp.Value, strDateFormat)
                        Case 15
                            strTemp = TranslateNone(cboLine15.Text)
                        Case 18
                            strTemp = txtLine18.Text
                        Case 19
                            strTemp = txtLine19.Text
                    End Select

                    If dr.Item(strAIname) <> 0 Then 'if there is an AI associated with the field
                        strTemp = ApplyAI(dr.Item(strAIname), strTemp)  'then use the ApplyAI function in Main.vb
                    End If
                End If

                strBarCodeData = strBarCodeData & strTemp

            Next
        Next
        Return strBarCodeData
    End Function

    ''' <summary>
    ''' Looks up the tblAI row for intAI and returns strTemp reshaped by that row. If no row
    ''' matches, strTemp comes back unchanged.
    ''' </summary>
    Private Function ApplyAI(ByVal intAI As Int16, ByVal strTemp As String) As String
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM tblAI WHERE Index =" & CStr(intAI) & ";", conn)
        Dim dr As DataRow
        Dim dr2 As DataRow
        Dim strDate As DateTime
        Dim ds As New DataSet
        Dim da2 As OleDbDataAdapter
        Dim ds2 As DataSet
        da.Fill(ds, "tblAI")
        For Each dr In ds.Tables("tblAI").Rows
            'for Lot #, Serial #, and NDC
            If dr("Index") = 10 Or dr("Index") = 13 Or dr("Index") = 14 Then
                'for NDC codes
                da2 = New OleDbDataAdapter("SELECT * FROM ndc_denorm WHERE ndc_code=?;", connNDC_FDA)
                ' The NDC is matched exactly as typed, so a value with different dashes or spacing
                ' finds no row and keeps its original form.
                da2.SelectCommand.Parameters.AddWithValue("@ndc_code", strTemp)
                ds2 = New DataSet
                da2.Fill(ds2, "ndc_denorm")
                If ds2.Tables("ndc_denorm").Rows.Count <> 0 Then
                    For Each dr2 In ds2.Tables("ndc_denorm").Rows
                        Select Case dr2("McCode")
                            Case 1
                                ' McCode 1 keeps the last 10 characters and appends "1", so
                                ' "0123456789" becomes "01234567891".
                                strTemp = Strings.Right(strTemp, 10) & "1"
                            Case 2
                                ' McCode 2 drops the middle of an 11-character code, so
                                ' "01234567890" becomes "01234" + "67890" + "2" = "01234678902".
                                strTemp = Strings.Left(strTemp, 5) & Strings.Right(strTemp, 5) & "2"
                            Case 3
                                ' McCode 3 keeps the first 9 characters and the last one, then
                                ' appends "3".
                                strTemp = Strings.Left(strTemp, 9) & Strings.Right(strTemp, 1) & "3"
                        End Select

                    Next
                End If
                Select Case dr.Item("title")
                    Case "MPN + MMYYDD"
                        ' The expiration date comes from dtpExpDate, not from strTemp, so these
                        ' titles always use that picker's value.
                        strTemp = "3" & strTemp & Format(dtpExpDate.Value, "MMyydd")
                    Case "MPN + MMYY"
                        strTemp = "3" & strTemp & Format(dtpExpDate.Value, "MMyy")
                    Case "MPN Only"
                        ' "MPN Only" wraps the value with a fixed "0" suffix, so "01234678902"
                        ' becomes "3012346789020".
                        strTemp = "3" & strTemp & "0"
                End Select

            Else
                If dr.Item("Index") = 3 Then
                    ' CDate throws if the text is not a date, for example an empty slot. Here that
                    ' exception reaches the caller, because ApplyAI has no error handler.
                    strDate = CDate(strTemp)
                    strTemp = Format(strDate, "yyMMdd")

                ElseIf dr.Item("DataType") = "Date" Then
                    strDate = CDate(strTemp)
                    Select Case dr.Item("DateFormat")
                        Case "YYMMDD"
                            strTemp = Format(strDate, "yyMMdd")
                        Case "MMDDYY"
                            strTemp = Format(strDate, "MMddyy")
                        Case "MMYYDD"
                            strTemp = Format(strDate, "MMyydd")
                        Case "MMYY"
                            strTemp = Format(strDate, "MMyy")
                        Case "YYMM"
                            strTemp = Format(strDate, "yyMM")
                    End Select
                End If

                ' Truncation to MaxChar happens before padding, so a value ends up at most MaxChar
                ' long, or at least MinChar long when padded.
                strTemp = Strings.Left(strTemp, dr.Item("MaxChar"))

                If dr("Pad") = True Then
                    ' With MinChar 6, PadChar "0" and FrontBack "FRONT", "42" becomes "000042".
                    ' Any other FrontBack value pads at the end instead.
                    Do While Len(strTemp) < dr("MinChar")
                        If dr("FrontBack") = "FRONT" Then
                            strTemp = dr.Item("PadChar") & strTemp
                        Else
                            strTemp = strTemp & dr.Item("PadChar")
                        End If
                    Loop
                End If
                ' The AI's MRCode is prefixed last, after truncation and padding, so it does not
                ' count toward MaxChar or MinChar.
                strTemp = dr.Item("MRCode") & strTemp
            End If


        Next
        Return strTemp
    End Function

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Returns True once the image file is written and False if any step raises an error, through
    ''' Errtrap. pixID and strCurrentID are not read here.
    ''' </summary>
    Private Function MakeBarCode(ByVal xSize As Int16, ByVal ySize As Int16, ByVal xRes As Int16, ByVal yRes As Int16, ByVal pixID As Integer, ByVal strBarCodeData As String, ByVal intBarCodeType As Int16, ByVal strCurrentID As String, ByVal strArea As String) As Boolean
        On Error GoTo Errtrap
        tBarTest.LicenseMe("YOUR_LICENSEE_NAME", 3, 1, "YOUR_LICENSE_KEY", 16)

        ' The pattern looked up here is intBarCodeType, which can differ from the
        ' intSelectedPatternID used by GetBarCodeData.
        Dim da As New OleDbDataAdapter("SELECT * FROM tblMyBarCodes WHERE [PatternID] =" & CStr(intBarCodeType) & ";", conn)
        Dim ds As New DataSet
        da.Fill(ds, "tblMyBarCodes")
        Dim dr As DataRow

        For Each dr In ds.Tables("tblMyBarCodes").Rows
            ' If no row or no Case matches, tBarTest keeps whatever symbology it had from its
            ' previous use.
            Select Case dr.Item("Type")
                Case "Code 39"
                    tBarTest.BarCode = (tag_BarCType.eBC_3OF9)
                Case "Code 3 of 9"
                    tBarTest.BarCode = (tag_BarCType.eBC_3OF9)
                Case "USS Code 39"
                    tBarTest.BarCode = (tag_BarCType.eBC_3OF9)
                Case "USD-3"
                    tBarTest.BarCode = (tag_BarCType.eBC_3OF9)
                Case "Logmars"
                    tBarTest.BarCode = (tag_BarCType.eBC_LOGMARS)
                Case "HIBC"
                    tBarTest.BarCode = (tag_BarCType.eBC_Code128B)
                Case "USS Code 128"
                    tBarTest.BarCode = (tag_BarCType.eBC_Code128C)
                Case "UCC-128"
                    tBarTest.BarCode = (tag_BarCType.eBC_EAN128)
                Case "ISBT-128"
                    tBarTest.BarCode = (tag_BarCType.eBC_Code128B)
                Case "EAN-128"
                    tBarTest.BarCode = (tag_BarCType.eBC_EAN128)
                Case "EAN-14"
                    tBarTest.BarCode = (tag_BarCType.eBC_EAN14)
                Case "SSCC-18"
                    tBarTest.BarCode = (tag_BarCType.eBC_SSCC18)
                Case "SCC-14"
                    tBarTest.BarCode = (tag_BarCType.eBC_Code128C)
                Case "UPC-A"
                    tBarTest.BarCode = (tag_BarCType.eBC_UPCA)
                Case "UPC-E"
                    tBarTest.BarCode = (tag_BarCType.eBC_UPCE)
                Case "EAN-13"
                    tBarTest.BarCode = (tag_BarCType.eBC_EAN13)
                Case "RSS Expanded"
                    tBarTest.BarCode = (tag_BarCType.eBC_RSSExp)
                Case "RSS Expanded Stacked"
                    tBarTest.BarCode = (tag_BarCType.eBC_RSSExpStacked)
                Case "UCC 128-A"
                    tBarTest.BarCode = (tag_BarCType.eBC_Code128A)
                Case "RSS Limited"
                    tBarTest.BarCode = (tag_BarCType.eBC_RSSLtd)
                Case "Data Matrix"
                    tBarTest.BarCode = (tag_BarCType.eBC_DataMatrix)
                    ' Data Matrix overrides the caller's size with a 192 by 192 square. The
                    ' resolution arguments are still used as passed.
                    xSize = 192
                    ySize = 192
                Case "PDF417"
                    tBarTest.BarCode = (tag_BarCType.eBC_PDF417Trunc)
                Case "CodaBar"
                    tBarTest.BarCode = (tag_BarCType.eBC_CodaBar2)
            End Select
        Next

        'get bar code orientation
        da = New OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE [ID] =" & CStr(intSelectedLabel) & ";", conn)
        ds = New DataSet
        Dim dr2 As DataRow
        Dim intBCRotation As Int16 = 0
        da.Fill(ds, "tblLabelDef")
        For Each dr2 In ds.Tables("tblLabelDef").Rows
            ' Label3 and Label4 share Rotate1 with Label1. An unknown strArea leaves the rotation
            ' at 0.
            Select Case strArea
                Case "Label1"
                    intBCRotation = dr2("Rotate1")
                Case "Label2"
                    intBCRotation = dr2("Rotate2")
                Case "Label3"
                    intBCRotation = dr2("Rotate1")
                Case "Label4"
                    intBCRotation = dr2("Rotate1")
                Case "Log1"
                    intBCRotation = dr2("Rotate3")
                Case "Log2"
                    intBCRotation = dr2("Rotate4")
            End Select
        Next
        ' The stored codes map 0 to 0°, 1 to 270°, 2 to 180° and 3 to 90°. Any other value keeps
        ' the previous orientation.
        Select Case intBCRotation
            Case 0
                tBarTest.Orientation = (tag_Degree.deg0)
            Case 1
                tBarTest.Orientation = (tag_Degree.deg270)
            Case 2
                tBarTest.Orientation = (tag_Degree.deg180)
            Case 3
                tBarTest.Orientation = (tag_Degree.deg90)
        End Select

        ' Only the bars go into the image, because the human-readable text is left off.
        tBarTest.PrintDataText = False
        tBarTest.Text = strBarCodeData
        ' The file name joins the formulary item number and the area, so item 5 in "Label1" writes
        ' Temp\BC\5Label1.jpg under strPathLocal. Each area gets its own file, and a later call
        ' for the same item and area replaces it.
        tBarTest.SaveImage(strPathLocal & "Temp\BC\" & CStr(intFormularyItem) & strArea & ".jpg", tag_ImageType.eIMJpg, xSize, ySize, xRes, yRes)
        Return True
Errtrap:
        Return False
    End Function

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' One handler serves all three pickers. It finds the field whose Data equals the sender's Tag,
    ''' selects that MetaDraw object, and rewrites its text in the matching format.
    ''' </summary>
    Private Sub LinesDTP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpExpTime.ValueChanged, dtpExpDate.ValueChanged, dtpMfgExp.ValueChanged
        ' Any error skips to the next statement, so a sender without a matching Tag simply updates
        ' nothing.
        On Error Resume Next
        ' In report mode the pickers are only being filled in, and the designer objects are left
        ' alone.
        If strMode = "Report" Then Exit Sub
        For intCount As Int16 = 0 To lstFields.Count - 1
            If CType(sender, DateTimePicker).Tag = lstFields.Item(intCount).Data Then
                MetaDraw1.Current = lstFields(intCount).CurrentID
                Select Case CType(sender, DateTimePicker).Tag
                    Case "btnLabel7"
                        ' Only this field honours the picker's checkbox. An unchecked expiration
                        ' date blanks the label text instead of showing a date.
                        If dtpExpDate.Checked = False Then
                            MetaDraw1.Text = ""
                        Else
                            MetaDraw1.Text = Format(CType(sender, DateTimePicker).Value, strDateFormat)
                        End If
                    Case "btnLabel8"
                        MetaDraw1.Text = Format(CType(sender, DateTimePicker).Value, strTimeFormat)
                    Case "btnLabel14"
                        MetaDraw1.Text = Format(CType(sender, DateTimePicker).Value, strDateFormat)
                    Case "btnLabel18"
                        MetaDraw1.Text = Format(CType(sender, DateTimePicker).Value, strDateFormat & " " & strTimeFormat)
                End Select
            End If
        Next
        ' In formulary mode the barcode is not rebuilt on every date change.
        If blnFormulary = False Then BarCodeChange()

    End Sub

    Private Sub btnTBbarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBbarcode.Click
        frmBarCodeEdit.ShowDialog()
        ' The barcode is rebuilt after the editor dialog closes, so changes made in the dialog
        ' show up right away.
        BarCodeChange()
        blnPromptSavePattern = True
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Adds the chosen picture as a new MetaDraw object and records it in lstFields with the
    ''' object's bounds, so the pattern save can include it. The save prompt is flagged even when
    ''' the dialog is cancelled.
    ''' </summary>
    Private Sub btnTBimage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBimage.Click
        Dim f As New OpenFileDialog
        f.Filter = "Image Files(*.BMP;*.GIF;*.JPG;*.PNG;*.EMF)|*.BMP;*.JPG;*.GIF;*.PNG;*.EMF"
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MetaDraw1.LoadPicture(f.FileName, PictureSource.PictureImage)
            ' AddObject places the image at 10,10. The FieldDef then reads that new current
            ' object's bounds and number.
            MetaDraw1.AddObject(ObjectTypes.Image, New Point(10, 10))
            Dim fd As New FieldDef(MetaDraw1.Current, 0, intSelectedPatternID, "Image", f.FileName.ToString, "None", 0, "Black", "White", False, False, False, "None", MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.ObjBottom, MetaDraw1.ObjRight, 0, MetaDraw1.ObjNumber, 0, 0)
            lstFields.Add(fd)
        End If
        blnPromptSavePattern = True
        ResetTimeOut()
    End Sub


    Private Sub btnTBzorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(MetaDraw1.Current.ToString)
        MsgBox(MetaDraw1.Picture.ToString)
        MsgBox(PatternIDCurrent.ToString)

    End Sub

    Private Sub cboTBLabel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTBLabel.SelectedIndexChanged
        SelectLabel(cboTBLabel.Text)
    End Sub



#End Region

    ''' <summary>
    ''' Loads the tblLabelDef row for the chosen name through a parameter, then sets up the canvas,
    ''' lstLabel, the print form and the pattern list from that row. Any error skips to the next
    ''' statement.
    ''' </summary>
    Private Sub SelectLabel(ByVal strLabelName As String)
        On Error Resume Next
        Dim da As New OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE Name =?;", conn)
        da.SelectCommand.Parameters.AddWithValue("@Name", strLabelName)
        Dim ds As New DataSet
        Dim dr As DataRow
        Dim lbl As LabelDef
        ' The picture and lstLabel are cleared before filling, so if no row matches the canvas is
        ' left empty with no label areas.
        MetaDraw1.Picture = Nothing
        da.Fill(ds, "tblLabelDef")
        lstLabel.Clear()
        For Each dr In ds.Tables("tblLabelDef").Rows
            strName = dr("FileName")
            strSelectedLabel = strEXEPath & "Resource\" & strName & ".bmp"
            ' The background bitmap is found by the row's FileName under the Resource folder next
            ' to the executable.
            MetaDraw1.LoadPicture(strSelectedLabel, PictureSource.Picture, PictureType.Bitmap)
            ' PatternIDCurrent keeps the handle of the background object so it can be told apart
            ' from objects added later.
            PatternIDCurrent = MetaDraw1.Current
            intQtyPerPage = dr("Qty")
            lbl = New LabelDef(dr("Label1Top"), dr("Label1Left"), dr("Label1Bottom"), dr("Label1Right"), dr("Label2Top"), dr("Label2Left"), dr("Label2Bottom"), dr("Label2Right"), dr("Log1Top"), dr("Log1Left"), dr("Log1Bottom"), dr("Log1Right"), dr("Log2Top"), dr("Log2Left"), dr("Log2Bottom"), dr("Log2Right"))
            lstLabel.Add(lbl)
            frmPrint.blnMultiPrint = dr("MultiPrint")
            frmPrint.blnFixedLog = dr("FixedLog")
            If dr("FixedLog") = True Then
                frmPrint.nudLabel.Value = dr("Qty")
            Else
                frmPrint.nudLabel.Value = dr("Qty")
            End If
            frmPrint.nudLog1.Value = dr("Log1")
            frmPrint.nudLog2.Value = dr("Log2")
            ' intSelectedLabel is what MakeBarCode later uses to look up the rotation columns, so
            ' it has to be set before any barcode is rendered.
            intSelectedLabel = dr("ID")
            ' The pattern list and zoom are reloaded only after the label id is stored, because
            ' they depend on the new label.
            Load_cboTBpattern(dr("ID"))
            LabelArea_Zoom()
        Next
    End Sub

End Class
