' Depending on the mode held in Button1.Tag, this form either copies the network database file to
' a named .mbu backup or replaces that database with a chosen .mbu file. On load it places itself
' using cursor coordinates kept in Main, translates its captions and applies Main's colours.
' Button_Click sends each button to Backup, Restore, the schedule dialog or help by its Tag.
' Backup also rewrites the configuration file. Restore first saves a dated copy, then closes the
' connection, waits for the lock file to go, copies the chosen file in and restarts the
' application.
Imports System.IO

Public Class frmBackupRestore
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' The base handler must run first so that m.Result holds the default hit code. Turning a
    ''' client-area hit into a caption hit lets the user drag the window by any bare spot of its
    ''' client area.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(sender As System.Object, e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub
    Private Sub frmBackupRestore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This centres the form vertically on Main.curY, which Button3_MouseDown also records. For
        ' example, curY 500 and Height 300 give Top 350.
        Me.Top = Main.curY - Me.Height / 2
        Me.Left = Main.curX

        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        btnBrowse.Text = Main.TranslateText(btnBrowse.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnBrowse.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnBrowse.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' Closing the show-me window and showing it again brings it back in front of this newly
        ' loaded form. Its position, list index and step are copied into Main first.
        If Main.blnShowMeActive Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()

        End If
    End Sub


    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click

        ' In Backup mode txt1 holds a folder. A trailing backslash is added because Backup joins
        ' txt1 and txt2 with nothing between them. In the other mode txt1 receives a full .mbu
        ' path, which Restore copies from.
        If Button1.Tag = "Backup" Then
            Dim dlg As New FolderBrowserDialog
            dlg.SelectedPath = txt1.Text
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                txt1.Text = dlg.SelectedPath & "\"
            End If
        Else

            Dim openFileDialog1 As New OpenFileDialog()

            openFileDialog1.InitialDirectory = txt1.Text
            openFileDialog1.Filter = "Medi-Dose Backup Files(*.MBU)|*.MBU;*.mbu;"

            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txt1.Text = openFileDialog1.FileName
            End If
        End If

    End Sub
    ''' <summary>
    ''' No Handles clause is attached here. When Main's button is enabled, the click is passed on to
    ''' Main's handler.
    ''' </summary>
    Private Sub btnShowMeNext_Click(sender As Object, e As EventArgs)
        If Main.btnShowMeNext.Enabled = True Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub
    Private Sub btnBack_Click(sender As Object, e As EventArgs)
        If Main.btnShowMeBack.Enabled = True Then
            ' The Back button is passed as the sender into the same Main handler that Next uses.
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

    ''' <summary>
    ''' The clicked button is darkened and the form dimmed while the action runs. Refresh repaints
    ''' before the blocking work starts. Both Backup and Restore close the form, so the resets at
    ''' the end then act on a closed form.
    ''' </summary>
    Private Sub Button_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()

        Select Case CType(sender, Button).Tag
            Case "Backup"
                Backup()
            Case "Restore"
                Restore()
            Case "Schedule"
                frmBackUpSchedule.ShowDialog()
            Case "Help"
                If Button1.Tag = "Backup" Then
                    Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "BackupMenu.htm")
                Else
                    Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "RestoreMenu.htm")
                End If
        End Select
        Me.Opacity = 1.0

        CType(sender, Button).BackColor = Color.White

    End Sub

    Private Sub Backup()
        Dim x As Integer
        ' For example, txt1 "C:\Backups\" and txt2 "Week1" give "C:\Backups\Week1.mbu".
        Dim strbackupFilename As String = txt1.Text & txt2.Text & ".mbu"

        ' Only an explicit No stops here. Otherwise the CopyFile call overwrites the existing
        ' file, because its overwrite flag is True.
        If File.Exists(strbackupFilename) Then
            x = MsgBox(Main.TranslateText("This file already exists.  Do you want to overwrite this file?") & vbCrLf & vbCrLf & strbackupFilename, MsgBoxStyle.YesNo)
            If x = vbNo Then
                Exit Sub
            End If
        End If

        My.Computer.FileSystem.CopyFile(Main.strPathNet & Main.strDBNet, strbackupFilename, True)
        Main.strBackupPath = txt1.Text

        ' The whole file is rewritten, with append set to False. Its eleven values are written one
        ' per line. The line order is the file's layout, so moving one line shifts every value
        ' after it.
        Using sw As New System.IO.StreamWriter(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\MILT30.cfg", False)
            sw.WriteLine(Main.strDBLocal)
            sw.WriteLine(Main.strDBNet)
            sw.WriteLine(Main.strPathLocal)
            sw.WriteLine(Main.strPathNet)
            sw.WriteLine(Main.strNDCFile)
            sw.WriteLine(Main.strLicense)
            sw.WriteLine(Main.strBackupPath)
            sw.WriteLine(Main.strBackupSchedulePath)
            sw.WriteLine(Main.intBackupScheduleDays)
            sw.WriteLine(Main.intBackupScheduleKeep)
            sw.WriteLine(Main.strLanguage)
            sw.Close()
        End Using


        MsgBox(Main.TranslateText("Your data has been backed up successfully to:") & vbCrLf & vbCrLf & strbackupFilename, MsgBoxStyle.Information)

        Close()

    End Sub
    Private Sub Restore()
        Dim strRestoreBackup As String
        Dim x As Integer
        Dim intAttempt As Integer
        Dim y As Integer

        ' yyyyMMdd gives an eight-digit day stamp. A second restore on the same day therefore
        ' overwrites that day's safety copy.
        strRestoreBackup = Main.strBackupPath & "MILT30-RBU-" & Format(Now, "yyyyMMdd") & ".mbu"

        x = MsgBox(Main.TranslateText("You have chosen to restore a MILT database.  Please note the following:") _
                & vbCrLf & vbCrLf & Main.TranslateText("1. You must be the only user in MILT now to proceed.") & _
                vbCrLf & vbCrLf & Main.TranslateText("2. Your current database will be saved as ") & strRestoreBackup & _
                vbCrLf & vbCrLf & Main.TranslateText("3. MILT will close and restart automatically when the restore is complete.") & _
                vbCrLf & vbCrLf & Main.TranslateText("Do you want to continue restoring this database?"), MsgBoxStyle.YesNo)
        If x = vbNo Then
            Exit Sub
        End If

        ' The current database is copied while the connection is still open. Closing the
        ' connection afterwards lets this program's own hold on the lock file end.
        My.Computer.FileSystem.CopyFile(Main.strPathNet & Main.strDBNet, strRestoreBackup, True)
        Main.conn.Close()
        intAttempt = 1
        y = 1
        ' This loop polls without pausing while the .ldb lock file exists. y counts iterations,
        ' not time. Each time y passes 10000 the user is asked. Yes resets y and increases the
        ' attempt number. No restarts the application without copying anything.
        Do While File.Exists(Main.strPathNet & "MILT30.ldb") = True
            y += 1
            If y > 10000 Then
                x = MsgBox(Main.TranslateText("This is attempt #") & intAttempt & Main.TranslateText(".  Someone is still in the database.") & _
                           vbCrLf & vbCrLf & Main.TranslateText("Please ask all users to exit MILT.") & vbCrLf & vbCrLf & Main.TranslateText("Do you want to try again now?"), MsgBoxStyle.YesNo, "MILT 3.0")
                If x = vbYes Then
                    intAttempt += 1
                    y = 1
                Else
                    MsgBox(Main.TranslateText("Restore canceled at your request.") & vbCrLf & Main.TranslateText("MILT will now restart in order to reconnect to your database."), MsgBoxStyle.Critical, "MILT 3.0")
                    Me.Close()
                    frmFile.Close()
                    frmTools.Close()
                    Application.Restart()
                    Exit Sub
                End If
            End If
        Loop


        ' The source is the .mbu path picked in btnBrowse_Click. The target is the live database
        ' path.
        My.Computer.FileSystem.CopyFile(txt1.Text, Main.strPathNet & Main.strDBNet, True)

        MsgBox(Main.TranslateText("Your database has been successfully restored.") & vbCrLf & Main.TranslateText("MILT will now restart and connect to your restored database."), MsgBoxStyle.Exclamation, "MILT 3.0")

        Me.Close()
        frmFile.Close()
        frmTools.Close()

        ' The restart lets the application open a fresh connection to the replaced database.
        ' Closing the other forms first shuts down windows that were opened over the old data.
        Application.Restart()

    End Sub

    ''' <summary>
    ''' The press position is stored on MouseDown, before Click runs. It goes into the same Main
    ''' fields that this form's Load uses for its placement.
    ''' </summary>
    Private Sub Button3_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseDown
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y
    End Sub
End Class
