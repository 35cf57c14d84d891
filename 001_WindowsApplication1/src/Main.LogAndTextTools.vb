Imports System
Imports System.Data
Imports System.Data.OleDb

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one INSERT for strTable from the form's fields and frmPrint's quantity spinners, then
    ''' runs it on conn, which must already be open. The column list and the value list are built in
    ''' parallel, so every column added under a condition needs a value added under the same
    ''' condition, in the same order.
    ''' </summary>
    Public Sub WriteLog(ByVal strTable As String)
        ' For this one license value, the approval data come from the frmPumpVerify dialog when
        ' blnVerify is set. Otherwise placeholder approver, time and operation text are set. These
        ' values feed the Line6 value and the approval values further down.
        If strLicense = "092992.MLT" Then
            If blnVerify = True Then
                frmPumpVerify.blnVerifyFromPrint = True
                frmPumpVerify.ShowDialog()
            Else
                strApprovedBy = "XXX"
                dteApprovedOn = Format(Now, strDateFormat & " " & strTimeFormat)
                strVerifyOperation = "PRINT - VERIFY OFF"
            End If
        End If

        Dim strSQL As String
        Dim CMD As OleDbCommand
        Dim blnApproved As Boolean

        strSQL = "INSERT INTO " & strTable & " ([Medication], [Line2], [Line3], [Line4], "
        strSQL = strSQL & "[Line5], [Line6], [ExpDate], [Note1], [Note2], "
        strSQL = strSQL & "[Note3], [Note4], [Note5], [MfgExp], [NarcType], "
        strSQL = strSQL & "[Label], [Pattern],"
        ' ExpTime is included only while the picker is visible. The value at the matching step
        ' uses the same test, so Visible must not change between the two steps or the column and
        ' value counts will differ.
        If dtpExpTime.Visible = True Then strSQL = strSQL & "[ExpTime], "
        strSQL = strSQL & "[PkgdBy], [PkgdOn], "
        strSQL = strSQL & "[ApprovedBy], "
        ' There are three approval layouts. Print mode with CheckRights above 1 writes ApprovedBy
        ' and Approved, with no ApprovedOn. Print mode with 1 or less writes all three columns.
        ' Any other mode also writes all three.
        If strMode = "Print" Then
            If CheckRights("Workflow", "Post-Check") > 1 Then
                strSQL = strSQL & "[Approved], " 'if no post check then no check required
            Else
                strSQL = strSQL & "[ApprovedOn], [Approved], " 'if no post check then self approve
            End If
        Else
            strSQL = strSQL & "[ApprovedOn], [Approved], " 'post check
        End If

        ' From here values are appended in exactly the column order above, and each text value is
        ' wrapped in single quotes.
        strSQL = strSQL & "[QtyLabel], [QtyLog1], [QtyLog2]) VALUES ("
        strSQL = strSQL & "'" & NixApos(txtLine1.Text) & "', "
        strSQL = strSQL & "'" & NixApos(txtLine2.Text) & "', "
        strSQL = strSQL & "'" & NixApos(txtLine3.Text) & "', "
        strSQL = strSQL & "'" & NixApos(txtLine4.Text) & "', "
        strSQL = strSQL & "'" & NixApos(txtLine5.Text) & "', "
        ' Under this license the Line6 column stores the verify operation text instead of
        ' txtLine6.
        If strLicense = "092992.MLT" Then
            strSQL = strSQL & "'" & NixApos(strVerifyOperation) & "', "
        Else
            strSQL = strSQL & "'" & NixApos(txtLine6.Text) & "', "
        End If
        ' Date values use # delimiters. ExpDate is built with strDateFormat, while MfgExp is built
        ' with DateLiteral, so the two dates can be written differently.
        strSQL = strSQL & "#" & Format(dtpExpDate.Value, strDateFormat) & "#, "
        strSQL = strSQL & "'" & NixApos(txtLine9.Text) & "', "
        strSQL = strSQL & "'" & NixApos(txtLine10.Text) & "', "
        strSQL = strSQL & "'" & NixApos(txtLine11.Text) & "', "
        strSQL = strSQL & "'" & NixApos(txtLine12.Text) & "', "
        strSQL = strSQL & "'" & NixApos(txtLine13.Text) & "', "
        strSQL = strSQL & "#" & DateLiteral(dtpMfgExp.Value) & "#, "
        ' TranslateNone is applied to cboLine15 here, as it is in GetDataField and ClearFields.
        strSQL = strSQL & "'" & NixApos(TranslateNone(cboLine15.Text)) & "', "
        strSQL = strSQL & "'" & NixApos(cboTBLabel.Text) & "', "
        strSQL = strSQL & "'" & NixApos(cboTBpattern.Text) & "', "
        If dtpExpTime.Visible = True Then
            strSQL = strSQL & "#" & Format(dtpExpTime.Value, strTimeFormat) & "#,"
        End If
        strSQL = strSQL & "'" & NixApos(txtLine19.Text) & "',"
        ' PkgdOn is always the time of the insert, not a value from the form.
        strSQL = strSQL & "#" & Format(Now, strDateFormat & " " & strTimeFormat) & "#,"
        ' These branches mirror the column branches above. The license test only matters outside
        ' Print mode, where it picks the verify data over the current user and the current time.
        If strMode = "Print" Then
            If CheckRights("Workflow", "Post-Check") > 1 Then
                strSQL = strSQL & "'', " 'no post check
            Else
                strSQL = strSQL & "'" & NixApos(strApprovedBy) & "', #" & dteApprovedOn & "#, " 'self approve
            End If
        ElseIf strLicense = "092992.MLT" Then
            strSQL = strSQL & "'" & NixApos(strApprovedBy) & "', #" & dteApprovedOn & "#, " 'post check MLT
        Else
            strSQL = strSQL & "'" & NixApos(strCurrentUserID) & "', #" & Format(Now, strDateFormat & " " & strTimeFormat) & "#, " 'post check
        End If

        ' With CheckRights returning 2, Approved is False, and in Print mode ApprovedBy is an
        ' empty string. With 1, Approved is True and the record counts as self-approved.
        If CheckRights("Workflow", "Post-Check") > 1 Then
            blnApproved = False 'if no post check then no approval required
        Else
            blnApproved = True
        End If
        ' The Boolean and the three spinner values are concatenated as text, unquoted, so they
        ' reach the SQL as literals.
        strSQL = strSQL & "" & blnApproved & ", "
        strSQL = strSQL & "" & frmPrint.nudLabel.Value & ", "
        strSQL = strSQL & "" & frmPrint.nudLog1.Value & ", "
        strSQL = strSQL & "" & frmPrint.nudLog2.Value & ");"
        CMD = New OleDbCommand(strSQL, conn)
        CMD.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Takes the largest LabelID in strTable as the row just written, so it belongs right after
    ''' WriteLog's insert into the same table. It copies four temporary bitmaps into the network Log
    ''' folder under names built from that ID, then stores their paths on that row. On Error Resume
    ''' Next skips any failing line, so later steps still run after an earlier one fails.
    ''' </summary>
    Private Sub SaveLogImage(ByVal strTable As String)
        On Error Resume Next

        Dim strNextID As String
        Dim strSQL As String
        Dim CMD As OleDbCommand
        Dim DA As OleDbDataAdapter
        Dim DS As DataSet

        strNextID = ""
        DA = New OleDbDataAdapter("SELECT Max(LabelID) AS MaxOfLabelID FROM " & strTable & ";", conn)
        DS = New DataSet
        Dim strLocalPath As String
        strLocalPath = strPathLocal
        DA.Fill(DS, strTable)
        Dim drCurrent As DataRow
        ' The Max query returns one row, so the loop sets strNextID once. It stays an empty string
        ' if the query fails.
        For Each drCurrent In DS.Tables(strTable).Rows
            strNextID = drCurrent.Item("MaxOfLabelID")
        Next

        ' The copied names use the ID plus a slot suffix; for example, ID 57 gives Log\57L1.milt
        ' through Log\57L4.milt. strPathLocal and strPathNet are joined straight to folder names,
        ' so both must end with a separator.
        FileCopy(strLocalPath & "Temp\ccctestHOLD.bmp", strPathNet & "Log\" & strNextID & "L1.milt")
        FileCopy(strLocalPath & "Temp\ccctest2HOLD.bmp", strPathNet & "Log\" & strNextID & "L2.milt")
        FileCopy(strLocalPath & "Temp\Log1HOLD.bmp", strPathNet & "Log\" & strNextID & "L3.milt")
        FileCopy(strLocalPath & "Temp\Log2HOLD.bmp", strPathNet & "Log\" & strNextID & "L4.milt")

        strSQL = "UPDATE " & strTable & " SET [Image1] = '"
        strSQL = strSQL & strPathNet & "Log\" & strNextID & "L1.milt', "
        ' Image2 points at its own copied file only for the four listed label types. Every other
        ' type points at BLANK.jpg, although the L2 file was still copied.
        Select Case cboTBLabel.Text
            Case "LiquiDose Butterfly Thermal - LD6000/6100", "LiquiDose Butteryfly Laser - LD6200", _
                 "Line Tracing Laser - LT7000", "Line Tracing Thermal - LT7000"
                strSQL = strSQL & "[Image2] = '" & strPathNet & "Log\" & strNextID & "L2.milt', "
            Case Else
                strSQL = strSQL & "[Image2] = '" & strPathNet & "Log\BLANK.jpg', "
        End Select
        strSQL = strSQL & "[Image3] = '" & strPathNet & "Log\" & strNextID & "L3.milt', "
        ' Image4 works the other way round: the two listed types get BLANK.jpg, and all others get
        ' the L4 file.
        Select Case cboTBLabel.Text
            Case "Mini-LiquiDose Thermal - LD5000 Series", "ZalnoTra Lid Label Thermal - MD270/280 Series"
                strSQL = strSQL & "[Image4] = '" & strPathNet & "Log\BLANK.jpg' "
            Case Else
                strSQL = strSQL & "[Image4] = '" & strPathNet & "Log\" & strNextID & "L4.milt' "
        End Select
        ' LabelID is appended unquoted as a number.
        strSQL = strSQL & "WHERE [LabelID] = "
        strSQL = strSQL & strNextID
        strSQL = strSQL & ";"

        CMD = New OleDbCommand(strSQL, conn)
        CMD.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Empties the text fields, clears the formulary item and sets cboLine15 to the translated
    ''' "(None)".
    ''' </summary>
    Public Sub ClearFields()
        intFormularyItem = Nothing
        txtLine1.Text = ""
        txtLine2.Text = ""
        txtLine3.Text = ""
        txtLine4.Text = ""
        txtLine5.Text = ""
        txtLine6.Text = ""
        ' Each picker keeps its date but is first set to a different value. Assigning the saved
        ' value back is therefore a real change, not a repeat of the current value.
        Dim dteDate As Date = dtpExpDate.Value
        dtpExpDate.Value = "1/1/1900"
        dtpExpDate.Value = dteDate
        Dim dteTime As Date = dtpExpTime.Value
        dtpExpTime.Value = "1/1/1900"
        dtpExpTime.Value = dteTime
        txtLine9.Text = ""
        txtLine10.Text = ""
        txtLine11.Text = ""
        txtLine12.Text = ""
        txtLine13.Text = ""
        cboLine15.Text = TranslateNone("(None)")
    End Sub

    ''' <summary>
    ''' Each tooltip text goes through TranslateText, so tooltips appear in the active language.
    ''' </summary>
    Private Sub SetToolTips()
        Dim tt1 As New ToolTip
        tt1.SetToolTip(Me.btnTBbold, TranslateText("Bold"))
        tt1.SetToolTip(Me.btnTBdelete, TranslateText("Delete"))
        tt1.SetToolTip(Me.btnTBtext, TranslateText("Add Fixed Text"))
        tt1.SetToolTip(Me.btnTBunderline, TranslateText("Underline"))
        tt1.SetToolTip(Me.btnTBsave, TranslateText("Pattern Menu"))
        tt1.SetToolTip(Me.btnTBcolor, TranslateText("Text Color"))
        tt1.SetToolTip(Me.btnTBitalic, TranslateText("Italics"))
        tt1.SetToolTip(Me.cboTBfont, TranslateText("Font"))
        tt1.SetToolTip(Me.cboTBsize, TranslateText("Font Size"))
        tt1.SetToolTip(Me.btnTBbox, TranslateText("Add Shape"))
        tt1.SetToolTip(Me.btnTBbarcode, TranslateText("Add Bar Code"))
        tt1.SetToolTip(Me.btnTBimage, TranslateText("Add Image"))
        tt1.SetToolTip(Me.cboTBzoom, TranslateText("Zoom"))
        tt1.SetToolTip(Me.btnTBRotate, TranslateText("Rotate"))
        tt1.SetToolTip(Me.btnTBbringforward, TranslateText("Bring to Front"))
        tt1.SetToolTip(Me.btnTBsendback, TranslateText("Send to Back"))
        tt1.SetToolTip(Me.btnTBfillColor, TranslateText("Fill Color"))
        tt1.SetToolTip(Me.btnTBleft, TranslateText("Align Left"))
        tt1.SetToolTip(Me.btnTBright, TranslateText("Align Right"))
        tt1.SetToolTip(Me.btnTBlineColor, TranslateText("Line Color"))
        tt1.SetToolTip(Me.btnTBcenter, TranslateText("Align Center"))
        tt1.SetToolTip(Me.btnTBfX, TranslateText("Function"))
    End Sub

    Private Sub Main_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        'This retrieves the existing fonts installed on the users machine at runtime so a
        '   design change in one font does not screw up the others.
        Dim theFontNames() As FontFamily

        ' Paint runs often, but the Count check below fills the font list only on the first paint.
        ' Later paints still query the font families.
        theFontNames = FontFamily.GetFamilies(e.Graphics)

        If Me.cboTBfont.Items.Count = 0 Then
            Dim onefamily As FontFamily
            For Each onefamily In theFontNames
                cboTBfont.Items.Add(onefamily.Name)
            Next
            ' Arial is the default choice once the list is filled.
            cboTBfont.Text = "Arial"
        End If
    End Sub

    Private Sub btnTBtext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBtext.Click
        frmText.ShowDialog()
        ' The pattern is marked changed after the dialog closes, whatever the dialog did.
        blnPromptSavePattern = True
        Call ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Applies the chosen font to the selected drawing object and copies it into the matching
    ''' lstFields entry, so the field keeps its font when it is rebuilt elsewhere. While blnNoChange
    ''' is set the handler does nothing, which lets code set the combo without touching the
    ''' selection. Entries of type Control-C are left alone.
    ''' </summary>
    Private Sub cboTBfont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTBfont.SelectedIndexChanged
        On Error Resume Next

        Dim intCount As Short

        If blnNoChange = True Then Exit Sub

        ' intCount is a Short, so the loop assumes fewer than 32768 fields.
        For intCount = 0 To lstFields.Count - 1
            If lstFields.Item(intCount).CurrentID = MetaDraw1.Current Then
                If lstFields.Item(intCount).Type <> "Control-C" Then
                    If lstFields.Item(intCount).CurrentID = MetaDraw1.Current Then
                        MetaDraw1.FontName = cboTBfont.Text
                        lstFields.Item(intCount).FontName = MetaDraw1.FontName
                        blnPromptSavePattern = True
                    End If
                End If
            End If
        Next

    End Sub

    Private Sub cboTBsize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTBsize.SelectedIndexChanged
        On Error Resume Next

        Dim intCount As Short

        If blnNoChange = True Then Exit Sub

        For intCount = 0 To lstFields.Count - 1
            If lstFields.Item(intCount).CurrentID = MetaDraw1.Current Then
                If lstFields.Item(intCount).Type <> "Control-C" Then
                    ' The combo text is converted to a number. Text that cannot convert raises an
                    ' error that On Error Resume Next skips, and the list entry then gets whatever
                    ' FontSize the control still holds.
                    MetaDraw1.FontSize = cboTBsize.Text
                    lstFields.Item(intCount).FontSize = MetaDraw1.FontSize
                    blnPromptSavePattern = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Only DataField, Text and Function entries can be bolded. The button border shows the new
    ''' state, 1 for on and 0 for off. The state is stored in the list entry so that the arrow-key
    ''' rebuild can reapply it.
    ''' </summary>
    Private Sub btnTBbold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBbold.Click
        'bold text or data field
        On Error Resume Next

        Dim intCount As Short

        For intCount = 0 To lstFields.Count - 1
            If lstFields.Item(intCount).Type = "DataField" Or lstFields.Item(intCount).Type = "Text" Or lstFields.Item(intCount).Type = "Function" Then
                If lstFields.Item(intCount).CurrentID = MetaDraw1.Current Then
                    If MetaDraw1.FontBold = False Then
                        MetaDraw1.FontBold = True
                        btnTBbold.FlatAppearance.BorderSize = 1
                    Else
                        MetaDraw1.FontBold = False
                        btnTBbold.FlatAppearance.BorderSize = 0
                    End If
                    lstFields.Item(intCount).FontBold = MetaDraw1.FontBold
                    blnPromptSavePattern = True
                End If
            End If
        Next
        Call ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Underline skips Control-C entries. A Function whose Data is fxLID makes the whole handler
    ''' exit, so nothing changes and the idle timer is not reset either.
    ''' </summary>
    Private Sub btnTBunderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBunderline.Click
        'underline text or data field
        On Error Resume Next

        Dim intCount As Short

        For intCount = 0 To lstFields.Count - 1
            If lstFields.Item(intCount).Type <> "Control-C" Then
                If lstFields.Item(intCount).CurrentID = MetaDraw1.Current Then
                    If lstFields.Item(intCount).Type = "Function" Then
                        If lstFields.Item(intCount).Data = "fxLID" Then Exit Sub
                    End If
                    If MetaDraw1.FontUnderline = False Then
                        MetaDraw1.FontUnderline = True
                        btnTBunderline.FlatAppearance.BorderSize = 1
                    Else
                        MetaDraw1.FontUnderline = False
                        btnTBunderline.FlatAppearance.BorderSize = 0
                    End If
                    lstFields.Item(intCount).FontUnderline = MetaDraw1.FontUnderline
                    blnPromptSavePattern = True
                End If
            End If
        Next
        Call ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Italic follows the same toggle pattern as underline, but has no fxLID exclusion.
    ''' </summary>
    Private Sub btnTBitalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBitalic.Click
        'italized text or data field
        On Error Resume Next

        Dim intCount As Short

        For intCount = 0 To lstFields.Count - 1
            If lstFields.Item(intCount).Type <> "Control-C" Then
                If lstFields.Item(intCount).CurrentID = MetaDraw1.Current Then
                    If MetaDraw1.FontItalic = False Then
                        MetaDraw1.FontItalic = True
                        btnTBitalic.FlatAppearance.BorderSize = 1
                    Else
                        MetaDraw1.FontItalic = False
                        btnTBitalic.FlatAppearance.BorderSize = 0
                    End If
                    lstFields.Item(intCount).FontItalic = MetaDraw1.FontItalic
                    blnPromptSavePattern = True
                End If
            End If
        Next
        Call ResetTimeOut()
    End Sub

    Private Sub cboTBzoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTBzoom.SelectedIndexChanged
        LabelArea_Zoom()
    End Sub

    ''' <summary>
    ''' "Fit" scales the drawing to the window. Any other text is read as a percentage; for example,
    ''' "150" gives a ZoomFactor of 1.5. Text that does not convert is skipped and leaves the
    ''' previous factor in place.
    ''' </summary>
    Private Sub LabelArea_Zoom()
        On Error Resume Next

        Select Case cboTBzoom.Text
            Case "Fit"
                MetaDraw1.AutoScale = WELRONEX.MetaDraw.AutoScaleMode.FitToWindow
            Case "100% (Actual Size)"
                MetaDraw1.AutoScale = WELRONEX.MetaDraw.AutoScaleMode.User
                MetaDraw1.ZoomFactor = 1
            Case Else
                MetaDraw1.AutoScale = WELRONEX.MetaDraw.AutoScaleMode.User
                MetaDraw1.ZoomFactor = cboTBzoom.Text / 100
        End Select

    End Sub

    ''' <summary>
    ''' Keeps lblAd over the banner area, to the right of the logo, whenever the form resizes.
    ''' </summary>
    Private Sub Main_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        lblAd.Left = tlpMain.Left + pbxLogo.Width
        lblAd.Top = tlpMain.Top
        lblAd.Height = tlpBanner.Height
        lblAd.Width = tlpBanner.Width
    End Sub

    ''' <summary>
    ''' Deletes the selected drawing object and its lstFields entry. Deletion is refused for barcode
    ''' entries and whenever the current object number is 1.
    ''' </summary>
    Private Sub btnTBdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBdelete.Click
        'delete line or shape
        On Error Resume Next

        '   do not allow to delete border and box if have barcode or drug image - MetaDraw 1
        If MetaDraw1.ObjNumber = 1 Then Exit Sub

        Dim intCount, intCount2, intRemove As Short
        Dim intSave As Integer = MetaDraw1.Current
        intRemove = -1

        '....do not allow to change barcode
        For intCount = 0 To lstFields.Count - 1
            If lstFields.Item(intCount).CurrentID = MetaDraw1.Current Then
                If lstFields.Item(intCount).Type = "BarCode" Then
                    Exit Sub
                End If
            End If
        Next

        ' A Control-C entry is linked to the entry whose Data equals its CurrentID as text, and
        ' that linked entry is deleted as well. If the linked entry sits earlier in the list, the
        ' index to remove shifts down; for example, a Control-C at 3 with its link at 1 is removed
        ' at 2.
        For intCount = 0 To lstFields.Count - 1
            If lstFields.Item(intCount).CurrentID = MetaDraw1.Current Then
                intRemove = intCount
                If lstFields.Item(intCount).Type = "Control-C" Then
                    For intCount2 = 0 To lstFields.Count - 1
                        If lstFields.Item(intCount).CurrentID.ToString = lstFields.Item(intCount2).Data Then
                            MetaDraw1.RemoveObject(lstFields.Item(intCount2).CurrentID)
                            lstFields.RemoveAt(intCount2)
                            If intCount2 < intRemove Then intRemove = intRemove - 1
                            Exit For
                        End If
                    Next
                End If
                ' Restores the original selection after removing the linked object, so the final
                ' RemoveObject deletes the object the user chose.
                MetaDraw1.Current = intSave
                Exit For
            End If
        Next

        MetaDraw1.RemoveObject(WELRONEX.MetaDraw.ObjHandle.Current)
        ' If no list entry matched, the drawing object is still removed and the list is left
        ' unchanged.
        If intRemove >= 0 Then lstFields.RemoveAt(intRemove)

        Call ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Maps a label button name to that field's current display value. Names not listed, such as
    ''' btnLabel16, return an empty string.
    ''' </summary>
    Private Function GetDataField(ByVal strFieldName As String) As String
        GetDataField = ""
        Select Case strFieldName
            Case "btnLabel1"
                GetDataField = txtLine1.Text
            Case "btnLabel2"
                GetDataField = txtLine2.Text
            Case "btnLabel3"
                GetDataField = txtLine3.Text
            Case "btnLabel4"
                GetDataField = txtLine4.Text
            Case "btnLabel5"
                GetDataField = txtLine5.Text
            Case "btnLabel6"
                GetDataField = txtLine6.Text
            Case "btnLabel7"
                ' Both dates use strDateFormat and the time uses strTimeFormat, so what is shown
                ' matches the formats WriteLog uses for ExpDate and ExpTime.
                GetDataField = Format(dtpExpDate.Value, strDateFormat)
            Case "btnLabel8"
                GetDataField = Format(dtpExpTime.Value, strTimeFormat)
            Case "btnLabel9"
                GetDataField = txtLine9.Text
            Case "btnLabel10"
                GetDataField = txtLine10.Text
            Case "btnLabel11"
                GetDataField = txtLine11.Text
            Case "btnLabel12"
                GetDataField = txtLine12.Text
            Case "btnLabel13"
                GetDataField = txtLine13.Text
            Case "btnLabel14"
                GetDataField = Format(dtpMfgExp.Value, strDateFormat)
            Case "btnLabel15"
                GetDataField = TranslateNone(cboLine15.Text)
            Case "btnLabel18"
                GetDataField = txtLine18.Text
            Case "btnLabel19"
                GetDataField = txtLine19.Text
        End Select

    End Function

End Class
