' Checks a scanned channel bar code against a chosen channel letter and a scanned pump code, using
' the label records in tblLabel, and reports the result through message boxes. The verify button
' looks up the single label whose Line2 matches part of the channel scan, then compares its letter
' and pump fields with the inputs. A successful check started from printing writes approval
' details into Main's shared fields and closes the form. Any other successful check writes a row
' to tblLog. The form takes its position, colours and database connection from Main.
Imports System.Data.OleDb

Public Class frmPumpVerify
    ''' <summary>
    ''' Set by the caller before showing the form; when True, results are recorded in Main's
    ''' approval fields instead of the log table.
    ''' </summary>
    Public blnVerifyFromPrint As Boolean

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' Reporting a client-area hit as a caption hit lets the user drag the window by
                ' clicking anywhere on its surface that is not a child control.
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        ' When opened from printing, closing needs confirmation and marks the print as not
        ' verified in Main; answering No leaves the form open and Main unchanged.
        If blnVerifyFromPrint = True Then
            Dim X = MsgBox("Canceling Verification will be noted in the log report." & vbCrLf & vbCrLf & _
            "Are you sure you want to cancel verification?", vbYesNo, "Cancel Verification")
            If X = vbYes Then
                Main.strApprovedBy = "Not Verified"
                Main.dteApprovedOn = Now
                Main.strVerifyOperation = "PRINT - NOT VERIFIED"
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub frmQUATELIN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Vertically centres the form on Main.curY, for example curY 400 and Height 200 put Top at
        ' 300, and aligns its left edge with Main.curX.
        Me.Top = Main.curY - (Me.Height / 2)
        Me.Left = Main.curX
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Me.Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        cboLetter.SelectedIndex = -1
        txtChannel.Text = ""
        txtPump.Text = ""

        cboLetter.Focus()

        ' When the ShowMe guide is active, its position and list selection are copied into Main
        ' and its step is decremented by one before it is closed and shown again.
        If Main.blnShowMeActive Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    ''' <summary>
    ''' Neither forwarder has a Handles clause; both call Main.btnShowMeNext_Click and differ only
    ''' in the sender they pass.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim strCmd1 As String = "Select * FROM tblLabel WHERE [Line2]=?;"
        Dim adoDatAdapt1 As New OleDbDataAdapter(strCmd1, Main.conn)
        ' The key is characters 9 to 16 of the channel scan (Mid is 1-based); a scan shorter than
        ' 9 characters yields an empty key.
        adoDatAdapt1.SelectCommand.Parameters.AddWithValue("?", Mid(txtChannel.Text, 9, 8))
        Dim adoDataSet1 As New DataSet
        adoDatAdapt1.Fill(adoDataSet1, "tblLabel")
        ' Exactly one matching label is required, so the loop below runs at most once.
        If adoDataSet1.Tables("tblLabel").Rows.Count = 0 Then
            MsgBox("Channel Scan not found.", MsgBoxStyle.Critical, "Verification Failed")
            Exit Sub
        ElseIf adoDataSet1.Tables("tblLabel").Rows.Count > 1 Then
            MsgBox("More than one matching Channel Scan found.", MsgBoxStyle.Critical, "Verification Failed")
            Exit Sub
        End If

        Dim row As DataRow
        For Each row In adoDataSet1.Tables("tblLabel").Rows
            ' Only the stored Line4 value is uppercased here, so the letter chosen in cboLetter
            ' must already be uppercase to match.
            If UCase(row("Line4")) <> cboLetter.Text Then
                MsgBox("Channel Letter does not match this bar code.", MsgBoxStyle.Critical, "Verification Failed")
                Exit Sub
            End If
            If UCase(row("Line5")) <> UCase(txtPump.Text) Then
                MsgBox("Channel Scan does not match Pump Scan.", MsgBoxStyle.Critical, "Verification Failed")
                Exit Sub
            Else
                If blnVerifyFromPrint = True Then
                    Main.strApprovedBy = Main.strCurrentUserID
                    Main.dteApprovedOn = Now
                    MsgBox("Channel " & cboLetter.Text & " Verified.", MsgBoxStyle.Information, "Verification Successful")
                    Main.strVerifyOperation = "PRINT - VERIFIED"
                    Me.Close()
                Else
                    MsgBox("Channel " & cboLetter.Text & " Verified.", MsgBoxStyle.Information, "Verification Successful")
                    Main.strVerifyOperation = "CHANNEL VERIFIED"
                    ' Only checks not started from printing are logged, and the form stays open
                    ' for the next scan.
                    WriteVerifyLog(row("Medication"), row("Line2"), row("Line3"), row("Line4"), row("Line5"))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, so the twelve AddWithValue calls below must stay
    ''' in the same order as the twelve placeholders in the SQL text.
    ''' </summary>
    Private Sub WriteVerifyLog(ByVal strLine1 As String, ByVal strLine2 As String, ByVal strLine3 As String, ByVal strLine4 As String, ByVal strLine5 As String)
        Dim command As OleDbCommand
        'write label info to database
        Dim strCmd As String = "INSERT INTO tblLog ([Medication], [Line2], [Line3], [Line4], "

        strCmd += "[Line5], [Line6], "
        strCmd += "[PkgdBy], [PkgdOn], "
        strCmd += "[ApprovedBy], [ApprovedOn], [Label], [Imported], [Image1], [Image2], [Image3], [Image4]) "
        strCmd += "VALUES ("
        strCmd += "?, "
        strCmd += "?, "
        strCmd += "?, "
        strCmd += "?, "
        strCmd += "?, "
        ' Line6, PkgdOn, ApprovedOn and Imported are written as literals rather than parameters;
        ' each date is built from Main.DateLiteral(Now) and wrapped in # delimiters.
        strCmd += "'CHANNEL VERIFICATION', "
        strCmd += "?, "
        strCmd = strCmd & "#" & Main.DateLiteral(Now) & "#, "
        strCmd += "?, "
        strCmd = strCmd & "#" & Main.DateLiteral(Now) & "#, "
        strCmd += "?, "
        strCmd += "'YES', "
        strCmd += "?, "
        strCmd += "?, "
        strCmd += "?, "
        strCmd += "?);"
        command = New OleDbCommand(strCmd, Main.conn)
        command.Parameters.AddWithValue("?", strLine1)
        command.Parameters.AddWithValue("?", strLine2)
        command.Parameters.AddWithValue("?", strLine3)
        command.Parameters.AddWithValue("?", strLine4)
        command.Parameters.AddWithValue("?", strLine5)
        ' The same Main.txtLine19 text fills both PkgdBy and ApprovedBy.
        command.Parameters.AddWithValue("?", Main.txtLine19.Text)
        command.Parameters.AddWithValue("?", Main.txtLine19.Text)
        command.Parameters.AddWithValue("?", Main.cboTBLabel.Text)
        ' All four image columns point to the same BLANK.jpg under the local Log folder.
        command.Parameters.AddWithValue("?", Main.strPathLocal & "Log\BLANK.jpg")
        command.Parameters.AddWithValue("?", Main.strPathLocal & "Log\BLANK.jpg")
        command.Parameters.AddWithValue("?", Main.strPathLocal & "Log\BLANK.jpg")
        command.Parameters.AddWithValue("?", Main.strPathLocal & "Log\BLANK.jpg")
        ' ExecuteNonQuery throws unless Main.conn is already open, whereas the adapter's Fill in
        ' Button1_Click opens a closed connection by itself.
        command.ExecuteNonQuery()
    End Sub

    Private Sub cboLetter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLetter.GotFocus
        ' Each of the three inputs makes Button1 the accept button, so pressing Enter in any of
        ' them runs the verification.
        Me.AcceptButton = Button1
    End Sub

    Private Sub txtChannel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChannel.GotFocus
        Me.AcceptButton = Button1
    End Sub

    Private Sub txtPump_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPump.GotFocus
        Me.AcceptButton = Button1
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Opens the pumps.htm topic of the compiled help file in the help folder under
        ' Main.strEXEPath.
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "pumps.htm")

    End Sub
End Class
