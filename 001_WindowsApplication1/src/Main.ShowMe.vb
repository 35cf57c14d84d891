' Runs a guided "show me" tour over this form and several others, and sets up the drawing grid of
' MetaDraw1. The Next and Back buttons move the shared step counter intShowMeStep, load that
' step's rows for the tour intShowMeID from tblShowMeSteps, and write the step counter and
' translated text to frmShowMeTop. Between steps, ctlShowMe holds the control now highlighted and
' clrShowMe its saved color. Each call restores that color before choosing the new target, so the
' pair must always be updated together. Button5 only changes the grid properties of MetaDraw1.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports AxTBARCODE5Lib
Imports TBARCODE5Lib

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both the Next and Back buttons are wired here, and the sender's Tag picks the direction. For
    ''' example, from step 3, Next moves to 4 and Back moves to 2. The counter is not bounded here;
    ''' stepping stops only because the START and END rows disable Button1 and Button3 on
    ''' frmShowMeTop.
    ''' </summary>
    Public Sub btnShowMeNext_Click(sender As System.Object, e As System.EventArgs) Handles btnShowMeNext.Click, btnShowMeBack.Click
        ' Any statement that fails is skipped and execution goes on with the next one. A missing
        ' row field or an unreachable control therefore leaves earlier state in place instead of
        ' stopping the tour.
        On Error Resume Next

        ' Any sender whose Tag is not "Next", including one with no Tag, steps backwards.
        If CType(sender, Button).Tag = "Next" Then
            intShowMeStep += 1
        Else
            intShowMeStep -= 1
        End If
        ' The previous target must get its saved color back before ctlShowMe is reassigned in the
        ' Select below. Targets saved as Nothing get Color.Empty, which in Windows Forms means
        ' they take their background from their parent again.
        ctlShowMe.BackColor = clrShowMe
        ' The tour ID and step are concatenated into the SQL text. For example, ID 4 and step 3
        ' give "... WHERE ShowMeID = 4 AND Step = 3 ;".
        Dim da As New OleDbDataAdapter("SELECT * FROM tblShowMeSteps WHERE ShowMeID = " & intShowMeID & " AND Step = " & intShowMeStep & " ;", conn)
        Dim ds As DataSet = New DataSet()
        ' This is set only by START or END rows, and it keeps the red highlight at the end of the
        ' method off for those steps.
        Dim stopnow As Boolean = False
        da.Fill(ds, "tblShowMeSteps")
        ' Both top-form buttons are re-enabled on every step, so only a START or END row turns one
        ' off again. Moving away from either end therefore restores both buttons.
        frmShowMeTop.Button1.Enabled = True
        frmShowMeTop.Button3.Enabled = True
        ' Normally one row matches. If several rows share a step, the last row's text and target
        ' win. If none match, the labels keep the old step's text and the previous target is
        ' painted red again below.
        For Each row As DataRow In ds.Tables("tblShowMeSteps").Rows
            ' The text shows the position against the stored maximum, for example "3 of 12" when
            ' intShowMeStep is 3 and intShowMeMaxStep is 12.
            frmShowMeTop.Button2.Text = intShowMeStep & " of " & intShowMeMaxStep
            frmShowMeTop.Label2.Text = TranslateText(CStr(row("Text")))

            ' This clears the red that a START or END step put on these two buttons, so it only
            ' lasts while that step is shown.
            btnShowMeNext.BackColor = Nothing
            btnShowMeCancel.BackColor = Nothing

            ' The Button column names the control to point at, and it is compared as an exact
            ' string. A value with no matching Case leaves ctlShowMe unchanged, so the previous
            ' target gets highlighted again.
            Select Case row("Button")

                ' The last step disables Button3 on the top form and suppresses the target
                ' highlight. Instead, Cancel turns red and reads "Finish", and nothing in this
                ' method sets that caption back.
                Case "END"
                    frmShowMeTop.Button3.Enabled = False
                    stopnow = True
                    btnShowMeCancel.Text = "Finish"
                    btnShowMeCancel.BackColor = Color.Red
                ' The first step disables Button1 on the top form and suppresses the target
                ' highlight. Instead, the Next button is painted red to show where to start.
                Case "START"
                    frmShowMeTop.Button1.Enabled = False
                    stopnow = True
                    btnShowMeNext.BackColor = Color.Red

                ' For each named target, ctlShowMe is pointed at the control and its current
                ' BackColor is saved. The next call to this method restores that color before
                ' moving on.
                Case "Button1"
                    ctlShowMe = Button1
                    clrShowMe = ctlShowMe.BackColor
                Case "Button2"
                    ctlShowMe = Button2
                    clrShowMe = ctlShowMe.BackColor
                Case "Button3"
                    ctlShowMe = Button3
                    clrShowMe = ctlShowMe.BackColor
                Case "Button6"
                    ctlShowMe = Button6
                    clrShowMe = ctlShowMe.BackColor
                Case "Button7"
                    ctlShowMe = Button7
                    clrShowMe = ctlShowMe.BackColor
                Case "Button10"
                    ctlShowMe = Button10
                    clrShowMe = ctlShowMe.BackColor
                Case "Button9"
                    ctlShowMe = Button9
                    clrShowMe = ctlShowMe.BackColor
                Case "Button4"
                    ctlShowMe = Button4
                    clrShowMe = ctlShowMe.BackColor
                Case "Button11"
                    ctlShowMe = Button11
                    clrShowMe = ctlShowMe.BackColor
                ' For these targets the saved color is Nothing rather than the color read. The
                ' restore then resets them to Color.Empty, so they inherit their container's
                ' background.
                Case "lblMiddle"
                    ctlShowMe = lblMiddle
                    clrShowMe = Nothing
                Case "lblLeft"
                    ctlShowMe = lblLeft
                    clrShowMe = Nothing
                Case "frmSave.Button1"
                    ctlShowMe = frmSave.Button1
                    clrShowMe = Nothing
                Case "cboTBLabel"
                    ctlShowMe = cboTBLabel
                    clrShowMe = ctlShowMe.BackColor
                Case "cboTBpattern"
                    ctlShowMe = cboTBpattern
                    clrShowMe = ctlShowMe.BackColor
                Case "tlpWorkRightTop"
                    ctlShowMe = tlpWorkRightTop
                    clrShowMe = ctlShowMe.BackColor
                Case "tlpTools2"
                    ctlShowMe = tlpTools2
                    clrShowMe = ctlShowMe.BackColor
                Case "tlpTools4"
                    ctlShowMe = tlpTools4
                    clrShowMe = ctlShowMe.BackColor
                ' As with the labels, btnLabel1 and lblRight are restored to Color.Empty rather
                ' than to a color saved from the control.
                Case "btnLabel1"
                    ctlShowMe = btnLabel1
                    clrShowMe = Nothing
                Case "lblRight"
                    ctlShowMe = lblRight
                    clrShowMe = Nothing
                Case "txtLine1"
                    ctlShowMe = txtLine1
                    clrShowMe = ctlShowMe.BackColor
                Case "btnTBsave"
                    ctlShowMe = btnTBsave
                    clrShowMe = ctlShowMe.BackColor

                Case "tlpTools3"
                    ctlShowMe = tlpTools3
                    clrShowMe = ctlShowMe.BackColor
                Case "tlpTools1"
                    ctlShowMe = tlpTools1
                    clrShowMe = ctlShowMe.BackColor
                Case "tlpWork"
                    ctlShowMe = tlpWork
                    clrShowMe = ctlShowMe.BackColor
                Case "cboSort1"
                    ctlShowMe = cboSort1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmPrint.nudLabel"
                    ctlShowMe = frmPrint.nudLabel
                    clrShowMe = ctlShowMe.BackColor
                Case "frmPrint.btnPrint"
                    ctlShowMe = frmPrint.btnPrint
                    clrShowMe = ctlShowMe.BackColor

                ' The tab buttons carry their role in Tag, so the target is whichever btnTab has
                ' Tag "Report". If several match, the later check wins, for example btnTab4 over
                ' btnTab2. If none match, ctlShowMe and clrShowMe keep their previous values.
                Case "TabReport"
                    If btnTab1.Tag = "Report" Then
                        ctlShowMe = btnTab1
                        clrShowMe = ctlShowMe.BackColor
                    End If
                    If btnTab2.Tag = "Report" Then
                        ctlShowMe = btnTab2
                        clrShowMe = ctlShowMe.BackColor
                    End If
                    If btnTab3.Tag = "Report" Then
                        ctlShowMe = btnTab3
                        clrShowMe = ctlShowMe.BackColor
                    End If
                    If btnTab4.Tag = "Report" Then
                        ctlShowMe = btnTab4
                        clrShowMe = ctlShowMe.BackColor
                    End If
                    If btnTab5.Tag = "Report" Then
                        ctlShowMe = btnTab5
                        clrShowMe = ctlShowMe.BackColor
                    End If
                ' This uses the same Tag search as the Report case, but looks for the button
                ' tagged "Create".
                Case "TabCreate"
                    If btnTab1.Tag = "Create" Then
                        ctlShowMe = btnTab1
                        clrShowMe = ctlShowMe.BackColor
                    End If
                    If btnTab2.Tag = "Create" Then
                        ctlShowMe = btnTab2
                        clrShowMe = ctlShowMe.BackColor
                    End If
                    If btnTab3.Tag = "Create" Then
                        ctlShowMe = btnTab3
                        clrShowMe = ctlShowMe.BackColor
                    End If
                    If btnTab4.Tag = "Create" Then
                        ctlShowMe = btnTab4
                        clrShowMe = ctlShowMe.BackColor
                    End If
                    If btnTab5.Tag = "Create" Then
                        ctlShowMe = btnTab5
                        clrShowMe = ctlShowMe.BackColor
                    End If
                ' Controls on other forms follow the same pattern. ctlShowMe holds the control
                ' object itself, so the restore at the top of the next step reaches that form's
                ' control directly.
                Case "frmFilter.Button1"
                    ctlShowMe = frmFilter.Button1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmReportList.Button2"
                    ctlShowMe = frmReportList.Button2
                    clrShowMe = ctlShowMe.BackColor
                Case "frmTools.btnTitle"
                    ctlShowMe = frmTools.btnTitle
                    clrShowMe = ctlShowMe.BackColor
                Case "frmLookup.txtSearch"
                    ctlShowMe = frmLookup.txtSearch
                    clrShowMe = ctlShowMe.BackColor
                Case "frmLookup.cboSource"
                    ctlShowMe = frmLookup.cboSource
                    clrShowMe = ctlShowMe.BackColor
                Case "frmLookup.Button1"
                    ctlShowMe = frmLookup.Button1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmLookup.Button2"
                    ctlShowMe = frmLookup.Button2
                    clrShowMe = ctlShowMe.BackColor
                Case "frmPumpVerify.cboLetter"
                    ctlShowMe = frmPumpVerify.cboLetter
                    clrShowMe = ctlShowMe.BackColor
                Case "frmPumpVerify.txtChannel"
                    ctlShowMe = frmPumpVerify.txtChannel
                    clrShowMe = ctlShowMe.BackColor
                Case "frmPumpVerify.txtPump"
                    ctlShowMe = frmPumpVerify.txtPump
                    clrShowMe = ctlShowMe.BackColor
                Case "frmPumpVerify.Button1"
                    ctlShowMe = frmPumpVerify.Button1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmMenu.btnLock"
                    ctlShowMe = frmMenu.btnLock
                    clrShowMe = ctlShowMe.BackColor
                Case "frmSavePattern.btnSaveAs"
                    ctlShowMe = frmSavePattern.btnSaveAs
                    clrShowMe = ctlShowMe.BackColor
                Case "btnTBbarcode"
                    ctlShowMe = btnTBbarcode
                    clrShowMe = ctlShowMe.BackColor
                Case "frmBarCodeEdit.cboBarCodes"
                    ctlShowMe = frmBarCodeEdit.cboBarCodes
                    clrShowMe = ctlShowMe.BackColor
                Case "frmBarCodeEdit.cboLabel"
                    clrShowMe = ctlShowMe.BackColor
                Case "frmBarCodeEdit.cboField1"
                    ctlShowMe = frmBarCodeEdit.cboField1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmBarCodeEdit.cboAI1"
                    ctlShowMe = frmBarCodeEdit.cboAI1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmBarCodeEdit.cboField2"
                    ctlShowMe = frmBarCodeEdit.cboField2
                    clrShowMe = ctlShowMe.BackColor
                ' tlpWorkRight is a layout panel, so highlighting it paints the whole area behind
                ' its child controls red.
                Case "tlpWorkRight"
                    ctlShowMe = tlpWorkRight
                    clrShowMe = ctlShowMe.BackColor
                Case "frmSavePattern.btnSave"
                    ctlShowMe = frmSavePattern.btnSave
                    clrShowMe = ctlShowMe.BackColor
                Case "frmBarCodeEdit.Button1"
                    ctlShowMe = frmBarCodeEdit.Button1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmTools.Button3"
                    ctlShowMe = frmTools.Button3
                    clrShowMe = ctlShowMe.BackColor
                Case "frmLabels.tvwLabels"
                    ctlShowMe = frmLabels.tvwLabels
                    clrShowMe = ctlShowMe.BackColor
                Case "frmLabels.btnTitle"
                    ctlShowMe = frmLabels.btnTitle
                    clrShowMe = ctlShowMe.BackColor
                Case "frmTools.Button1"
                    ctlShowMe = frmTools.Button1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.Button4"
                    ctlShowMe = frmUsers.Button4
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.txtUserID"
                    ctlShowMe = frmUsers.txtUserID
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.txtFirstName"
                    ctlShowMe = frmUsers.txtFirstName
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.txtMI"
                    ctlShowMe = frmUsers.txtMI
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.txtLastName"
                    ctlShowMe = frmUsers.txtLastName
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.txtPassword"
                    ctlShowMe = frmUsers.txtPassword
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.cboAuthority"
                    ctlShowMe = frmUsers.cboAuthority
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.chkIntro"
                    ctlShowMe = frmUsers.chkIntro
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.chkMustChangePassword"
                    ctlShowMe = frmUsers.chkMustChangePassword
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.Button1"
                    ctlShowMe = frmUsers.Button1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.tvwUsers"
                    ctlShowMe = frmUsers.tvwUsers
                    clrShowMe = ctlShowMe.BackColor
                Case "frmUsers.btnTitle"
                    ctlShowMe = frmUsers.btnTitle
                    clrShowMe = ctlShowMe.BackColor
                Case "frmDefault.lstDefaults"
                    ctlShowMe = frmDefault.lstDefaults
                    clrShowMe = ctlShowMe.BackColor
                ' The whole tlpButtons panel is highlighted, and its own BackColor is saved for
                ' the restore.
                Case "tlpButtons"
                    ctlShowMe = tlpButtons
                    clrShowMe = ctlShowMe.BackColor
                Case "frmTools.Button2"
                    ctlShowMe = frmTools.Button2
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.Label1"
                    ctlShowMe = frmWorkflow.Label1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.CheckBox1"
                    ctlShowMe = frmWorkflow.CheckBox1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.CheckBox2"
                    ctlShowMe = frmWorkflow.CheckBox2
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.CheckBox3"
                    ctlShowMe = frmWorkflow.CheckBox3
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.CheckBox4"
                    ctlShowMe = frmWorkflow.CheckBox4
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.CheckBox5"
                    ctlShowMe = frmWorkflow.CheckBox5
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.CheckBox2"
                    ctlShowMe = frmWorkflow.CheckBox2
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.cboHigh1"
                    ctlShowMe = frmWorkflow.cboHigh1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.cboColor1"
                    ctlShowMe = frmWorkflow.cboColor1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.cboColor1"
                    ctlShowMe = frmWorkflow.cboColor1
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.cboHigh6"
                    ctlShowMe = frmWorkflow.cboHigh6
                    clrShowMe = ctlShowMe.BackColor
                Case "frmWorkflow.Button1"
                    ctlShowMe = frmWorkflow.Button1
                    clrShowMe = ctlShowMe.BackColor
            End Select


        Next
        ' The target turns red only on steps without a START or END row. On those two steps, the
        ' target keeps the color it got back at the top of the method.
        If stopnow = False Then ctlShowMe.BackColor = Color.Red


    End Sub

    ''' <summary>
    ''' The grid is set to solid red lines on a 25 by 25 spacing. GridShow is set to None at the
    ''' same time, so these settings only show once GridShow is given a visible value.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        MetaDraw1.GridColor = Color.Red
        MetaDraw1.GridStyle = WELRONEX.MetaDraw.GridStyle.Solid
        MetaDraw1.GridHeight = 25
        MetaDraw1.GridWidth = 25
        MetaDraw1.GridShow = WELRONEX.MetaDraw.GridView.None

    End Sub
End Class
