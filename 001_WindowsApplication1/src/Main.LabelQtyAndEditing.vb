' Builds the print job for a label run and keeps the on-screen label layout in step with the field
' list. CreateLabelQty reads the selected definition from tblLabelDef and takes fonts and bar code
' file names from lstFields. It then fills Form1.PrintList with Print objects for labels, log
' labels and void filler up to a whole page. The editing handlers link lstFields to the MetaDraw1
' drawing through each field's CurrentID: text boxes and date pickers find their drawn object by
' matching Tag to Data, and drawing changes write bounds back into lstFields. BarCodeChange
' rebuilds the bar code pictures and writes blnPrintBarCode and each bar code field's BackColor,
' which CreateLabelQty reads when building image paths.
Imports System.Data.OleDb

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds Form1.PrintList from empty. strLabel1 to strLabel4 are the label slot contents and
    ''' strLog1 and strLog2 are the log label contents. Quantities come from frmPrint's nudLabel,
    ''' nudLog1 and nudLog2 spinners, and the layout comes from the tblLabelDef row for
    ''' intSelectedLabel. Returns True once every entry, including page filler, has been added.
    ''' </summary>
    Function CreateLabelQty(ByVal strLabel1 As String, ByVal strLabel2 As String, ByVal strLabel3 As String, ByVal strLabel4 As String, ByVal strLog1 As String, ByVal strLog2 As String) As Boolean
        ' A failing step stops the function, which then returns False, and the caller prints nothing.
        On Error GoTo ErrCreateLabelQty
        ' Taken from the definition row. If several rows match, the last one wins, and if no row
        ' matches it keeps its default of False.
        Dim blnFixedLog As Boolean
        Dim objAdapt As OleDbDataAdapter
        ' These three flags are set only by exact Name matches in the loop below. Any other name
        ' leaves all three False and selects the standard one-label-per-entry layout.
        Dim blnLD5000 As Boolean
        Dim blnFlag As Boolean
        Dim blnThermal As Boolean
        Dim objData As DataSet
        Dim dtNow As DateTime
        Dim intDayShift As Int16
        Dim intShift As Int16
        ' Int16 loop counter. The label loop changes it inside its body, and its final value is
        ' reused as the index for log entries.
        Dim lngCount As Int16
        Dim intLogCount As Int16
        Dim intLabelQty As Int16
        Dim intFillQty As Int16
        Dim objPrint As Print

        Dim strBarCode1 As String = ""
        Dim strBarCode2 As String = ""
        Dim strBarCode3 As String = ""
        Dim strBarCode4 As String = ""
        Dim strFlagBC As String = ""
        Dim strLogBarCode1 As String = ""
        Dim strLogBarCode2 As String = ""
        Dim strLogBarCode4 As String = ""

        Dim strBarCodeLog1 As String = ""
        Dim strBarCodeLog2 As String = ""
        Dim strBarCodeVoid As String = ""

        Dim strWrapperFont As String
        Dim intWrapperFSize As String
        Dim strWrapperFColor As String
        Dim strWrapperFStyle As String
        Dim strFLIDFont As String
        Dim intFLIDFSize As String
        Dim strFLIDFColor As String
        Dim strFLIDFStyle As String

        blnLD5000 = False
        intShift = 0
        ' OleDb binds parameters by position, not by name, so the single ? receives
        ' intSelectedLabel whatever name is given to it.
        objAdapt = New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE ID = ?;", conn)
        objAdapt.SelectCommand.Parameters.AddWithValue("@ID", intSelectedLabel)
        objData = New DataSet
        blnFlag = False
        blnThermal = False
        objAdapt.Fill(objData, "tblLabelDef")

        For Each objRes As DataRow In objData.Tables("tblLabelDef").Rows
            blnFixedLog = objRes("FixedLog")
            ' Five fixed names choose the layout. One name sets blnLD5000, four names set blnFlag,
            ' and two of those four also set blnThermal, which later suppresses page filler.
            If objRes("Name") = "Mini-LiquiDose Thermal Vertical - LD5000 Series" Then
                blnLD5000 = True
            End If
            If objRes("Name") = "LiquiDose Flag & Receipt Laser - LDF200" Then
                blnFlag = True
            End If
            If objRes("Name") = "LiquiDose Flag & Receipt Thermal - LDF200-T" Then
                blnFlag = True
                blnThermal = True
            End If
            If objRes("Name") = "LiquiDose Flag & Receipt Laser - LDF100" Then
                blnFlag = True
            End If
            If objRes("Name") = "LiquiDose Flag & Receipt Thermal - LDF100-T" Then
                blnFlag = True
                blnThermal = True
            End If
        Next
        ' Cleared first, so entries from an earlier call never mix with this run.
        Form1.PrintList.Clear()
        ' The requested number of labels. It is compared against lngCount below and grows later by
        ' the log quantities.
        intLabelQty = Convert.ToInt16(frmPrint.nudLabel.Value)

        ' Defaults used when no field has Data "fxLID". The font size is held as a string, e.g.
        ' "7".
        strWrapperFont = ("Courier New")
        intWrapperFSize = ("7")
        strWrapperFColor = ("Black")
        strWrapperFStyle = ("Regular")
        ' If several fxLID fields exist, the last one sets the font name, size and colour. The
        ' style is only overwritten when bold or italic is set, so a plain later match keeps an
        ' earlier style.
        For lngCount = 0 To lstFields.Count - 1
            If lstFields(lngCount).Data = "fxLID" Then
                strWrapperFont = (lstFields(lngCount).FontName)
                intWrapperFSize = (lstFields(lngCount).FontSize)
                strWrapperFColor = (lstFields(lngCount).FontColor)
                If (lstFields(lngCount).FontBold = True) And (lstFields(lngCount).FontItalic = True) Then
                    strWrapperFStyle = ("BoldItalic")
                ElseIf (lstFields(lngCount).FontBold = True) Then
                    strWrapperFStyle = ("Bold")
                ElseIf (lstFields(lngCount).FontItalic = True) Then
                    strWrapperFStyle = ("Italic")
                End If
            End If
        Next
        dtNow = Now()
        intDayShift = 1

        ' Same pattern as above for the field with Data "fxDOD", feeding the FLID font arguments
        ' of every Print.
        strFLIDFont = ("Courier New")
        intFLIDFSize = ("7")
        strFLIDFColor = ("Black")
        strFLIDFStyle = ("Regular")
        For lngCount = 0 To lstFields.Count - 1
            If lstFields(lngCount).Data = "fxDOD" Then
                strFLIDFont = (lstFields(lngCount).FontName)
                intFLIDFSize = (lstFields(lngCount).FontSize)
                strFLIDFColor = (lstFields(lngCount).FontColor)
                If (lstFields(lngCount).FontBold = True) And (lstFields(lngCount).FontItalic = True) Then
                    strFLIDFStyle = ("BoldItalic")
                ElseIf (lstFields(lngCount).FontBold = True) Then
                    strFLIDFStyle = ("Bold")
                ElseIf (lstFields(lngCount).FontItalic = True) Then
                    strFLIDFStyle = ("Italic")
                End If
            End If
        Next

        For lngCount = 0 To lstFields.Count - 1

            ' Bar code paths stay empty unless BarCodeChange last succeeded for every bar code
            ' field. Empty strings then reach Print in the bar code positions.
            If blnPrintBarCode = True Then
                If lstFields(lngCount).Type = "BarCode" Then
                    ' For bar code fields, FontName holds the slot name and BackColor holds the
                    ' file name that BarCodeChange wrote. Label2 is stored in strBarCode3 and
                    ' Label3 in strBarCode2, and the Print calls below pass them in that order.
                    Select Case lstFields(lngCount).FontName
                        Case "Label1"
                            strBarCode1 = (strPathLocal & "Temp\BC\" & lstFields(lngCount).BackColor)
                        Case "Label2"
                            strBarCode3 = (strPathLocal & "Temp\BC\" & lstFields(lngCount).BackColor)
                        Case "Label3"
                            strBarCode2 = (strPathLocal & "Temp\BC\" & lstFields(lngCount).BackColor)
                        Case "Log1"
                            strBarCodeLog1 = (strPathLocal & "Temp\BC\" & lstFields(lngCount).BackColor)
                        Case "Log2"
                            strBarCodeLog2 = (strPathLocal & "Temp\BC\" & lstFields(lngCount).BackColor)
                    End Select
                End If
            End If
        Next

        ' Log images live at fixed names under the local Temp folder.
        strLogBarCode1 = (strPathLocal & "Temp\Log1.bmp")
        strLogBarCode2 = (strPathLocal & "Temp\Log2.bmp")
        ' The void and blank images come from the Resource folder and are prefixed by strName.
        ' Void marks an unused slot and blank leaves a slot empty.
        strBarCodeVoid = (strEXEPath & "Resource\" & strName & "void.bmp")
        strLogBarCode4 = (strEXEPath & "Resource\" & strName & "blank.bmp")

        ' lngCount is advanced inside the body, so one Print can cover several labels. For
        ' example, a flag layout with 4 labels produces only 2 Print objects.
        For lngCount = 1 To intLabelQty
            If blnFixedLog = False Then
                If blnFlag = True Then
                    ' Labels still to place, counting the current one. With 5 flag labels:
                    ' lngCount 1 has 5 left, so a pair is built and the count jumps to 3. Lngcount
                    ' 3 has 3 left, another pair follows, and the count jumps to 5. Lngcount 5 has
                    ' 1 left, so Case 1 builds the last entry.
                    Select Case intLabelQty - lngCount + 1
                        Case Is >= 2
                            objPrint = New Print(lngCount - 1, strLabel1, strLabel2, strLabel3, strLabel4, strLabel1, strLabel2, strLabel3, strLabel4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, "", "", strBarCode3, strBarCode2, "", "", blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                            lngCount = lngCount + 1
                        Case 1
                            ' A single label left over fills the second half with void and blank
                            ' images. intShift = 1 then lowers the filler count by one.
                            objPrint = New Print(lngCount - 1, strLabel1, strLabel2, strLabel3, strLabel4, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, "", "", strBarCode3, strBarCode2, "", "", blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                            intShift = 1
                    End Select
                Else
                    ' Non-flag, non-fixed-log layouts get one Print per label. Slots three to
                    ' eight use the blank image, and strBarCode3 goes in the last bar code
                    ' position.
                    objPrint = New Print(lngCount - 1, strLabel1, strLabel2, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, "", "", "", "", "", strBarCode3, blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                End If
            Else
                ' This layout packs up to five copies of strLabel1 into one Print. Slots with no
                ' label left receive the void image.
                If blnLD5000 = True Then
                    ' With 7 labels: lngCount 1 has 7 left, so five are packed and the count
                    ' reaches 6. Lngcount 6 has 2 left, so Case 2 packs two and voids three, and
                    ' the loop ends at 8.
                    Select Case intLabelQty - lngCount + 1
                        Case Is >= 5
                            objPrint = New Print(lngCount - 1, strLabel1, strLabel1, strLabel1, strLabel1, strLabel1, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, strBarCodeLog1, strBarCodeLog2, strBarCode1, strBarCode1, strBarCode1, strBarCode1, blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                            lngCount = lngCount + 4
                        Case 4
                            objPrint = New Print(lngCount - 1, strLabel1, strLabel1, strLabel1, strLabel1, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, strBarCodeLog1, strBarCodeLog2, strBarCode1, strBarCode1, strBarCode1, "", blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                            lngCount = lngCount + 3
                        Case 3
                            objPrint = New Print(lngCount - 1, strLabel1, strLabel1, strLabel1, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, strBarCodeLog1, strBarCodeLog2, strBarCode1, strBarCode1, "", "", blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                            lngCount = lngCount + 2
                        Case 2
                            objPrint = New Print(lngCount - 1, strLabel1, strLabel1, strBarCodeVoid, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, strBarCodeLog1, strBarCodeLog2, strBarCode1, "", "", "", blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                            lngCount = lngCount + 1
                        Case 1
                            objPrint = New Print(lngCount - 1, strLabel1, strBarCodeVoid, strBarCodeVoid, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, strBarCodeLog1, strBarCodeLog2, "", "", "", "", blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                    End Select
                ElseIf blnFlag = True Then
                    ' Same pairing as the non-fixed flag branch, but this one also passes the two
                    ' log bar code paths.
                    Select Case intLabelQty - lngCount + 1
                        Case Is >= 2
                            objPrint = New Print(lngCount - 1, strLabel1, strLabel2, strLabel3, strLabel4, strLabel1, strLabel2, strLabel3, strLabel4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, strBarCodeLog1, strBarCodeLog2, strBarCode3, strBarCode2, "", "", blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                            lngCount = lngCount + 1
                        Case 1
                            objPrint = New Print(lngCount - 1, strLabel1, strLabel2, strLabel3, strLabel4, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, strBarCodeLog1, strBarCodeLog2, strBarCode3, "", "", "", blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                            intShift = 1
                    End Select
                Else
                    ' strBarCode4 and strFlagBC are never assigned in this function, so they pass
                    ' empty strings.
                    objPrint = New Print(lngCount - 1, strLabel1, strLabel2, strLabel3, strLabel4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, strBarCode1, strBarCodeLog1, strBarCodeLog2, strBarCode4, strFlagBC, strBarCode2, strBarCode3, blnfxLIDon, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                End If
            End If
            ' Entries keep creation order. dtNow moves on one day per Print object, not per label,
            ' so paired or packed labels share one date.
            Form1.PrintList.Add(objPrint)
            dtNow = DateAdd(DateInterval.Day, intDayShift, dtNow)
        Next
        ' Log labels are only added when the definition does not fix its own log slots.
        If blnFixedLog = False Then
            If frmPrint.nudLog1.Value > 0 Then
                For intLogCount = 1 To Convert.ToInt16(frmPrint.nudLog1.Value)
                    ' Every log entry reuses lngCount - 1 from after the label loop as its index.
                    ' The wrapper flag is False and only the Log1 bar code is passed.
                    objPrint = New Print(lngCount - 1, strLog1, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, "", strBarCodeLog1, "", "", "", "", "", False, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                    Form1.PrintList.Add(objPrint)
                Next
            End If
            ' Log labels count toward page filling, so the filler below pads labels plus logs
            ' together.
            intLabelQty = Convert.ToInt16(intLabelQty + frmPrint.nudLog1.Value)
            If frmPrint.nudLog2.Value > 0 Then
                For intLogCount = 1 To Convert.ToInt16(frmPrint.nudLog2.Value)
                    objPrint = New Print(lngCount - 1, strLog2, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, "", "", strBarCodeLog2, "", "", "", "", False, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                    Form1.PrintList.Add(objPrint)
                Next
            End If
            intLabelQty = Convert.ToInt16(intLabelQty + frmPrint.nudLog2.Value)
        End If
        ' Rounds up to a whole number of pages. With intQtyPerPage = 10 and 13 labels, intFillQty
        ' goes from 10 to 20.
        intFillQty = intQtyPerPage
        While (intFillQty < intLabelQty)
            intFillQty = intFillQty + intQtyPerPage
        End While
        ' Continuing the example: 20 - 13 - 0 gives 7 filler entries. After an odd leftover in a
        ' flag layout, intShift makes it 6.
        intFillQty = intFillQty - intLabelQty - intShift
        ' Filler is skipped entirely for the five-per-entry layout and for thermal flag layouts.
        If (blnLD5000 = False) Then
            ' Only for definition ID 8, filler entries get an empty first log image path.
            If intSelectedLabel = 8 Then
                strLogBarCode1 = ""
            End If
            If (blnThermal = False) Then
                If intFillQty <> 0 Then
                    For lngCount = 1 To intFillQty
                        ' Fixed-log filler keeps both log bar code paths. Otherwise filler carries
                        ' no bar codes at all.
                        If blnFixedLog = True Then
                            objPrint = New Print(lngCount - 1, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, "", strBarCodeLog1, strBarCodeLog2, "", "", "", "", False, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)

                        Else
                            objPrint = New Print(lngCount - 1, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strBarCodeVoid, strBarCodeVoid, strLogBarCode4, strLogBarCode4, strLogBarCode1, strLogBarCode2, lngCount, "", "", "", "", "", "", "", False, strWrapperFont, intWrapperFSize, strWrapperFColor, strWrapperFStyle, Format(dtNow, strDateFormat), blnfxDODon, strFLIDFont, intFLIDFSize, strFLIDFColor, strFLIDFStyle)
                        End If
                        Form1.PrintList.Add(objPrint)
                        ' Flag entries hold two labels, so the count advances by two. 7 filler
                        ' slots give entries at 1, 3, 5 and 7, which is four Print objects.
                        If (blnFlag = True) Then
                            lngCount = lngCount + 1
                        End If
                    Next
                End If
            End If
        End If
        Return True
ErrCreateLabelQty:
        Return False
    End Function

    ''' <summary>
    ''' Opens the shape dialog modally, then marks the pattern as needing a save prompt and restarts
    ''' the idle timeout.
    ''' </summary>
    Private Sub btnTBbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBbox.Click
        frmShape.ShowDialog()
        blnPromptSavePattern = True
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Writes drawing edits back into lstFields by matching CurrentID to MetaDraw1.Current. Resize
    ''' and move set the save prompt and copy bounds, and Changed copies text for Text fields. For
    ''' bar code, fxLID and fxDOD fields, edits that leave the region stored in tblLabelDef are
    ''' undone.
    ''' </summary>
    Private Sub MetaDraw1_Change(ByVal sender As Object, ByVal e As WELRONEX.MetaDraw.ChangeEventArgs) Handles MetaDraw1.Change
        Dim lngCount As Int16
        ' Set on every change so the Undo(1) calls below have history to step back through.
        MetaDraw1.UndoLevels = 5
        If e.Type = WELRONEX.MetaDraw.ChangeType.Resized Then
            blnPromptSavePattern = True
            ' Polylines copy their bounds and font size without any region check.
            If MetaDraw1.ObjType = WELRONEX.MetaDraw.ObjectTypes.Polyline Then
                For lngCount = 0 To lstFields.Count - 1
                    If lstFields(lngCount).CurrentID = MetaDraw1.Current Then
                        lstFields(lngCount).Top = MetaDraw1.ObjTop
                        lstFields(lngCount).Left = MetaDraw1.ObjLeft
                        lstFields(lngCount).Bottom = MetaDraw1.ObjBottom
                        lstFields(lngCount).Right = MetaDraw1.ObjRight
                        lstFields(lngCount).FontSize = MetaDraw1.FontSize

                        ' After a resize, the field is redrawn through Controlled_Roman at the new
                        ' position and font size.
                        If lstFields(lngCount).Type = "Control-C" Then
                            Controlled_Roman(MetaDraw1.ObjTop, MetaDraw1.ObjLeft, lstFields(lngCount).CurrentID, MetaDraw1.FontSize)
                        End If
                    End If
                Next
            Else
                For lngCount = 0 To lstFields.Count - 1
                    If lstFields(lngCount).CurrentID = MetaDraw1.Current Then


                        ' These fields must stay inside the area given by the definition's Top,
                        ' Bottom, Left and Right columns.
                        If lstFields(lngCount).Type = "BarCode" Or lstFields(lngCount).Data = "fxLID" Or lstFields(lngCount).Data = "fxDOD" Then
                            Dim ds As OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE ID=?;", conn)
                            ds.SelectCommand.Parameters.AddWithValue("@ID", intSelectedLabel)
                            Dim rs As DataSet = New DataSet
                            Dim strPrefix As String = ""

                            If lstFields(lngCount).Type = "BarCode" Then
                                ' The notice appears once. blnResizeBarCode stays True afterwards,
                                ' and moving a bar code never shows it.
                                If blnResizeBarCode = False Then
                                    MsgBox("Resizing a bar code could cause it to be unreadable!" & vbCrLf & vbCrLf & "Please remember to always test a resized bar code with your scanner!", MsgBoxStyle.Information, "Bar Code Resize Notice!")
                                    blnResizeBarCode = True
                                End If
                                ' The bar code's slot name becomes a column prefix. FontName
                                ' "Log1" reads Log1Top, Log1Bottom, Log1Right and Log1Left, while
                                ' fxLID and fxDOD use the Label1 columns.
                                strPrefix = lstFields(lngCount).FontName
                            Else
                                strPrefix = "Label1"
                            End If
                            ds.Fill(rs, "tblLabelDef")
                            For Each Row As DataRow In rs.Tables("tblLabelDef").Rows
                                ' Each edge that crosses its limit undoes one step, so one change
                                ' can trigger up to four undos. For example, with Label1Top = 50
                                ' and ObjTop = 40, the first test undoes once.
                                If MetaDraw1.ObjTop < Row(strPrefix & "Top") Then
                                    MetaDraw1.Undo(1)
                                End If
                                If MetaDraw1.ObjBottom > Row(strPrefix & "Bottom") Then
                                    MetaDraw1.Undo(1)
                                End If
                                If MetaDraw1.ObjRight > Row(strPrefix & "Right") Then
                                    MetaDraw1.Undo(1)
                                End If
                                If MetaDraw1.ObjLeft < Row(strPrefix & "Left") Then
                                    MetaDraw1.Undo(1)
                                End If
                            Next
                        End If
                        ' Bounds are read after any undo, so lstFields stores the position the
                        ' drawing ended up with.
                        lstFields(lngCount).Top = MetaDraw1.ObjTop
                        lstFields(lngCount).Left = MetaDraw1.ObjLeft
                        lstFields(lngCount).Bottom = MetaDraw1.ObjBottom
                        lstFields(lngCount).Right = MetaDraw1.ObjRight
                    End If
                Next
            End If
        ElseIf e.Type = WELRONEX.MetaDraw.ChangeType.Moved Then
            ' Same region check as for resizing, without the bar code notice.
            blnPromptSavePattern = True
            For lngCount = 0 To lstFields.Count - 1
                If lstFields(lngCount).CurrentID = MetaDraw1.Current Then


                    If lstFields(lngCount).Type = "BarCode" Or lstFields(lngCount).Data = "fxLID" Or lstFields(lngCount).Data = "fxDOD" Then
                        Dim ds As OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE ID=?;", conn)
                        ds.SelectCommand.Parameters.AddWithValue("@ID", intSelectedLabel)
                        Dim rs As DataSet = New DataSet
                        Dim strPrefix As String = ""
                        If lstFields(lngCount).Type = "BarCode" Then
                            strPrefix = lstFields(lngCount).FontName
                        Else
                            strPrefix = "Label1"
                        End If
                        ds.Fill(rs, "tblLabelDef")
                        For Each Row As DataRow In rs.Tables("tblLabelDef").Rows
                            If MetaDraw1.ObjTop < Row(strPrefix & "Top") Then
                                MetaDraw1.Undo(1)
                            End If
                            If MetaDraw1.ObjBottom > Row(strPrefix & "Bottom") Then
                                MetaDraw1.Undo(1)
                            End If
                            If MetaDraw1.ObjRight > Row(strPrefix & "Right") Then
                                MetaDraw1.Undo(1)
                            End If
                            If MetaDraw1.ObjLeft < Row(strPrefix & "Left") Then
                                MetaDraw1.Undo(1)
                            End If
                        Next
                    End If
                    lstFields(lngCount).Top = MetaDraw1.ObjTop
                    lstFields(lngCount).Left = MetaDraw1.ObjLeft
                    lstFields(lngCount).Bottom = MetaDraw1.ObjBottom
                    lstFields(lngCount).Right = MetaDraw1.ObjRight
                    ' Control-C fields are redrawn at the moved position.
                    If lstFields(lngCount).Type = "Control-C" Then
                        Controlled_Roman(MetaDraw1.ObjTop, MetaDraw1.ObjLeft, lstFields(lngCount).CurrentID, MetaDraw1.FontSize)
                    End If
                End If
            Next
        ElseIf e.Type = WELRONEX.MetaDraw.ChangeType.Changed Then
            ' Only Text fields take their Data from the drawing. Other field types ignore this
            ' change type.
            blnPromptSavePattern = True
            For lngCount = 0 To lstFields.Count - 1
                If lstFields(lngCount).CurrentID = MetaDraw1.Current Then
                    If lstFields(lngCount).Type = "Text" Then
                        lstFields(lngCount).Data = MetaDraw1.Text
                    End If
                End If
            Next
        End If
        ResetTimeOut()
    End Sub
    Private Sub MetaDraw1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MetaDraw1.LostFocus
    End Sub

    ''' <summary>
    ''' Selects the drawn object whose field Data equals the text box's Tag.
    ''' </summary>
    Private Sub Lines_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtLine1.GotFocus, txtLine2.GotFocus, txtLine3.GotFocus, txtLine4.GotFocus, txtLine5.GotFocus, txtLine6.GotFocus, txtLine9.GotFocus, txtLine10.GotFocus, txtLine11.GotFocus, txtLine12.GotFocus, txtLine13.GotFocus
        ' Any error is skipped, and the handler continues with the next statement.
        On Error Resume Next
        Dim intCount As Int16
        ' Object 1 is current and nothing is selected before the search, so an unmatched Tag
        ' leaves no selection. With several matches, the last one wins.
        MetaDraw1.Current = 1
        MetaDraw1.ObjSelected = False
        For intCount = 0 To lstFields.Count - 1
            If CType(sender, TextBox).Tag = lstFields(intCount).Data Then
                MetaDraw1.Current = lstFields(intCount).CurrentID
                MetaDraw1.ObjSelected = True
            End If
        Next
        txtStatus.Text = ""
    End Sub
    ''' <summary>
    ''' Same selection as for the text boxes, but for the two date pickers, and txtStatus is left
    ''' unchanged.
    ''' </summary>
    Private Sub LinesDTP_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    dtpExpDate.GotFocus, dtpExpTime.GotFocus
        On Error Resume Next
        Dim intCount As Int16
        MetaDraw1.Current = 1
        MetaDraw1.ObjSelected = False
        For intCount = 0 To lstFields.Count - 1
            If CType(sender, DateTimePicker).Tag = lstFields(intCount).Data Then
                MetaDraw1.Current = lstFields(intCount).CurrentID
                MetaDraw1.ObjSelected = True
            End If
        Next
    End Sub
    Private Sub txt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    txtLine1.KeyDown, txtLine2.KeyDown, txtLine3.KeyDown, txtLine4.KeyDown, txtLine5.KeyDown, txtLine6.KeyDown, txtLine9.KeyDown, txtLine10.KeyDown, txtLine11.KeyDown, txtLine12.KeyDown, txtLine13.KeyDown
        ' F12 opens the auto-text dialog positioned 100 pixels from the form's corner, passing the
        ' sending box and clearing edit mode.
        If e.KeyCode = Keys.F12 Then
            curX = 100 + Me.Left
            curY = 100 + Me.Top
            frmAutoText.btnSender = sender
            frmAutoText.blnEditMode = False
            frmAutoText.ShowDialog()
        End If
        ResetTimeOut()
    End Sub
    ''' <summary>
    ''' Copies the box's text into the matching drawn object, then rebuilds bar codes, since their
    ''' data may come from these lines. txtLine18 is handled here but not in the focus or key
    ''' handlers.
    ''' </summary>
    Private Sub Lines_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    txtLine1.TextChanged, txtLine2.TextChanged, txtLine3.TextChanged, txtLine4.TextChanged, txtLine5.TextChanged, txtLine6.TextChanged, txtLine9.TextChanged, txtLine10.TextChanged, txtLine11.TextChanged, txtLine12.TextChanged, txtLine13.TextChanged, txtLine18.TextChanged
        On Error Resume Next
        Dim intCount As Int16
        ' Report mode leaves both the drawing and the bar codes untouched.
        If strMode = "Report" Then Exit Sub
        For intCount = 0 To lstFields.Count - 1
            If CType(sender, TextBox).Tag = lstFields(intCount).Data Then
                MetaDraw1.Current = lstFields(intCount).CurrentID
                MetaDraw1.Text = CType(sender, TextBox).Text
            End If
        Next
        ' With blnFormulary True, bar code pictures are not rebuilt on typing.
        If blnFormulary = False Then
            BarCodeChange()
        End If
    End Sub

    ''' <summary>
    ''' Recreates every bar code field's picture in the drawing and records whether each bar code
    ''' could be built. It also stores the name or data that CreateLabelQty later uses as the bar
    ''' code file name. Errors are skipped, so a failing step moves on to the next statement.
    ''' </summary>
    Private Sub BarCodeChange()
        On Error Resume Next
        Dim lngCount As Int16
        Dim iNumber As Int16
        Dim intSymb As Int16
        Dim intBCWidth As Int16
        Dim intbCHeight As Int16
        Dim blnReturn As Boolean
        Dim blnAllGood As Boolean = True

        If strMode = "Report" Then Exit Sub
        ' Stays True only if at least one bar code field exists in lstFields.
        blnBarCodeExists = False
        For lngCount = 0 To lstFields.Count - 1
            If lstFields(lngCount).Type = "BarCode" Then
                blnBarCodeExists = True
                ' Fixed arguments passed to MakeBarCode. The module count comes from tBarTest.
                iNumber = tBarTest.CountModules
                intSymb = 50
                intBCWidth = 203
                intbCHeight = 203
                MetaDraw1.Current = lstFields(lngCount).CurrentID
                ' The old picture is removed and a new one is added below, so the field's drawing
                ' ID changes.
                MetaDraw1.RemoveObject(WELRONEX.MetaDraw.ObjHandle.Current)


                blnReturn = MakeBarCode(iNumber, intSymb, intBCWidth, intbCHeight, MetaDraw1.Current, GetBarCodeData(lstFields(lngCount).PatternID), lstFields(lngCount).PatternID, lstFields(lngCount).Order, lstFields(lngCount).FontName)
                ' This stays True only while every bar code field so far has succeeded.
                ' CreateLabelQty adds bar code images only when it is True.
                blnAllGood = blnAllGood And blnReturn
                ' Only assigned inside this loop, so with no bar code fields blnPrintBarCode keeps
                ' its earlier value.
                blnPrintBarCode = blnAllGood
                If blnReturn = True Then
                    ' The drawing shows a placeholder picture rather than the bar code, chosen by
                    ' whether MakeBarCode succeeded.
                    MetaDraw1.LoadPicture(strEXEPath & "Resource\BC\BarCodeGood.jpg")
                Else
                    MetaDraw1.LoadPicture(strEXEPath & "Resource\BC\BarCodeBad.jpg")
                End If
                MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Picture, lstFields(lngCount).Left, lstFields(lngCount).Top, lstFields(lngCount).Right, lstFields(lngCount).Bottom)
                ' Stores the new ID so the focus, text and change handlers still find this field.
                lstFields(lngCount).CurrentID = MetaDraw1.Current
                ' BackColor holds a file name, not a colour. For "Image" fields it is
                ' intFormularyItem plus the slot name plus ".jpg", and otherwise it is the bar
                ' code data. CreateLabelQty appends it to Temp\BC\.
                If lstFields(lngCount).FontColor = "Image" Then
                    lstFields(lngCount).BackColor = intFormularyItem & lstFields(lngCount).FontName & ".jpg"
                Else
                    lstFields(lngCount).BackColor = GetBarCodeData(lstFields(lngCount).PatternID)
                End If
                MetaDraw1.ObjSelected = False
            End If
        Next
    End Sub

End Class
