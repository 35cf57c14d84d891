' Handles clicks from the main form's action buttons: one routine reads the clicked button's Tag
' and then opens the matching dialog, clears fields, builds a report query, or runs the print,
' preview, submit, approve, reject and delete flows. The button turns dark red on entry and goes
' back to white before each return; the preview path relies on its re-entrant call to do this. The
' print path runs expiry and barcode checks and opens frmPrint. It then reads that form's
' blnPrint, blnPreview and blnSubmit flags in turn to save images, write log rows and move labels
' between the print, approve and log tables. The helper routines below run OleDb commands on the
' shared conn, keyed by intFormularyItem or by checked TreeView nodes, and reload the TreeView so
' it matches the tables.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    '==========================================================================
    'DECLARATION SECTION
    '==========================================================================

    '==========================================================================
    'PROCEDURE SECTION
    '==========================================================================
    Public Sub Do_ActionButton(ByVal sender As Object)

        'Change button color on click
        CType(sender, Button).BackColor = Color.FromArgb(darkRed, darkGreen, darkBlue)   'Dark Red

        ' Dispatch is on the button's Tag, not its caption, so buttons can be relabelled or
        ' translated without changing this routine; a Tag that matches no case only gets its
        ' colour reset at the end.
        Select Case CType(sender, Button).Tag

            Case "Pumps"
                'OPEN PUMPS FORM
                frmPumps.ShowDialog()

            Case "Demo"
                ' strEXEPath is joined directly to the relative page path, so it has to end with a
                ' path separator for the resulting file URL to point inside the program folder.
                System.Diagnostics.Process.Start("file:///" & strEXEPath & "Demo/MILT30-Demo-00.htm")

            Case "Clear"
                'CLEAR FIELDS
                ClearFields()

            Case "ShowMe"
                'COPY CURRENT MOUSE POINTER POSITION
                xShowMe = curX
                ' The pointer position is copied here, before the ShowMe window opens, so that
                ' window gets the position at the moment of the click even if curX and curY change
                ' later.
                yShowMe = curY

                'SET TO SHOW MOUSE POINTER POSITION
                blnShowMeActive = True

                'OPEN SHOWME WINDOW
                frmShowMeTop.Show()

            ' All three tags take the same path; they differ only in how the buttons on frmPrint
            ' are set up further down.
            Case "Print", "Print/Submit", "Pre-Approve"

                'CHECK EXP DATES
                If blnCheckMFGDate Then
                    ' The year, then the month, then the day are compared, so the check fires only
                    ' when the expiry date's calendar day is later than the manufacturer expiry.
                    ' For example, with the same year and month, day 10 against day 5 opens
                    ' frmExpCheck; day 5 against day 10 does not, and times of day never count.
                    If dtpExpDate.Value.Year > dtpMfgExp.Value.Year Then
                        frmExpCheck.ShowDialog()
                        ' If the user cancels in frmExpCheck, nothing is saved or printed and the
                        ' button colour is restored before leaving.
                        If frmExpCheck.blnCancelPrint Then
                            CType(sender, Button).BackColor = Color.White
                            Exit Sub
                        End If
                    ElseIf dtpExpDate.Value.Year = dtpMfgExp.Value.Year Then
                        If dtpExpDate.Value.Month > dtpMfgExp.Value.Month Then
                            frmExpCheck.ShowDialog()
                            If frmExpCheck.blnCancelPrint Then
                                CType(sender, Button).BackColor = Color.White
                                Exit Sub
                            End If
                        ElseIf dtpExpDate.Value.Month = dtpMfgExp.Value.Month Then
                            If dtpExpDate.Value.Day > dtpMfgExp.Value.Day Then
                                frmExpCheck.ShowDialog()
                                If frmExpCheck.blnCancelPrint Then
                                    CType(sender, Button).BackColor = Color.White
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If

                'ADD BARCODE TEMPLATE
                BarCodeChange()

                ' BarCodeChange runs first so these flags reflect the current pattern: a pattern
                ' with a barcode but no barcode text stops here with a message.
                If blnBarCodeExists Then
                    'DONT PRINT IF NO BARCODE TEXT
                    If Not blnPrintBarCode Then
                        MsgBox("This label can not be printed because there is no data in your barcode." & vbNewLine & vbNewLine & "Please add data to your barcode or select a pattern without a barcode.", MsgBoxStyle.Information, "No Barcode Data")
                        CType(sender, Button).BackColor = Color.White
                        Exit Sub
                    End If
                End If

                'GENERATE RANDOM NUMBER
                If frmPrint.blnPrint Then strRNDnumber = Make_RND()

                ' Multi-select is refused for printing. In Print mode with no label selected
                ' (intSelectedLabel 0), the routine returns silently.
                If chkMultiSelect.Checked = True Then
                    MsgBox(TranslateText("Printing with Multi-Select is not supported.") & vbNewLine & TranslateText("Please turn off Multi-Select and try again."), MsgBoxStyle.OkOnly, "MILT 3.0")
                    CType(sender, Button).BackColor = Color.White
                    Exit Sub
                ElseIf strMode = "Print" And intSelectedLabel = 0 Then
                    CType(sender, Button).BackColor = Color.White
                    Exit Sub
                Else

                    ' Submit and approve share frmPrint's Button4, which gets its caption from the
                    ' tag, while a plain Print hides Button4.
                    If CType(sender, Button).Tag = "Print/Submit" Or CType(sender, Button).Tag = "Pre-Approve" Then
                        frmPrint.Button5.Visible = True
                        If CType(sender, Button).Tag = "Pre-Approve" Then
                            frmPrint.Button4.Text = "Approve"
                        Else
                            frmPrint.Button4.Text = "Submit"
                        End If
                    Else
                        frmPrint.Button4.Visible = False
                    End If

                    'ADD PRINT DATE LINE ON LABEL
                    txtLine18.Text = Format(Now, strDateFormat & " " & strTimeFormat)

                    'OPEN PRINT OPTIONS WINDOW
                    frmPrint.ShowDialog()

                    ' The three frmPrint flags are tested one after another rather than as
                    ' exclusive branches, so the outcome depends on which flags the dialog leaves
                    ' set.
                    If frmPrint.blnPrint = True Then

                        'SAVE ACTUAL LABEL IMAGE
                        SaveLabelImage()

                        'CONCATENATE ALL THREE LABEL VIEWS INTO A NEW IMAGE
                        If Not CreateLabelQty(strPathLocal & "Temp\ccctest.bmp", strPathLocal & "Temp\ccctest2.bmp", strPathLocal & "Temp\ccctest3.bmp", strPathLocal & "Temp\ccctest4.bmp", strPathLocal & "Temp\log1.bmp", strPathLocal & "Temp\log2.bmp") Then
                            ' CreateLabelQty reports failure through its return value; on failure
                            ' nothing is logged or printed.
                            CType(sender, Button).BackColor = Color.White
                            Exit Sub
                        End If

                        'SET TO PRINT LABELS
                        Form1.blnDoPrint = True

                        'SET CRYSTAL REPORT INFO
                        Form1.ConfigureCrystalReports()

                        'SAVE LABEL IN THE LOG TABLE
                        WriteLog("tblLog")
                        ' The label is logged and its image saved before the counts refresh, so
                        ' UpdateCountOfItems sees the new log row.
                        SaveLogImage("tblLog")

                        'UPDATE COUNT OF DISPLAYED ITEMS
                        UpdateCountOfItems()

                        ' When the print started from a queued submission, the label and its
                        ' pattern rows are removed from the queue matching the mode: the print
                        ' tables in Print mode, the approve tables otherwise.
                        If frmPrint.blnPrintFromSubmit Then
                            If strMode = "Print" Then
                                CleanPrintFromSubmit("tblLabelPrint", "tblFieldDefPrint")
                            Else
                                CleanPrintFromSubmit("tblLabelApprove", "tblFieldDefApprove")
                            End If
                            UpdateCountOfItems()
                        End If

                    End If

                    If frmPrint.blnPreview = True Then

                        'SAVE ACTUAL LABEL IMAGE
                        SaveLabelImage()

                        'CONCATENATE ALL THREE LABEL VIEWS INTO A NEW IMAGE
                        If Not CreateLabelQty(strPathLocal & "Temp\ccctest.bmp", strPathLocal & "Temp\ccctest2.bmp", strPathLocal & "Temp\ccctest3.bmp", strPathLocal & "Temp\ccctest4.bmp", strPathLocal & "Temp\log1.bmp", strPathLocal & "Temp\log2.bmp") Then
                            CType(sender, Button).BackColor = Color.White
                            Exit Sub
                        End If

                        'SET TO PREVIEW LABELS
                        Form1.blnDoPrint = False

                        ' Clearing blnPrint before re-entry means the re-entrant call skips
                        ' Make_RND at the top of the print path, so the random number from the
                        ' first pass is kept.
                        frmPrint.blnPrint = False

                        'OPEN PRINT FORM
                        Form1.ShowDialog()

                        'RETURN BACK TO PRINT DIALOG
                        Do_ActionButton(sender)
                        ' The nested call reruns every check and reopens frmPrint, which returns
                        ' the user to the print options after the preview. It also resets the
                        ' button colour, so this call returns at once.
                        Exit Sub

                    End If

                    If frmPrint.blnSubmit Then

                        ' In Pre-Check mode a submission moves the label forward: it is written to
                        ' the print tables and then deleted from the approve tables.
                        If strMode = "Pre-Check" Then

                            'SAVE LABEL IN THE LOG TABLE
                            WriteLog("tblLabelPrint")
                            ' SaveLabelPattern keys its rows to the highest LabelID in the table
                            ' passed second, so it comes after WriteLog into that same table to
                            ' attach the pattern to the newest label.
                            SaveLabelPattern("tblFieldDefPrint", "tblLabelPrint")

                            'DELETE LABEL FROM APPROVE TABLE
                            CleanPrintFromSubmit("tblLabelApprove", "tblFieldDefApprove")

                        ElseIf CBool(btnTab1.Tag = "Pre-Check") Or CBool(btnTab2.Tag = "Pre-Check") Then

                            'MOVE LABEL TO APPROVE TABLE OR PRINT TABLE DEPENDING ON USER RIGHTS
                            If CheckRights("Workflow", "Pre-Check") > 1 Then     'Can Approve
                                ' A rights level above 1 for Workflow/Pre-Check routes the label
                                ' to the approve tables; any lower level sends it straight to the
                                ' print tables.
                                WriteLog("tblLabelApprove")
                                SaveLabelPattern("tblFieldDefApprove", "tblLabelApprove")
                            Else    'Can not Approve
                                WriteLog("tblLabelPrint")
                                SaveLabelPattern("tblFieldDefPrint", "tblLabelPrint")
                            End If

                        Else

                            'SAVE LABEL IN THE LOG TABLE
                            WriteLog("tblLabelPrint")
                            SaveLabelPattern("tblFieldDefPrint", "tblLabelPrint")

                        End If

                        ' Counts are refreshed only after the label rows and their pattern rows
                        ' are both written.
                        UpdateCountOfItems()

                        'SUBMISSION SUCCESSFUL MESSAGE
                        MsgBox("Your label has been submitted for approval/printing.", MsgBoxStyle.OkOnly, "MILT 3.0")

                    End If

                End If

            Case "Save"

                ' In multi-select mode Count_Multi runs before the save dialog, so intMulti is
                ' current while the dialog is open.
                If chkMultiSelect.Checked Then Count_Multi()

                'OPEN SAVE FORM
                frmSave.ShowDialog()

                'IF NEW DATA IS SAVED LOAD TREEVIEW
                If frmSave.blnSaveCancled = False Then
                    ' The TreeView reloads from the table that matches the current mode. Only
                    ' Create mode reselects a node afterwards, using intNodeToSelect; other modes
                    ' are not reloaded here.
                    Select Case strMode
                        Case "Create"
                            Load_TreeView("tblLabel")
                            Call Select_Node(intNodeToSelect)
                        Case "Report"
                            Load_TreeView("tblLog")
                        Case "Print"
                            Load_TreeView("tblLabelPrint")
                    End Select
                End If

            Case "Delete"

                ' An item counts as selected when multi-select has at least one checked item
                ' (intMulti > 0), or when single-select has a nonzero intFormularyItem; otherwise
                ' only a beep follows.
                Dim blnItemSelected = False

                If chkMultiSelect.Checked Then
                    Count_Multi()
                    If intMulti > 0 Then blnItemSelected = True
                Else
                    If intFormularyItem = 0 Then
                        blnItemSelected = False
                    Else
                        blnItemSelected = True
                    End If
                End If

                If blnItemSelected Then
                    'OPEN DELETE FORM
                    frmDelete.ShowDialog()
                    'LOAD TREEVIEW
                    Select Case strMode
                        ' The TreeView reloads after the delete dialog closes, whether or not
                        ' anything was deleted. Post-Check mode reloads from tblLog, as Report
                        ' mode does.
                        Case "Create"
                            Load_TreeView("tblLabel")
                        Case "Report"
                            Load_TreeView("tblLog")
                        Case "Print"
                            Load_TreeView("tblLabelPrint")
                        Case "Pre-Check"
                            Load_TreeView("tblLabelApprove")
                        Case "Post-Check"
                            Load_TreeView("tblLog")
                    End Select
                Else
                    Beep()
                End If

            Case "Lookup"

                'OPEN LOOKUP DIALOG
                frmLookup.ShowDialog()

            Case "Login"

                ' Scheduled_Backup runs before the login form opens, so it runs on each click of
                ' the Login button.
                Scheduled_Backup()

                'OPEN LOGIN FORM
                frmLogin.strLoginMode = "Button"
                ' strLoginMode is set to "Button" before the dialog is shown, so frmLogin can tell
                ' this call apart from other ways of opening it.
                frmLogin.ShowDialog()

            Case "Tools"

                'OPEN TOOLS MENU FORM
                frmTools.ShowDialog()

            Case "Report"

                'OPEN REPORT LIST FORM
                If TreeView1.Nodes.Count = 0 Then
                    ' With an empty TreeView there is nothing to report on, so the routine beeps
                    ' and leaves without opening the report list.
                    Beep()
                    CType(sender, Button).BackColor = Color.White
                    Exit Sub
                End If

                ' strFilter is appended directly after the table name. Example: with strFilter
                ' "WHERE [A]=1", blnViewErrors False and only one sort field B, this gives SELECT
                ' * FROM tblLog WHERE [A]=1 AND [Approved]=True AND [Rejected]=False followed by
                ' ORDER BY [B] and a closing semicolon.
                frmReportList.strReportFilter = "SELECT * FROM tblLog " & strFilter

                'CHECK TO SEE IF WHERE CLAUSE IS USED IN FILTER
                If InStr(frmReportList.strReportFilter, "WHERE") Then
                    ' InStr returns the match position, and any nonzero value counts as True. The
                    ' Boolean blnViewErrors is written into the SQL as the text True or False.
                    frmReportList.strReportFilter = frmReportList.strReportFilter & " AND [Approved]=True AND [Rejected]=" & blnViewErrors & " "
                Else
                    frmReportList.strReportFilter = frmReportList.strReportFilter & " WHERE [Approved]=True AND [Rejected]=" & blnViewErrors & " "
                End If

                frmReportList.strReportFilter = frmReportList.strReportFilter & " "

                If cboSort1.Text <> TranslateNone("(None)") Then
                    ' Sort levels chain: the second sort field is read only when the first is set,
                    ' and the third only when the second is set. Each field name comes from
                    ' Find_FieldName using the combo's index.
                    frmReportList.strReportFilter = frmReportList.strReportFilter & "ORDER BY [" & Find_FieldName(cboSort1.SelectedIndex) & "] "
                    If cboSort2.Text <> TranslateNone("(None)") Then
                        frmReportList.strReportFilter = frmReportList.strReportFilter & ", [" & Find_FieldName(cboSort2.SelectedIndex) & "] "
                        If cboSort3.Text <> TranslateNone("(None)") Then
                            frmReportList.strReportFilter = frmReportList.strReportFilter & ", [" & Find_FieldName(cboSort3.SelectedIndex) & "] "
                        End If
                    End If
                End If

                frmReportList.strReportFilter = frmReportList.strReportFilter & ";"

                ' The report list's title follows the current view, errors or log, so it matches
                ' the Rejected value written into the filter above.
                If blnViewErrors = True Then
                    frmReportList.btnTitle.Text = TranslateText("Error Report Menu")
                Else
                    frmReportList.btnTitle.Text = TranslateText("Log Report Menu")
                End If

                frmReportList.ShowDialog()

            Case "Filter"

                'OPEN REGULAR OR ADVANCED FILTER FORM
                frmFilter.ShowDialog()

            Case "Help"

                'OPEN HELP FORM
                frmHelp.ShowDialog()

            Case "Post-Approve"

                ' Selection is tested the same way as in Delete: a positive intMulti in
                ' multi-select mode, or a nonzero intFormularyItem otherwise.
                Dim blnApproved = False

                If chkMultiSelect.Checked Then
                    Count_Multi()
                    If intMulti > 0 Then blnApproved = True
                Else
                    If intFormularyItem = 0 Then
                        blnApproved = False
                    Else
                        blnApproved = True
                    End If
                End If

                If blnApproved Then
                    'UPDATE SELECTED NODE IN LOG FILE AS APPROVED
                    PostApprove()
                Else
                    Beep()
                End If

            Case "Reject"

                Dim blnRejected = False

                If chkMultiSelect.Checked Then
                    Count_Multi()
                    If intMulti > 0 Then
                        blnRejected = True
                        ' frmReject is told how many items will be rejected before it opens:
                        ' intMulti in multi-select mode, or 1 for a single item.
                        frmReject.lblQty.Text = intMulti.ToString
                    End If
                Else
                    If intFormularyItem = 0 Then
                        blnRejected = False
                    Else
                        blnRejected = True
                        frmReject.lblQty.Text = "1"
                    End If
                End If

                If blnRejected Then
                    'OPEN REJECT FORM
                    frmReject.ShowDialog()
                Else
                    Beep()
                End If

            Case "ViewErrors"

                ' Toggles between log and error view. Each button caption names the other view,
                ' the one a further click will switch to.
                If Not blnViewErrors Then
                    blnViewErrors = True
                Else
                    blnViewErrors = False
                End If
                If Not blnViewErrors Then
                    Button3.Text = TranslateText("Show") & vbNewLine & TranslateText("Errors")
                    lblLeft.Text = TranslateText("Log Items")
                Else
                    Button3.Text = TranslateText("Show") & vbNewLine & TranslateText("Log")
                    lblLeft.Text = TranslateText("Error Items")
                End If
                'LOAD TREEVIEW
                Load_TreeView("tblLog")

        End Select

        ' Every case that reaches the end of the Select gets its colour reset here; the early
        ' returns above reset it themselves.
        CType(sender, Button).BackColor = Color.White

    End Sub

    Private Sub PostApprove()

        ' With Resume Next, a node whose approval fails does not stop the loop over the remaining
        ' checked nodes.
        On Error Resume Next

        If chkMultiSelect.Checked = True Then
            Dim i As Short
            Dim j As Short
            Dim k As Short

            ' How deep the checked label nodes sit depends on the sort combos: three levels down
            ' when cboSort3's index is not 17, two when only cboSort2's index is not 17, and
            ' top-level nodes otherwise.
            If cboSort3.SelectedIndex <> 17 Then
                For i = 0 To TreeView1.Nodes.Count - 1
                    For j = 0 To TreeView1.Nodes(i).Nodes.Count - 1
                        For k = 0 To TreeView1.Nodes(i).Nodes(j).Nodes.Count - 1
                            ' Node Name holds the LabelID. A name that does not convert to Integer
                            ' raises an error inside this If, so the call is skipped.
                            If TreeView1.Nodes(i).Nodes(j).Nodes(k).Checked Then PostApproveProcess(CInt(TreeView1.Nodes(i).Nodes(j).Nodes(k).Name))
                        Next k
                    Next j
                Next i
            ElseIf cboSort2.SelectedIndex <> 17 Then
                For i = 0 To TreeView1.Nodes.Count - 1
                    For j = 0 To TreeView1.Nodes(i).Nodes.Count - 1
                        If TreeView1.Nodes(i).Nodes(j).Checked Then PostApproveProcess(CInt(TreeView1.Nodes(i).Nodes(j).Name))
                    Next j
                Next i
            Else
                For i = 0 To TreeView1.Nodes.Count - 1
                    If TreeView1.Nodes(i).Checked Then PostApproveProcess(CInt(TreeView1.Nodes(i).Name))
                Next i
            End If

        Else
            ' Without multi-select only the current item, intFormularyItem, is approved.
            PostApproveProcess(intFormularyItem)
        End If

        'LOAD TREEVIEW
        Load_TreeView("tblLog")

        'UPDATE COUNT OF DISPLAYED ITEMS
        UpdateCountOfItems()
    End Sub

    Private Sub PostApproveProcess(ByVal intLogApproveItem As Integer)

        On Error Resume Next
        Dim cmd As OleDbCommand

        ' ApprovedBy and ApprovedOn are parameters. OleDb binds by position, so the first placeholder
        ' takes the user ID, and Nothing becomes an empty string.
        cmd = New OleDbCommand("UPDATE tblLog SET [ApprovedBy]=?, [ApprovedOn]=?, [Approved]=True WHERE LabelID=" & intLogApproveItem & ";", conn)
        ' The parameters are added in the same order as the placeholders: first ApprovedBy, then
        ' the current time for ApprovedOn.
        cmd.Parameters.AddWithValue("?", If(strCurrentUserID, ""))
        cmd.Parameters.Add("?", OleDbType.Date).Value = Now()
        ' Errors from the update are passed over under Resume Next, so when called from
        ' PostApprove's loops the loop moves on to the next label.
        cmd.ExecuteNonQuery()

    End Sub

    Private Sub CleanPrintFromSubmit(ByVal strTable1 As String, ByVal strTable2 As String)

        ' Both deletes use the form-level intFormularyItem, not a parameter, so the current item
        ' decides which label is removed. A pattern's rows carry its label's LabelID as their
        ' PatternID.
        Dim cmd As OleDbCommand

        'DELETE FROM LABEL TABLE
        cmd = New OleDbCommand("DELETE * FROM " & strTable1 & " WHERE LabelID=" & intFormularyItem & ";", conn)
        ' The label row is deleted first, then its pattern rows, and the TreeView reloads from the
        ' label table afterwards.
        cmd.ExecuteNonQuery()

        'DELETE FROM PATTERN TABLE
        cmd = New OleDbCommand("DELETE * FROM " & strTable2 & " WHERE PatternID=" & intFormularyItem & ";", conn)
        cmd.ExecuteNonQuery()

        'LOAD TREEVIEW
        Call Load_TreeView(strTable1)

    End Sub

    Public Sub SaveLabelPattern(ByVal strTable As String, ByVal strMaxTable As String)

        Dim dad As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim ds As DataSet
        Dim intMaxLabelID As Integer
        Dim strSQL As String
        Dim intCount As Short

        'GET MAX LABELID NUMBER
        dad = New OleDbDataAdapter("SELECT Max(LabelID) AS MaxOfLabelID FROM " & strMaxTable & ";", conn)
        ds = New DataSet()
        dad.Fill(ds, "MaxID")

        For Each row As DataRow In ds.Tables("MaxID").Rows
            ' The aggregate query returns one row, so the loop assigns once. On an empty table Max
            ' yields DBNull, and CInt of DBNull raises an error that this method does not catch.
            intMaxLabelID = CInt(row("MaxOfLabelID"))
        Next

        ' intCount is a Short, so the loop covers up to 32768 fields. An empty lstFields gives an
        ' upper bound of -1, the loop does not run, and no rows are inserted.
        For intCount = 0 To lstFields.Count - 1

            'SAVE LABEL PATTERN
            strSQL = "INSERT INTO " & strTable & " (PatternID, Type, Data, FontName, FontSize, FontColor, BackColor, "

            strSQL = strSQL & "FontBold, FontItalic, FontUnderline, Align, [Top], [Left], Bottom, [Right], Rotate, [Order], RoundX, RoundY) "

            'VALUES
            strSQL = strSQL & "VALUES ("
            ' Numeric and Boolean fields are written into the SQL text directly, with Booleans
            ' appearing as True or False. Only the six text fields go through placeholders.
            strSQL = strSQL & intMaxLabelID & ", "
            strSQL = strSQL & "?, "
            strSQL = strSQL & "?, "
            strSQL = strSQL & "?, "
            strSQL = strSQL & lstFields.Item(intCount).FontSize & ", "
            strSQL = strSQL & "?, "
            strSQL = strSQL & "?, "
            strSQL = strSQL & lstFields.Item(intCount).FontBold & ", "
            strSQL = strSQL & lstFields.Item(intCount).FontItalic & ", "
            strSQL = strSQL & lstFields.Item(intCount).FontUnderline & ", "
            strSQL = strSQL & "?, "
            strSQL = strSQL & lstFields.Item(intCount).Top & ", "
            strSQL = strSQL & lstFields.Item(intCount).Left & ", "
            strSQL = strSQL & lstFields.Item(intCount).Bottom & ", "
            strSQL = strSQL & lstFields.Item(intCount).Right & ", "
            strSQL = strSQL & lstFields.Item(intCount).Rotate & ", "
            strSQL = strSQL & lstFields.Item(intCount).Order & ", "
            strSQL = strSQL & lstFields.Item(intCount).RoundX & ", "
            strSQL = strSQL & lstFields.Item(intCount).RoundY & ");"

            cmd = New OleDbCommand(strSQL, conn)
            ' These six values must stay in the same order as their placeholders in the VALUES
            ' list: Type, Data, FontName, FontColor, BackColor, Align. A Nothing value is stored
            ' as an empty string.
            cmd.Parameters.AddWithValue("?", If(lstFields.Item(intCount).Type, ""))
            cmd.Parameters.AddWithValue("?", If(lstFields.Item(intCount).Data, ""))
            cmd.Parameters.AddWithValue("?", If(lstFields.Item(intCount).FontName, ""))
            cmd.Parameters.AddWithValue("?", If(lstFields.Item(intCount).FontColor, ""))
            cmd.Parameters.AddWithValue("?", If(lstFields.Item(intCount).BackColor, ""))
            cmd.Parameters.AddWithValue("?", If(lstFields.Item(intCount).Align, ""))

            ' Each field is inserted by its own command, one row per lstFields entry; there is no
            ' transaction around the loop, so rows already inserted stay if a later insert fails.
            cmd.ExecuteNonQuery()

        Next

    End Sub

End Class
