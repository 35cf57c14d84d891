''' <summary>
''' A small window that opens at a stored cursor point, takes its button captions and colours from
''' Main, and sends each button click to a dialog chosen by the button's Tag. Clicking anywhere on
''' the form drags it, and the title button closes it. Each button's MouseDown saves the pointer's
''' screen position in Main.curX and curY before its Click runs. frmFile_Load places the form from
''' those same fields, and a frmShowMeTop that is already open is closed and shown again.
''' </summary>
Public Class frmFile

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'The function below allows to move the form by clicking in any part of the form.  If this functionality is not
    'desired, just delete the function below
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The base procedure must run first so m.Result holds the real hit-test answer. Only a
        ' client-area answer is rewritten, so borders and other areas keep their normal behaviour.
        Select Case (m.Msg)
            Case WM_NCHITTEST
                MyBase.WndProc(m)

                If (m.Result = New IntPtr(HTCLIENT)) Then
                    m.Result = New IntPtr(HTCAPTION)
                End If
                ' Returning here skips the second base call below, which would replace the
                ' rewritten result.
                Return
        End Select

        MyBase.WndProc(m)
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This centres the menu vertically on the stored cursor point. Height / 2 is a Double and
        ' is rounded on assignment; curY 500 with Height 197 gives Top 402.
        Me.Top = Main.curY - (Me.Height / 2)
        ' The left edge sits on the stored X, so the form opens to the right of that point.
        Me.Left = Main.curX

        ' Captions are translated in place, so the designer text is what TranslateText receives.
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Button4.Text = Main.TranslateText(Button4.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        'Set header colors
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button2.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button3.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button4.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button4.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        ' The open frmShowMeTop's position and list selection are copied into Main, and its step
        ' count is lowered by one, before it is closed and shown again.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click
        ' The pressed button stays dark and the form is dimmed to 0.75 while the modal dialog
        ' runs. Refresh paints this before ShowDialog blocks, and the last two lines undo both
        ' afterwards.
        DirectCast(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()

        ' The choice uses Tag, not the translated Text. An unmatched Tag, or "Repair", only runs
        ' the colour and opacity reset.
        Select Case DirectCast(sender, Button).Tag
            Case "Backup"
                ' Backup and Restore share frmBackupRestore, so each branch sets Button1's Text
                ' and Tag, Label1, and the visibility of Label2, Label3, txt2 and Button3 before
                ' showing it.
                frmBackupRestore.btnTitle.Text = "Backup Menu"
                frmBackupRestore.Button1.Text = "Backup"
                frmBackupRestore.Button1.Tag = "Backup"
                frmBackupRestore.Label1.Text = "Backup To:"
                frmBackupRestore.Label2.Text = "File Name:"
                frmBackupRestore.Label3.Visible = False
                frmBackupRestore.Label2.Visible = True
                frmBackupRestore.txt2.Visible = True
                frmBackupRestore.txt1.Text = Main.strBackupPath
                ' The default name is the fixed prefix plus today's date as eight digits: year,
                ' month, day.
                frmBackupRestore.txt2.Text = "MILT30-" & Format(Now, "yyyyMMdd")
                frmBackupRestore.Button3.Visible = True
                frmBackupRestore.ShowDialog()
            Case "Restore"
                frmBackupRestore.btnTitle.Text = "Restore Menu"
                frmBackupRestore.Button1.Text = "Restore"
                frmBackupRestore.Button1.Tag = "Restore"
                frmBackupRestore.Label1.Text = "Restore File:"
                frmBackupRestore.Label3.Text = Main.TranslateText("*NOTE* You must be the only user logged into MILT at this time in order to restore a backup database.")
                frmBackupRestore.Label3.Visible = True
                frmBackupRestore.Label2.Visible = False
                frmBackupRestore.txt2.Visible = False
                frmBackupRestore.txt1.Text = Main.strBackupPath
                frmBackupRestore.Button3.Visible = False
                frmBackupRestore.ShowDialog()
            Case "Export"
                frmExport.ShowDialog()
            Case "Import"
                frmImport.ShowDialog()
            Case "Repair"
        End Select
        Me.Opacity = 1
        DirectCast(sender, Button).BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
    End Sub

    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown, Button2.MouseDown, Button3.MouseDown, Button4.MouseDown
        ' MouseDown fires before Click, so these screen coordinates are already stored when the
        ' click opens another form.
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y
    End Sub
End Class
