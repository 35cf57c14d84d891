' Reads the active workflow steps from tblWorkflowSteps, shows a numbered tab button for each step
' the user may use, and switches the main form into the chosen step's mode. Load_WorkflowSteps
' sets the blnStep flags and tab captions, then clicks btnTab1, which calls SetStep. SetStep
' stores the step name in strMode, restores the user's saved sort choices for that step, applies
' the step's color, and enables or relabels the toolbar and action buttons by CheckRights levels
' before loading the tree view from a step-specific table. Label buttons open frmMenu as a modal
' dialog, and tree view selection loads the chosen entry and refreshes the barcode.
Imports System.Data.OleDb
Imports WELRONEX.MetaDraw
Imports WELRONEX.MetaDraw.MetaDraw
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps come in ID order, and iCounter counts only steps the user may see, so hidden steps
    ''' leave no gap; e.g. active Create, Pre-Check and Print with Pre-Check at rights level 4 gives
    ''' tab 1 Create and tab 2 Print. A sixth visible step still advances the counter but gets no
    ''' button. The sub ends by clicking btnTab1, so the first visible step becomes the active mode.
    ''' </summary>
    Sub Load_WorkflowSteps()
        'This sub will load all the workflow steps and set viewability on main form

        Dim adapter As OleDbDataAdapter
        Dim ds As DataSet
        Dim dr As DataRow
        ' Never assigned, so the final call to btnTab1_Click passes Nothing as its event
        ' arguments.
        Dim e As EventArgs
        Dim iCounter As Int16 = 1

        adapter = New OleDbDataAdapter("SELECT * FROM tblWorkflowSteps WHERE [Active]=True ORDER BY [ID];", conn)
        ds = New DataSet()
        adapter.Fill(ds, "tblWorkflowSteps")

        ' All tabs are hidden first so that a step no longer active does not keep its button from
        ' an earlier load.
        btnTab1.Visible = False
        btnTab2.Visible = False
        btnTab3.Visible = False
        btnTab4.Visible = False
        btnTab5.Visible = False

        ' Flags are cleared before the loop so each one ends True only if its step is active now,
        ' whatever the user's rights to it.
        blnStepCreate = False
        blnStepPreCheck = False
        blnStepPrint = False
        blnStepPostCheck = False
        blnStepReport = False

        For Each dr In ds.Tables("tblWorkflowSteps").Rows
            ' Names must match exactly; a step with any other name sets no flag but can still get
            ' a tab below.
            Select Case dr("Name")
                Case "Create"
                    blnStepCreate = True
                Case "Print"
                    blnStepPrint = True
                Case "Pre-Check"
                    blnStepPreCheck = True
                Case "Post-Check"
                    blnStepPostCheck = True
                Case "Report"
                    blnStepReport = True
            End Select


            ' Rights level 4 hides the step; any other level shows it. SetStep uses the same test
            ' to refuse a step.
            If CheckRights("Workflow", dr("Name")) <> 4 Then
                Select Case iCounter
                    Case 1
                        ' The caption is the tab position followed by whatever CountOfItems
                        ' returns for the step name, e.g. "2. " plus that result.
                        btnTab1.Text = iCounter & ". " & CountOfItems(dr("Name"))
                        btnTab1.Tag = dr("Name")
                        btnTab1.Visible = True
                    Case 2
                        btnTab2.Text = iCounter & ". " & CountOfItems(dr("Name"))
                        btnTab2.Tag = dr("Name")
                        btnTab2.Visible = True
                    Case 3
                        btnTab3.Text = iCounter & ". " & CountOfItems(dr("Name"))
                        btnTab3.Tag = dr("Name")
                        btnTab3.Visible = True
                    Case 4
                        btnTab4.Text = iCounter & ". " & CountOfItems(dr("Name"))
                        btnTab4.Tag = dr("Name")
                        btnTab4.Visible = True

                    Case 5
                        btnTab5.Text = iCounter & ". " & CountOfItems(dr("Name"))
                        btnTab5.Tag = dr("Name")
                        btnTab5.Visible = True

                End Select
                ' Advanced only inside the rights check, so the next visible step takes the next
                ' free tab.
                iCounter += 1
            End If
        Next

        ' Call Setup
        btnTab1_Click(btnTab1, e)

    End Sub

    ''' <summary>
    ''' Shared by all five tab buttons; sender is the clicked tab and is handed to SetStep, whose
    ''' parameter is typed as Button.
    ''' </summary>
    Private Sub btnTab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTab1.Click, btnTab2.Click, btnTab3.Click, btnTab4.Click, btnTab5.Click
        'this button will set the working type
        SetStep(sender, e)

        ' A tab change counts as activity and restarts the idle countdown.
        ResetTimeOut()

    End Sub

    ''' <summary>
    ''' Returns before changing anything when the step's rights level is 4, so strMode and the
    ''' screen stay in the previous step.
    ''' </summary>
    Sub SetStep(ByVal sender As Button, ByVal e As System.EventArgs)
        If CheckRights("Workflow", sender.Tag) = 4 Then Exit Sub

        ' strMode holds the step name taken from the tab's Tag, the same name used for the sort
        ' columns and the step lookup below.
        strMode = sender.Tag ' set current mode

        Dim dr As DataRow
        Dim adapter As OleDbDataAdapter
        Dim adminadapter As OleDbDataAdapter
        Dim blnEnable As Boolean
        Dim ds As DataSet
        Dim admds As DataSet

        ' OleDb binds ? placeholders by position, so the parameter name does not matter; a Nothing
        ' user ID is sent as an empty string.
        adminadapter = New OleDbDataAdapter("SELECT * FROM tblUsers WHERE UserId=?;", conn)
        adminadapter.SelectCommand.Parameters.AddWithValue("@UserId", If(strCurrentUserID, ""))
        admds = New DataSet()
        adminadapter.Fill(admds, "tblUsers")
        For Each dr In admds.Tables("tblUsers").Rows
            ' Column names are built from the step name, e.g. Tag "Print" reads PrintSort1 to
            ' PrintSort3, so each step keeps its own three sort choices. With no matching user row
            ' the sort boxes keep their current selection.
            cboSort1.SelectedIndex = dr(sender.Tag & "Sort1")
            cboSort2.SelectedIndex = dr(sender.Tag & "Sort2")
            cboSort3.SelectedIndex = dr(sender.Tag & "Sort3")
        Next

        adapter = New OleDbDataAdapter("SELECT * FROM tblWorkflowSteps WHERE Name=?;", conn)
        adapter.SelectCommand.Parameters.AddWithValue("@Name", If(CStr(sender.Tag), ""))
        ds = New DataSet()
        adapter.Fill(ds, "tblWorkflowSteps")
        ' SetColor and ApplyColor are called for each matching step row, so if several rows share
        ' the name, the last one's color stays.
        For Each dr In ds.Tables("tblWorkflowSteps").Rows
            SetColor(dr("Color"))
            ApplyColor(dr("Color"))
        Next

        ' Each step change returns the expand button to its "Expand" state.
        btnTBexpand.Text = TranslateText("Expand All")
        btnTBexpand.Tag = "Expand"

        Select Case sender.Tag
            Case "Create"
                ' In Create mode a sort choice at index 15 or 16 falls back to index 0.
                If cboSort1.SelectedIndex = 15 Or cboSort1.SelectedIndex = 16 Then cboSort1.SelectedIndex = 0
                If cboSort2.SelectedIndex = 15 Or cboSort2.SelectedIndex = 16 Then cboSort2.SelectedIndex = 0
                If cboSort3.SelectedIndex = 15 Or cboSort3.SelectedIndex = 16 Then cboSort3.SelectedIndex = 0
                ClearFields()
                Set_Locks()

                lblLeft.Text = TranslateText("Formulary")
                txtLine19.Text = strCurrentUserID

                Button1.Text = TranslateText("Print")
                Button1.Tag = "Print"

                ' Lower rights numbers grant more: level below 3 enables the label drawing tools,
                ' and below 2 also enables save and delete. E.g. level 2 enables the tools but
                ' leaves btnTBsave and btnTBdelete disabled.
                If CheckRights("Rights", "Label Pattern") < 3 Then
                    blnEnable = True
                Else
                    blnEnable = False
                End If

                tlpTools2.Enabled = blnEnable
                tlpTools3.Enabled = blnEnable
                tlpTools4.Enabled = blnEnable
                btnTBtext.Enabled = blnEnable
                btnTBfX.Enabled = blnEnable
                btnTBbox.Enabled = blnEnable
                btnTBbarcode.Enabled = blnEnable
                btnTBimage.Enabled = blnEnable
                MetaDraw1.Enabled = blnEnable
                lblRight.Enabled = blnEnable
                cboTBLabel.Enabled = blnEnable
                cboTBpattern.Enabled = blnEnable

                If CheckRights("Rights", "Label Pattern") < 2 Then
                    blnEnable = True
                Else
                    blnEnable = False
                End If

                btnTBsave.Enabled = blnEnable
                btnTBdelete.Enabled = blnEnable

                ' The Formulary level governs Button3 and Button4 only; Button1 and Button2 are
                ' enabled whatever the level.
                If CheckRights("Rights", "Formulary") < 3 Then
                    blnEnable = True
                Else
                    blnEnable = False
                End If
                Button1.Enabled = True
                Button2.Enabled = True

                Button3.Enabled = blnEnable
                Button4.Enabled = blnEnable
                Button6.Visible = True
                Button2.Visible = True
                Button3.Visible = True

                Button3.Text = TranslateText("Save")
                Button3.Tag = "Save"
                Button3.Image = My.Resources.Save

                If CheckRights("Rights", "Data Fields") < 3 Then
                    blnEnable = True
                Else
                    blnEnable = False
                End If
                tlpWorkMiddle.Enabled = blnEnable
                ' When one of the first three tabs is the Print step, Button1 becomes a combined
                ' Print/Submit action with that Tag.
                If btnTab1.Tag = "Print" Or btnTab2.Tag = "Print" Or btnTab3.Tag = "Print" Then
                    Button1.Text = TranslateText("Print/") & vbCrLf & TranslateText("Submit")
                    Button1.Tag = "Print/Submit"
                End If

                Button1.Image = My.Resources.Printer_4
                Button2.Text = TranslateText("Clear")
                Button2.Tag = "Clear"
                Button2.Image = My.Resources.Document_Blank
                ' The label currently named in cboTBLabel is selected before the tree is filled
                ' from tblLabel.
                SelectLabel(cboTBLabel.Text)
                Load_TreeView("tblLabel")

            Case "Pre-Check"
                ClearFields()
                lblLeft.Text = TranslateText("Pre-Check List")

                Button1.Text = TranslateText("Print")
                Button1.Tag = "Print"

                lblLeft.Text = TranslateText("Pre-Check List")
                txtLine19.Text = strCurrentUserID

                ' Only rights level exactly 1 enables approval and the tools here; data fields and
                ' the drawing surface are disabled whatever the level.
                If CheckRights("Workflow", "Pre-Check") = 1 Then
                    blnEnable = True
                Else
                    blnEnable = False
                End If
                Button1.Enabled = blnEnable
                Button2.Visible = False

                tlpTools2.Enabled = blnEnable
                tlpTools3.Enabled = blnEnable
                tlpTools4.Enabled = blnEnable

                btnTBsave.Enabled = blnEnable
                btnTBdelete.Enabled = blnEnable

                btnTBtext.Enabled = blnEnable
                btnTBfX.Enabled = blnEnable
                btnTBbox.Enabled = blnEnable
                btnTBbarcode.Enabled = blnEnable
                btnTBimage.Enabled = blnEnable

                Button6.Visible = False
                Button3.Visible = False
                Button4.Enabled = blnEnable
                tlpWorkMiddle.Enabled = False
                MetaDraw1.Enabled = False


                Button1.Image = My.Resources.Spell

                ' Replaces the Print caption and tag set at the start of this branch, so in
                ' Pre-Check Button1 is an approval action.
                Button1.Text = TranslateText("Approve")
                Button1.Tag = "Pre-Approve"

                Load_TreeView("tblLabelApprove")

            Case "Print"
                ClearFields()
                Button1.Text = TranslateText("Print")
                Button1.Tag = "Print"

                lblLeft.Text = TranslateText("Print List")
                txtLine19.Text = strCurrentUserID
                ' In Print mode the level only affects tlpTools4; Button1 stays enabled and every
                ' editing tool is disabled.
                If CheckRights("Workflow", "Print") = 1 Then
                    blnEnable = True
                Else
                    blnEnable = False
                End If
                Button1.Enabled = True

                tlpTools2.Enabled = False
                tlpTools3.Enabled = False
                tlpTools4.Enabled = blnEnable
                btnTBsave.Enabled = False
                btnTBdelete.Enabled = False
                btnTBtext.Enabled = False
                btnTBfX.Enabled = False
                btnTBbox.Enabled = False
                btnTBbarcode.Enabled = False
                btnTBimage.Enabled = False

                Button6.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                tlpWorkMiddle.Enabled = False

                Button1.Image = My.Resources.Printer_4
                Button2.Text = TranslateText("Clear")
                Button2.Tag = "Clear"
                Button2.Image = My.Resources.Document_Blank

                Load_TreeView("tblLabelPrint")

            Case "Post-Check"
                ' Post-Check turns Button2 into a Reject action; approve and reject are enabled
                ' only at rights level 1.
                lstFields.Clear()
                ClearFields()
                lblLeft.Text = TranslateText("Post-Check List")

                Button1.Text = TranslateText("Approve")
                Button1.Tag = "Post-Approve"

                lblLeft.Text = TranslateText("Post-Check List")
                txtLine19.Text = strCurrentUserID

                Button2.Text = TranslateText("Reject")
                Button2.Tag = "Reject"
                Button2.Image = My.Resources.Stop_2
                If CheckRights("Workflow", "Post-Check") = 1 Then
                    blnEnable = True
                Else
                    blnEnable = False
                End If

                Button1.Enabled = blnEnable
                Button2.Visible = True
                Button2.Enabled = blnEnable

                tlpTools2.Enabled = blnEnable
                tlpTools3.Enabled = False
                tlpTools4.Enabled = False
                btnTBsave.Enabled = blnEnable
                btnTBdelete.Enabled = blnEnable
                btnTBtext.Enabled = blnEnable
                btnTBfX.Enabled = blnEnable
                btnTBbox.Enabled = blnEnable
                btnTBbarcode.Enabled = blnEnable
                btnTBimage.Enabled = blnEnable

                Button6.Visible = False
                Button3.Visible = False
                Button4.Enabled = blnEnable
                tlpWorkMiddle.Enabled = False

                Button1.Image = My.Resources.Spell

                Load_TreeView("tblLog")

            ' Report mode empties txtLine19 and reuses the three buttons as Report, Filter and an
            ' errors toggle.
            Case "Report"
                lstFields.Clear()
                ClearFields()
                txtLine19.Text = ""

                Button1.Text = TranslateText("Report")
                Button1.Tag = "Report"
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True

                tlpTools2.Enabled = False
                tlpTools3.Enabled = False
                tlpTools4.Enabled = False
                btnTBsave.Enabled = False
                btnTBdelete.Enabled = False

                btnTBtext.Enabled = False
                btnTBfX.Enabled = False
                btnTBbox.Enabled = False
                btnTBbarcode.Enabled = False
                btnTBimage.Enabled = False

                Button6.Visible = False

                Button2.Visible = True
                Button3.Visible = True

                ' Entering Report always starts with errors hidden, matching the "Show Errors"
                ' caption set next.
                blnViewErrors = False
                Button3.Text = TranslateText("Show") & vbCrLf & TranslateText("Errors")
                lblLeft.Text = TranslateText("Log Items")
                Button3.Tag = "ViewErrors"

                Button3.Image = My.Resources.Properties
                tlpWorkMiddle.Enabled = False

                Button1.Image = My.Resources.Printer_4
                Button2.Text = TranslateText("Filter")
                Button2.Tag = "Filter"
                Button2.Image = My.Resources.Filter1
                SelectLabel(cboTBLabel.Text)
                ' Report loads the same tblLog table as Post-Check.
                Load_TreeView("tblLog")
        End Select
        ' Every tab is reset to white, then the active one is highlighted with the light color
        ' components as they stand after the color calls above.
        btnTab1.BackColor = Color.White
        btnTab2.BackColor = Color.White
        btnTab3.BackColor = Color.White
        btnTab4.BackColor = Color.White
        btnTab5.BackColor = Color.White

        sender.BackColor = Color.FromArgb(lightRed, lightGreen, lightBlue)

    End Sub

    ''' <summary>
    ''' Text lines become read-only, while pickers and the combo box are disabled; UnLockFields
    ''' reverses exactly this list, so the two must change together.
    ''' </summary>
    Private Sub LockFields()
        txtLine1.ReadOnly = True
        txtLine2.ReadOnly = True
        txtLine3.ReadOnly = True
        txtLine4.ReadOnly = True
        txtLine5.ReadOnly = True
        txtLine6.ReadOnly = True
        dtpExpDate.Enabled = False
        dtpExpTime.Enabled = False
        txtLine9.ReadOnly = True
        txtLine10.ReadOnly = True
        txtLine11.ReadOnly = True
        txtLine12.ReadOnly = True
        txtLine13.ReadOnly = True
        cboLine15.Enabled = False
        dtpMfgExp.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of LockFields over the same controls.
    ''' </summary>
    Private Sub UnLockFields()
        txtLine1.ReadOnly = False
        txtLine2.ReadOnly = False
        txtLine3.ReadOnly = False
        txtLine4.ReadOnly = False
        txtLine5.ReadOnly = False
        txtLine6.ReadOnly = False
        dtpExpDate.Enabled = True
        dtpExpTime.Enabled = True
        txtLine9.ReadOnly = False
        txtLine10.ReadOnly = False
        txtLine11.ReadOnly = False
        txtLine12.ReadOnly = False
        txtLine13.ReadOnly = False
        cboLine15.Enabled = True
        dtpMfgExp.Enabled = True
    End Sub

    ''' <summary>
    ''' Highlights the clicked label button, titles frmMenu with its caption and hands it the
    ''' button. ShowDialog blocks until the menu closes, so the original color is restored only
    ''' after that.
    ''' </summary>
    Private Sub btnLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnLabel1.Click, btnLabel2.Click, btnLabel3.Click, btnLabel9.Click, _
            btnLabel4.Click, btnLabel10.Click, btnLabel5.Click, btnLabel13.Click, btnLabel14.Click, _
            btnLabel11.Click, btnLabel6.Click, btnLabel12.Click, btnLabel7.Click, btnLabel8.Click, _
            btnLabel19.Click, btnLabel15.Click, btnLabel18.Click

        Dim strButton As String
        Dim oldColor As Color
        ' This sub will read the button which was pushed and change its color

        oldColor = CType(sender, Button).BackColor
        ' The previous color is saved first because this line overwrites it and it is restored
        ' after the dialog.
        CType(sender, Button).BackColor = Color.FromArgb(darkRed, darkGreen, darkBlue)
        frmMenu.btnTitle.Text = CType(sender, Button).Text
        strButton = CType(sender, Button).Name

        ' Buttons btnLabel15, btnLabel18 and btnLabel19 open the menu with btnChangeName disabled;
        ' every other label button enables it.
        Select Case strButton
            Case "btnLabel15"
                frmMenu.btnChangeName.Enabled = False
            Case "btnLabel18"
                frmMenu.btnChangeName.Enabled = False
            Case "btnLabel19"
                frmMenu.btnChangeName.Enabled = False
            Case Else
                frmMenu.btnChangeName.Enabled = True
        End Select

        ResetTimeOut()

        frmMenu.btnSender = sender
        frmMenu.ShowDialog()

        ' Now reset back to normal
        CType(sender, Button).BackColor = oldColor

    End Sub

    ''' <summary>
    ''' Any error while loading the selected entry or refreshing the barcode ends the handler
    ''' silently, and ResetTimeOut is then skipped.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        On Error GoTo E0
        Formulary_Select(TreeView1.SelectedNode.Name)
        BarCodeChange()
        ResetTimeOut()
        Exit Sub
E0:
    End Sub

    ''' <summary>
    ''' Does the same load as AfterSelect but does not reset the idle timer; with no node selected,
    ''' SelectedNode is Nothing and the resulting error is swallowed at E0.
    ''' </summary>
    Private Sub TreeView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView1.DoubleClick
        On Error GoTo E0
        Formulary_Select(TreeView1.SelectedNode.Name)
        BarCodeChange()
        Exit Sub
E0:
    End Sub

End Class
