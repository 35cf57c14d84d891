' Lets the user pick a folder, an interval in days and a number of copies to keep for scheduled
' backups. Load fills the controls from shared members of Main and applies translated captions and
' Main's colours. Saving copies the edited values back into Main, rewrites the whole configuration
' file from Main's fields, confirms with a message and closes the form. WndProc lets a drag
' anywhere on the form's client area move the window.
Imports System.IO

Public Class frmBackUpSchedule

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' The base handler runs first so m.Result holds its hit-test answer; only a client-area hit is
    ''' turned into a caption hit, and any other result passes through unchanged.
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

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form is centred vertically on Main.curY with its left edge at Main.curX; for example,
    ''' curY 400 and Height 300 give Top 250.
    ''' </summary>
    Private Sub frmBackUpSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Position the form
        Me.Top = Main.curY - (Me.Height / 2)
        Me.Left = Main.curX

        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label4.Text = Main.TranslateText(Label4.Text)
        Label5.Text = Main.TranslateText(Label5.Text)
        Label6.Text = Main.TranslateText(Label6.Text)
        Label7.Text = Main.TranslateText(Label7.Text)
        btnBrowse.Text = Main.TranslateText(btnBrowse.Text)


        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnBrowse.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnBrowse.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' NumericUpDown.Value throws if a stored count lies outside the control's Minimum and
        ' Maximum.
        txt1.Text = Main.strBackupSchedulePath
        nudCopies.Value = Main.intBackupScheduleKeep
        nudDays.Value = Main.intBackupScheduleDays

        ' The tour window's position and selected entry are read before Close, and the step
        ' counter is lowered by one, before the window is shown again.
        If Main.blnShowMeActive Then

            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()

        End If

    End Sub

    ''' <summary>
    ''' Forwards to Main's handler only while Main's Next button is enabled.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Main.btnShowMeNext.Enabled = True Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Main.btnShowMeBack.Enabled = True Then
            ' Passes Main's Back button as the sender to the same handler that the Next path uses.
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Using frm As New FolderBrowserDialog
            frm.SelectedPath = txt1.Text
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The backslash is appended so the stored path ends in a separator, like the "C:\"
                ' fallback in SaveSchedule.
                txt1.Text = frm.SelectedPath & "\"
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Tag. The pressed button is darkened and the form dimmed while the
    ''' action runs, and Finally restores both even if saving throws.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click

        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()
        Try

        Select Case CType(sender, Button).Tag

            Case "Save"

                SaveSchedule()

            Case "Help"

                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "BackupScheduleMenu.htm")

        End Select

        Finally
        Me.Opacity = 1
        CType(sender, Button).BackColor = Color.White
        End Try

    End Sub

    Private Sub SaveSchedule()

        ' An empty path falls back to C:\, and the two counts are narrowed to Short before they
        ' are stored in Main.
        If Len(txt1.Text) < 1 Then txt1.Text = "C:\"
        Main.strBackupSchedulePath = txt1.Text
        Main.intBackupScheduleDays = CShort(nudDays.Value)
        Main.intBackupScheduleKeep = CShort(nudCopies.Value)

        'Writes new values into .cfg file
        Using sw As New StreamWriter(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\MILT30.cfg", False)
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
        ' The message is built after the fallback, so it shows C:\ when the box was left empty;
        ' the form closes only after the modal box is dismissed.
        MsgBox(Main.TranslateText("Your schedule has been set to backup every ") & nudDays.Value & _
            Main.TranslateText(" day(s)") & vbNewLine & _
            Main.TranslateText("to the ") & txt1.Text & Main.TranslateText(" directory") & vbNewLine & _
            Main.TranslateText("and to keep the last ") & nudCopies.Value & _
            Main.TranslateText(" backup(s).") & vbNewLine & vbNewLine & _
            Main.TranslateText("Scheduled Backup files are saved with the name: MILT30-SBU-yyyymmdd.mbu."), vbInformation, "MILT 3.0")

        Me.Close()
    End Sub
End Class
