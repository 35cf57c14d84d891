' Loads one label record from the table for the current mode into the editor's text boxes, pickers
' and MetaDraw canvas, and opens the color dialog for the toolbar color buttons. Formulary_Select
' picks the table from strMode, fills the controls, and then splits by mode. In Report and
' Post-Check it hands the row to LoadLogImages, which places saved images and quantity and
' approval text using the layout rows in tblLabelDef. In Print and Pre-Check it draws the quantity
' text itself, using GetQtyLocation for each coordinate. All of it works through shared form state
' such as conn, strMode, blnFormulary and MetaDraw1.
Imports System.IO.StringReader
Imports System.Windows.Forms
Imports WELRONEX.MetaDraw
Imports WELRONEX.MetaDevice
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strName must hold a numeric LabelID, since it is converted with CInt for the query
    ''' parameter.
    ''' </summary>
    Public Sub Formulary_Select(ByVal strName As String)
        ' Any failing statement is skipped and the next one runs. So a DBNull column that cannot
        ' convert to the target type leaves that control as it was after ClearFields.
        On Error Resume Next
        Dim strSQL As String
        Dim strTable As String
        'Select Case to set table based on current mode
        Select Case strMode
            ' Report and Post-Check both read tblLog, and any unlisted mode falls back to tblLabel
            ' as Create does.
            Case "Create"
                strTable = "tblLabel"
            Case "Report"
                strTable = "tblLog"
            Case "Print"
                strTable = "tblLabelPrint"
            Case "Pre-Check"
                strTable = "tblLabelApprove"
            Case "Post-Check"
                strTable = "tblLog"
            Case Else
                strTable = "tblLabel"
        End Select
        strSQL = "SELECT * FROM " & strTable & " WHERE LabelID = ?;"
        ' OleDb binds the "?" placeholder by position, so the single parameter added next fills
        ' the LabelID condition.
        Dim dadSQL As New OleDb.OleDbDataAdapter("SELECT * FROM " & strTable & " WHERE LabelID = ?;", conn)
        dadSQL.SelectCommand.Parameters.AddWithValue("?", CInt(strName))
        Dim dstRecords As New DataSet()
        'set formulary selected to true and fill data set
        blnFormulary = True
        dadSQL.Fill(dstRecords, strTable)

        'Call clear fields macro to set all records to blank
        ClearFields()
        ' Print and Pre-Check start from zeroed counters, so a record with no quantities does not
        ' inherit the previous record's counts.
        If strMode = "Print" Or strMode = "Pre-Check" Then
            frmPrint.nudLabel.Value = frmPrint.nudLabel.Minimum
            frmPrint.nudLog1.Value = frmPrint.nudLog1.Minimum
            frmPrint.nudLog2.Value = frmPrint.nudLog2.Minimum
            intPrintPattern = 0
        End If
        'transfer database fields to control values
        Dim datRows As DataRow
        Dim strAppBy As String, strAppOn As String, strRejectedReason As String, strRejectedComment As String
        ' LabelID is the key, so normally one row is returned. With several rows, the last row's
        ' values win for every control.
        For Each datRows In dstRecords.Tables(strTable).Rows
            cboTBLabel.Text = datRows.Item("Label")
            cboTBpattern.Text = datRows.Item("Pattern")
            ' A non-empty DefaultLabel overrides both Label and Pattern chosen just above.
            If Len(datRows.Item("DefaultLabel")) > 0 Then
                cboTBLabel.Text = datRows.Item("DefaultLabel")
                cboTBpattern.Text = datRows.Item("DefaultPattern")
            End If
            intFormularyItem = datRows.Item("LabelID")
            strMedication = datRows.Item("Medication")
            strLine2 = datRows.Item("Line2")
            strLine3 = datRows.Item("Line3")
            strLine4 = datRows.Item("Line4")
            strLine5 = datRows.Item("Line5")
            strLine6 = datRows.Item("Line6")
            txtLine1.Text = datRows.Item("Medication")
            txtLine2.Text = datRows.Item("Line2")
            txtLine3.Text = datRows.Item("Line3")
            txtLine4.Text = datRows.Item("Line4")
            txtLine5.Text = datRows.Item("Line5")
            txtLine6.Text = datRows.Item("Line6")
            txtLine9.Text = datRows.Item("Note1")
            txtLine10.Text = datRows.Item("Note2")
            txtLine11.Text = datRows.Item("Note3")
            txtLine12.Text = datRows.Item("Note4")
            txtLine13.Text = datRows.Item("Note5")
            dtpMfgExp.Value = datRows.Item("MfgExp")
            ' TranslateNone maps the stored narcotic type to the text the combo box shows.
            cboLine15.Text = TranslateNone(datRows.Item("NarcType"))
            ' In Create mode the saved expiry is used only when the "Saved" setting is active.
            ' Otherwise Date_Calc computes it after the loop.
            If strDateCalc = "Saved" Then
                dtpExpDate.Value = datRows.Item("ExpDate")
                dtpExpTime.Value = datRows.Item("ExpTime")
            End If
            strApprovedBy = datRows.Item("ApprovedBy")
            dteApprovedOn = datRows.Item("ApprovedOn")
            ' Every mode except Create, including the Case Else fallback, always takes the saved
            ' expiry and packaging fields from the row.
            If strMode = "Report" Or strMode = "Print" Or strMode = "Pre-Check" Or strMode = "Post-Check" Then
                dtpExpDate.Value = datRows.Item("ExpDate")
                dtpExpTime.Value = datRows.Item("ExpTime")
                txtLine18.Text = datRows.Item("PkgdOn")
                txtLine19.Text = datRows.Item("PkgdBy")
                SelectLabel((datRows.Item("Label")))
                If strMode = "Report" Or strMode = "Post-Check" Then
                    ' Post-Check keeps all four strings empty. LoadLogImages then prints
                    ' "Approved: " with no name or date, because an empty reason selects the
                    ' approved wording.
                    strAppBy = "" : strAppOn = "" : strRejectedReason = "" : strRejectedComment = ""
                    If strMode <> "Post-Check" Then
                        strAppBy = datRows.Item("ApprovedBy")
                        strAppOn = datRows.Item("ApprovedOn")
                        strRejectedReason = datRows.Item("RejectedReason")
                        strRejectedComment = datRows.Item("RejectedComment")
                    End If
                    ' LoadLogImages declares LabelID and QtyLabel as Short. Values outside the
                    ' Short range raise an error, and that error is skipped here.
                    LoadLogImages(datRows.Item("LabelID"), datRows.Item("Label"), datRows.Item("QtyLabel"), datRows.Item("QtyLog1"), datRows.Item("QtyLog2"), datRows.Item("Imported"), strAppBy, strAppOn, strRejectedReason, strRejectedComment)
                End If
                If strMode = "Print" Or strMode = "Pre-Check" Then
                    ' A NumericUpDown throws when Value is outside its Minimum and Maximum. Here
                    ' that error is skipped, so the counter keeps the Minimum set before the loop.
                    frmPrint.nudLabel.Value = datRows.Item("QtyLabel")
                    frmPrint.nudLog1.Value = datRows.Item("QtyLog1")
                    frmPrint.nudLog2.Value = datRows.Item("QtyLog2")
                    intPrintPattern = datRows.Item("LabelID")
                    cboTBLabel.Text = datRows.Item("Label")
                    cboTBpattern.Text = datRows.Item("Pattern")
                    ' Load_Pattern runs before the quantity text is added, so the "x n" objects
                    ' below land on the freshly loaded pattern.
                    Load_Pattern(datRows.Item("LabelID"), datRows.Item("LabelID"))
                    ' The text sits 5 units right of the area and 12 above its vertical middle.
                    ' For example, Top 100 and Bottom 161 give 61 / 2 + 100 - 12 = 118.5, which
                    ' rounds to the even 118 as the Point is built. Each placement calls
                    ' GetQtyLocation four times, and each call runs its own query.
                    MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(GetQtyLocation("Label1Right", datRows.Item("Label")) + 5, (((GetQtyLocation("Label1Bottom", datRows.Item("Label"))) - GetQtyLocation("Label1Top", datRows.Item("Label"))) / 2) + GetQtyLocation("Label1Top", datRows.Item("Label")) - 12))
                    ' The Text, FontSize, FontName and TextColor settings that follow AddObject
                    ' format the text object just added.
                    MetaDraw1.Text = "x " & datRows.Item("QtyLabel")
                    MetaDraw1.FontSize = 15
                    MetaDraw1.FontName = "Arial"
                    MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                    MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(GetQtyLocation("Log1Right", datRows.Item("Label")) + 5, (((GetQtyLocation("Log1Bottom", datRows.Item("Label"))) - GetQtyLocation("Log1Top", datRows.Item("Label"))) / 2) + GetQtyLocation("Log1Top", datRows.Item("Label")) - 12))
                    MetaDraw1.Text = "x " & datRows.Item("QtyLog1")
                    MetaDraw1.FontSize = 15
                    MetaDraw1.FontName = "Arial"
                    MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                    MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(GetQtyLocation("Log2Right", datRows.Item("Label")) + 5, ((GetQtyLocation("Log2Bottom", datRows.Item("Label")) - GetQtyLocation("Log2Top", datRows.Item("Label"))) / 2) + GetQtyLocation("Log2Top", datRows.Item("Label")) - 12))
                    MetaDraw1.Text = "x " & datRows.Item("QtyLog2")
                    MetaDraw1.FontSize = 15
                    MetaDraw1.FontName = "Arial"
                    MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                End If

                ' Deselection runs once per row, after any objects added for that row.
                MetaDraw1.ObjSelected = False
            End If

        Next
        ''-----------------------------------------------
        'Barcode Change
        ''-----------------------------------------------
        BarCodeChange()

        ' Only Create recalculates the expiry dates. Report and Print are listed with empty
        ' bodies, and Pre-Check and Post-Check match no case, so all four keep the saved dates.
        Select Case strMode
            Case "Report"
            Case "Print"
            Case "Create"
                Date_Calc()
        End Select

        ' LoadLogImages leaves Current at 0. Setting it to 1 here points the canvas at its first
        ' object once loading ends.
        MetaDraw1.Current = 1
        MetaDraw1.ObjSelected = False
        ' This line runs even after earlier errors, because errors resume at the next statement.
        blnFormulary = False

    End Sub

    ''' <summary>
    ''' Returns one coordinate of a named area from the label definition. It returns 0 when no
    ''' definition row matches the label name.
    ''' </summary>
    Private Function GetQtyLocation(ByVal strField As String, ByVal strLabel As String) As Integer
        Dim strSQL As String = "SELECT * FROM tblLabelDef WHERE Name = ?;"
        Dim dadSQL As New OleDb.OleDbDataAdapter(strSQL, conn)
        ' A Nothing label name is sent as an empty string, so the query still runs and simply
        ' matches no row.
        dadSQL.SelectCommand.Parameters.AddWithValue("?", If(strLabel, ""))
        Dim dstRecords As New DataSet()
        Dim intLoc As Integer = 0
        dadSQL.Fill(dstRecords, "tblLabelDef")
        Dim datRows As DataRow
        For Each datRows In dstRecords.Tables("tblLabelDef").Rows
            ' When the definition has a second label area (Label2Left non-zero), Label1 requests
            ' are redirected to Label2. The label quantity then goes beside the second label, as
            ' LoadLogImages also does. Log1 and Log2 names pass through unchanged.
            If datRows.Item("Label2Left") <> 0 Then
                Select Case strField
                    Case "Label1Left"
                        strField = "Label2Left"
                    Case "Label1Top"
                        strField = "Label2Top"
                    Case "Label1Bottom"
                        strField = "Label2Bottom"
                    Case "Label1Right"
                        strField = "Label2Right"
                End Select
            End If
            ' strField must name a column of tblLabelDef. An unknown name raises an error, which
            ' the caller's error handling skips.
            intLoc = datRows.Item(strField)
        Next
        ' With several matching rows, the value from the last row is returned.
        Return intLoc
    End Function

    ''' <summary>
    ''' Draws a log entry's saved images and its quantity and approval text onto MetaDraw1, using
    ''' the four areas of the label definition: Label1, Label2, Log1 and Log2.
    ''' </summary>
    Private Sub LoadLogImages(ByVal LabelID As Short, ByVal LabelName As String, ByVal QtyLabel As Short, ByVal QtyLog1 As String, _
                            ByVal QtyLog2 As String, ByVal strImported As String, ByVal strAppBy As String, ByVal strAppOn As String, _
                            ByVal strRejectedReason As String, ByVal strRejectedComment As String)
        ' A missing .milt file or bad column value only skips that statement, so the remaining
        ' areas are still drawn.
        On Error Resume Next
        Dim strSQL As String = "SELECT * FROM tblLabelDef WHERE Name = ?;"
        Dim dadSQL As New OleDb.OleDbDataAdapter(strSQL, conn)
        dadSQL.SelectCommand.Parameters.AddWithValue("?", If(LabelName, ""))
        Dim dstRecords As New DataSet()
        dadSQL.Fill(dstRecords, "tblLabelDef")

        Dim datRows As DataRow
        Dim strBy As String = ""
        ' Any rejected reason switches the caption to "Rejected: ", and a second line with the
        ' reason and comment is then added.
        If Len(strRejectedReason) < 1 Then
            strBy = "Approved: "
        Else
            strBy = "Rejected: "
        End If
        For Each datRows In dstRecords.Tables("tblLabelDef").Rows
            ' An area with a zero Top is treated as absent, and nothing is drawn for it.
            If datRows.Item("Label1Top") <> 0 Then
                'loadpicture only if fields have not been imported
                If strImported = "NO" Then
                    'open milt file and load in report open form
                    MetaDraw1.LoadPicture(strPathNet & "Log\" & LabelID & "L1.milt", PictureSource.PictureImage)
                    ' Images are added only when strImported is exactly "NO". Files are named by
                    ' LabelID plus a slot suffix, for example LabelID 42 and Log1 give strPathNet
                    ' & "Log\42L3.milt". L1 to L4 map to Label1, Label2, Log1 and Log2.
                    MetaDraw1.AddObject(ObjectTypes.Image, New System.Drawing.Point(datRows.Item("Label1Left"), datRows.Item("Label1Top")))
                    MetaDraw1.ObjSelected = False
                End If

                'if there is no label 2 place quantity of label here
                If datRows.Item("Label2Top") = 0 Then
                    'add a text box to each label starting at right of the label and 12 above the centerline
                    MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(datRows.Item("Label1Right") + 5, ((datRows.Item("Label1Bottom") - datRows.Item("Label1Top")) / 2) + datRows.Item("Label1Top") - 12))
                    'set text to quantity
                    MetaDraw1.Text = "x " & QtyLabel
                    'format quantity to 15 pt arial dark gray
                    MetaDraw1.FontSize = 15
                    MetaDraw1.FontName = "Arial"
                    MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                End If
            End If

            ' This check is not nested inside the Label1 check, so a Label2 area is drawn even
            ' when Label1Top is zero. Both label areas show QtyLabel.
            If datRows.Item("Label2Top") <> 0 Then
                If strImported = "NO" Then
                    'open milt file and load in report open form
                    MetaDraw1.LoadPicture(strPathNet & "Log\" & LabelID & "L2.milt", PictureSource.PictureImage)
                    MetaDraw1.AddObject(ObjectTypes.Image, New System.Drawing.Point(datRows.Item("Label2Left"), datRows.Item("Label2Top")))
                    MetaDraw1.ObjSelected = False
                End If
                MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(datRows.Item("Label2Right") + 5, ((datRows.Item("Label2Bottom") - datRows.Item("Label2Top")) / 2) + datRows.Item("Label2Top") - 12))
                MetaDraw1.Text = "x " & QtyLabel
                'format quantity to 15 pt arial dark gray
                MetaDraw1.FontSize = 15
                MetaDraw1.FontName = "Arial"
                MetaDraw1.TextColor = GetSystemColor("Dark Gray")
            End If
            ' Log areas show their own quantities, QtyLog1 and QtyLog2, instead of QtyLabel.
            If datRows.Item("Log1Top") <> 0 Then
                If strImported = "NO" Then
                    'open milt file and load in report open form
                    MetaDraw1.LoadPicture(strPathNet & "Log\" & LabelID & "L3.milt", PictureSource.PictureImage)
                    MetaDraw1.AddObject(ObjectTypes.Image, New System.Drawing.Point(datRows.Item("Log1Left"), datRows.Item("Log1Top")))
                    MetaDraw1.ObjSelected = False
                End If
                MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(datRows.Item("Log1Right") + 5, ((datRows.Item("Log1Bottom") - datRows.Item("Log1Top")) / 2) + datRows.Item("Log1Top") - 12))
                MetaDraw1.Text = "x " & QtyLog1
                'format quantity to 15 pt arial dark gray
                MetaDraw1.FontSize = 15
                MetaDraw1.FontName = "Arial"
                MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                ' The approval caption goes under the last log area present. It goes here only
                ' when there is no Log2. Otherwise the Log2 block writes it.
                If datRows.Item("Log2Top") = 0 Then
                    ' The caption starts at x = 1, 3 units below the area's bottom. The rejection
                    ' line sits 12 units lower, at Bottom + 15.
                    MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(1, datRows.Item("Log1Bottom") + 3))
                    MetaDraw1.Text = strBy & strAppBy & " " & strAppOn
                    MetaDraw1.FontSize = 8
                    MetaDraw1.FontName = "Arial"
                    MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                    If strBy = "Rejected: " Then
                        MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(1, datRows.Item("Log1Bottom") + 15))
                        MetaDraw1.Text = strRejectedReason & " - " & strRejectedComment
                        MetaDraw1.FontSize = 8
                        MetaDraw1.FontName = "Arial"
                        MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                    End If
                End If
            End If
            ' Log2 always gets the approval caption, because it is the lowest area when present.
            If datRows.Item("Log2Top") <> 0 Then
                If strImported = "NO" Then
                    'open milt file and load in report open form
                    MetaDraw1.LoadPicture(strPathNet & "Log\" & LabelID & "L4.milt", PictureSource.PictureImage)
                    MetaDraw1.AddObject(ObjectTypes.Image, New System.Drawing.Point(datRows.Item("Log2Left"), datRows.Item("Log2Top")))
                    MetaDraw1.ObjSelected = False
                End If
                MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(datRows.Item("Log2Right") + 5, ((datRows.Item("Log2Bottom") - datRows.Item("Log2Top")) / 2) + datRows.Item("Log2Top") - 12))
                MetaDraw1.Text = "x " & QtyLog2
                'format quantity to 15 pt arial dark gray
                MetaDraw1.FontSize = 15
                MetaDraw1.FontName = "Arial"
                MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(1, datRows.Item("Log2Bottom") + 3))
                MetaDraw1.Text = strBy & strAppBy & " " & strAppOn
                MetaDraw1.FontSize = 8
                MetaDraw1.FontName = "Arial"
                MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                If strBy = "Rejected: " Then
                    MetaDraw1.AddObject(ObjectTypes.Text, New System.Drawing.Point(1, datRows.Item("Log2Bottom") + 15))
                    MetaDraw1.Text = strRejectedReason & " - " & strRejectedComment
                    MetaDraw1.FontSize = 8
                    MetaDraw1.FontName = "Arial"
                    MetaDraw1.TextColor = GetSystemColor("Dark Gray")
                End If

            End If
        Next
        ' Selection is toggled on and then off, so the canvas ends with nothing selected.
        MetaDraw1.ObjSelected = True
        MetaDraw1.ObjSelected = False
        ' Current is left at 0 here. Formulary_Select sets it to 1 after calling this.
        MetaDraw1.Current = 0
    End Sub

    ''' <summary>
    ''' One handler serves the text, line and fill color buttons and tells them apart by their Tag.
    ''' </summary>
    Private Sub btnTBcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBcolor.Click, btnTBlineColor.Click, btnTBfillColor.Click
        Dim counter As Short

        'check if pen or brush color selected
        If DirectCast(sender, Button).Tag = "Fill Color" Then
            'loop through fields and check if field is a function which can not have a fill color
            For counter = 0 To lstFields.Count - 1
                ' The field list entry is found by matching its CurrentID to the canvas's current
                ' object.
                If lstFields.Item(counter).CurrentID = MetaDraw1.Current Then
                    ' Only "Shape" fields take a fill color. For any other type, the click beeps
                    ' and returns before the dialog opens.
                    If lstFields.Item(counter).Type <> "Shape" Then
                        Beep()
                        Exit Sub
                    End If

                End If
            Next
        End If
        For counter = 0 To lstFields.Count - 1
            If lstFields.Item(counter).CurrentID = MetaDraw1.Current Then
                If lstFields.Item(counter).Type = "Function" Then
                End If
            End If
        Next
        ' The clicked button is passed to frmColor, so the dialog can tell which of the three
        ' colors to change.
        frmColor.btnSender = sender
        ' ShowDialog is modal, so the lines below run only after the color form closes.
        frmColor.ShowDialog()
        ' The pattern is marked as needing a save whenever the dialog was opened, without checking
        ' the dialog's result.
        blnPromptSavePattern = True
        ResetTimeOut()
    End Sub

End Class
