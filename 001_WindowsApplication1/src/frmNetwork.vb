''' <summary>
''' Lets the user choose a network folder for the shared data and, if the data file named by
''' Main.strDBNet is not already there, move the data to it. Load places, translates and colours the
''' borderless form, and WndProc lets it be dragged. SaveDirectory shows progress through four step
''' labels: it rewrites image paths in tblLog through UpdateRecords, then copies the Log folder and
''' two database files. It then writes the config file and restarts the application. On any failure
''' it reverses the path rewrite and restores Main.strPathNet before reporting the error.
''' </summary>
Public Class frmNetwork
    Dim intHeight As Short
    Dim intWidth As Short

    ''' <summary>
    ''' Window message and hit-test result codes used by WndProc below.
    ''' </summary>
    Private Const WM_NCHITTEST = &H84
    Private Const HTCLIENT = &H1
    Private Const HTCAPTION = &H2

    ' This overrides your base class's WndProc.
    ' When the window is clicked and dragged, we claim that the window is really being clicked on the caption (title bar).
    ' This tricks Windows into thinking it should move our form, which works great even though the form has no caption.
    Protected Overrides Sub WndProc(ByRef m As Message)

        Select Case m.Msg
            Case WM_NCHITTEST
                ' The base call runs first so Windows computes the normal hit-test result. Only a
                ' plain client-area hit is changed, so borders and other results keep their usual
                ' behaviour.
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then ' if we are being hovered or clicked/dragged with the mouse
                    m.Result = HTCAPTION
                End If
            Case Else
                MyBase.WndProc(m)
        End Select

    End Sub

    Private Sub btnTitle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub
    
    Private Sub frmNetwork_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form opens partly above the point held in Main.curX/curY. For example, with Height
        ' 300, Top = curY - 198 + 6 = curY - 192, and the Double result is rounded into Top.
        Me.Top = Main.curY - (Me.Height * 0.66) + 6
        Me.Left = Main.curX - 6

        intHeight = Me.Height
        intWidth = Me.Width

        '=================================================================
        'Translate
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        btnBrowseNet.Text = Main.TranslateText(btnBrowseNet.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        lbl1.Text = Main.TranslateText(lbl1.Text)

        lblDone1.Text = Main.TranslateText(lblDone1.Text)
        lblDone2.Text = Main.TranslateText(lblDone2.Text)
        lblDone3.Text = Main.TranslateText(lblDone3.Text)
        lblDone4.Text = Main.TranslateText(lblDone4.Text)

        lblStep1.Text = Main.TranslateText(lblStep1.Text)
        lblStep2.Text = Main.TranslateText(lblStep2.Text)
        lblStep3.Text = Main.TranslateText(lblStep3.Text)
        lblStep4.Text = Main.TranslateText(lblStep4.Text)
        '=================================================================
        '=================================================================
        'Set Colors
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnBrowseNet.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        '=================================================================

        lblStep1.Visible = False
        lblStep2.Visible = False
        lblStep3.Visible = False
        lblStep4.Visible = False

        lblDone1.Visible = False
        lblDone2.Visible = False
        lblDone3.Visible = False
        lblDone4.Visible = False

        txtNet.Text = Main.strPathNet

        ' When the guided ShowMe overlay is open, its position and list index are saved to Main
        ' and its step counter is stepped back by one. It is then closed and shown again.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled = True Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    ''' <summary>
    ''' Both directions go through Main's next-button handler, and this one passes the back button
    ''' as sender.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled = True Then
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

    ''' <summary>
    ''' Button1 and Button2 are told apart only by their Tag. Any other Tag value does nothing.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click
        Select Case CType(sender, Button).Tag
            Case "Save"
                SaveDirectory()
            Case "Help"
                ' Main.strEXEPath is concatenated directly with the help path, so it has to end
                ' with a separator.
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "NetworkSettings.htm")
        End Select
    End Sub

    Private Sub btnBrowseNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseNet.Click
        Dim fold As New FolderBrowserDialog
        fold.SelectedPath = txtNet.Text
        If fold.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A trailing backslash is added because every later use appends file or folder names
            ' directly. For example, a picked "D:\Share" becomes "D:\Share\" and then
            ' "D:\Share\Log".
            txtNet.Text = fold.SelectedPath & "\"
        End If
    End Sub

    ''' <summary>
    ''' If the data file already exists at the new folder, nothing is copied and only the stored
    ''' path changes. Cancelling the prompt leaves everything as it was.
    ''' </summary>
    Private Sub SaveDirectory()
        Dim strOldPath As String = Main.strPathNet
        Dim blnRecordsUpdated As Boolean = False
        Try
            If Not IO.File.Exists(txtNet.Text & Main.strDBNet) Then

                If MsgBox(Main.TranslateText("MILT Data does not exist at this location.") & ControlChars.NewLine & _
                          Main.TranslateText("Would you like me to copy your current database to this location?"), _
                          MsgBoxStyle.OkCancel, "MILT 3.0") <> MsgBoxResult.Ok Then Exit Sub

                lblStep1.Visible = True
                ' The work runs on the UI thread, so each Refresh forces the newly shown step
                ' label to paint before the next long step blocks the form.
                TableLayoutPanel1.Refresh()
                ' The flag is set before UpdateRecords runs, so a failure partway through the
                ' rewrite still triggers the reverse rewrite in the Catch.
                blnRecordsUpdated = True
                UpdateRecords(Main.strPathNet, txtNet.Text)
                lblDone1.Visible = True

                lblStep2.Visible = True
                TableLayoutPanel1.Refresh()
                ' A failed copy lands in the Catch below. The config is written only after all
                ' four steps succeed. Files already copied stay where they are.
                My.Computer.FileSystem.CopyDirectory(Main.strPathLocal & "Log", txtNet.Text & "Log", True)
                lblDone2.Visible = True

                lblStep3.Visible = True
                TableLayoutPanel1.Refresh()
                ' Overwrite is True, so any older files with these names in the target folder are
                ' replaced.
                My.Computer.FileSystem.CopyFile(Main.strPathLocal & "MILT30.mdb", txtNet.Text & "MILT30.mdb", True)
                lblDone3.Visible = True

                lblStep4.Visible = True
                TableLayoutPanel1.Refresh()
                My.Computer.FileSystem.CopyFile(Main.strPathLocal & "MDNDC.mdb", txtNet.Text & "MDNDC.mdb", True)
                lblDone4.Visible = True

                TableLayoutPanel1.Refresh()
            End If

            ' This is assigned before the config is written because the writer reads the new value
            ' from Main.strPathNet.
            Main.strPathNet = txtNet.Text

            ' The file is overwritten (append False) with eleven values, one per line. Each value
            ' is identified only by its line position, so the order of these writes is the file's
            ' layout.
            Using objWriter1 As New IO.StreamWriter(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\MILT30.cfg", False)
                objWriter1.WriteLine(Main.strDBLocal)
                objWriter1.WriteLine(Main.strDBNet)
                objWriter1.WriteLine(Main.strPathLocal)
                objWriter1.WriteLine(Main.strPathNet)
                objWriter1.WriteLine(Main.strNDCFile)
                objWriter1.WriteLine(Main.strLicense)
                objWriter1.WriteLine(Main.strBackupPath)
                objWriter1.WriteLine(Main.strBackupSchedulePath)
                ' Both schedule values are written as whole-number text.
                objWriter1.WriteLine(CInt(Main.intBackupScheduleDays))
                objWriter1.WriteLine(CInt(Main.intBackupScheduleKeep))
                objWriter1.WriteLine(Main.strLanguage)
                objWriter1.Close()
            End Using

            MsgBox(Main.TranslateText("Your Network Data location has been changed.") & ControlChars.NewLine & ControlChars.NewLine & _
                   Main.TranslateText("MILT will now restart so it can connect to the new location."), _
                   MsgBoxStyle.OkOnly, "MILT 3.0")

            ' Both forms are closed before the restart so the application relaunches and connects
            ' using the config just written.
            Me.Close()
            frmTools.Close()
            Application.Restart()

        Catch ex As Exception
            ' Put the record paths back so they match the stored location.
            If blnRecordsUpdated Then
                Try
                    UpdateRecords(txtNet.Text, strOldPath)
                Catch
                End Try
                Main.strPathNet = strOldPath
            End If
            MsgBox(Main.TranslateText("There was an error publishing your data.") & ControlChars.NewLine & _
                   Main.TranslateText("Make sure you have full rights to the new directory and try again."), _
                   MsgBoxStyle.Critical, "MILT 3.0")
        End Try

    End Sub

    ''' <summary>
    ''' Reads every tblLog row through Main.conn and issues one UPDATE per row, replacing the
    ''' substring strFromPath with strToPath in Image1 to Image4. For example, "C:\Data\a.jpg" with
    ''' from "C:\Data\" and to "D:\Share\" becomes "D:\Share\a.jpg". Calling it again with the two
    ''' paths swapped undoes the change, which is how SaveDirectory rolls back.
    ''' </summary>
    Private Sub UpdateRecords(ByVal strFromPath As String, ByVal strToPath As String)
        Dim daLog As New OleDb.OleDbDataAdapter("SELECT * FROM tblLog;", Main.conn)
        Dim cmdLog As OleDb.OleDbCommand
        Dim dsLog As New DataSet
        Dim strLog As String
        daLog.Fill(dsLog, "tblLog")

        For Each drLog As DataRow In dsLog.Tables("tblLog").Rows

            strLog = "UPDATE tblLog SET "
            strLog = strLog & "[Image1] = ?, "
            strLog = strLog & "[Image2] = ?, "
            strLog = strLog & "[Image3] = ?, "
            strLog = strLog & "[Image4] = ? "

            strLog = strLog & "  WHERE [LabelID] = ?"
            strLog = strLog & ";"
            ' The command is rebuilt for each row. OleDb binds "?" placeholders by position, so
            ' the parameter names are ignored and only the order of the Add calls matters.
            cmdLog = New OleDb.OleDbCommand(strLog, Main.conn)
            ' A null column stays DBNull. For a non-null value, If(...,"") turns the Nothing that
            ' Replace returns for an empty string into an empty string.
            cmdLog.Parameters.AddWithValue("@Image1", If(IsDBNull(drLog("Image1")), CObj(DBNull.Value), If(Replace(drLog("Image1"), strFromPath, strToPath), "")))
            cmdLog.Parameters.AddWithValue("@Image2", If(IsDBNull(drLog("Image2")), CObj(DBNull.Value), If(Replace(drLog("Image2"), strFromPath, strToPath), "")))
            cmdLog.Parameters.AddWithValue("@Image3", If(IsDBNull(drLog("Image3")), CObj(DBNull.Value), If(Replace(drLog("Image3"), strFromPath, strToPath), "")))
            cmdLog.Parameters.AddWithValue("@Image4", If(IsDBNull(drLog("Image4")), CObj(DBNull.Value), If(Replace(drLog("Image4"), strFromPath, strToPath), "")))
            ' LabelID is added last to match the final placeholder in the WHERE clause.
            cmdLog.Parameters.AddWithValue("@LabelID", drLog("LabelID"))
            ' Every row is written, even when none of its four paths contained strFromPath.
            cmdLog.ExecuteNonQuery()

        Next

    End Sub

End Class
