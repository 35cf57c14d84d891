''' <summary>
''' The Tools menu (Main's Tools button): opens the administration forms. frmWorkflow, frmNetwork
''' and frmBackupRestore close this menu themselves when what they did needs Main reloaded.
''' </summary>
Public Class frmTools

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'The function below allows to move the form by clicking in any part of the form.
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case (m.Msg)
            Case WM_NCHITTEST
                MyBase.WndProc(m)

                If (m.Result = New IntPtr(HTCLIENT)) Then
                    m.Result = New IntPtr(HTCAPTION)
                End If
                Return
        End Select

        MyBase.WndProc(m)
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmTools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The menu opens with its bottom edge at the Tools button that was pressed.
        Me.Top = Main.curY - Me.Height + 6
        Me.Left = Main.curX - 6

        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        For Each ctlButton As Button In New Button() {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9}
            ctlButton.Text = Main.TranslateText(ctlButton.Text)
            ctlButton.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
            ctlButton.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Next

        'Set header colors
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click
        DirectCast(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()

        ' Tags are matched rather than Text, because Load replaces Text with translated captions.
        Select Case DirectCast(sender, Button).Tag
            Case "Users"
                frmUsers.ShowDialog()
            Case "Workflow"
                frmWorkflow.ShowDialog()
            Case "Labels"
                frmLabels.ShowDialog()
            Case "Dates"
                frmDates.ShowDialog()
            Case "File"
                frmFile.ShowDialog()
            Case "Network"
                frmNetwork.ShowDialog()
            Case "AutoText"
                ' From here the list is only maintained; nothing is put into a field.
                frmAutoText.blnEditMode = True
                frmAutoText.ShowDialog()
            Case "Patterns"
                ' Not modal: frmPattern closes itself with Dispose, and under Mono a form disposed in
                ' ShowDialog leaves the form that opened it disabled.
                frmPattern.Show()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "ToolsMenu.htm")
        End Select
        Me.Opacity = 1
        DirectCast(sender, Button).BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
    End Sub

    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown, Button2.MouseDown, Button3.MouseDown, Button4.MouseDown, Button5.MouseDown, Button6.MouseDown, Button7.MouseDown, Button8.MouseDown, Button9.MouseDown
        ' MouseDown fires before Click, so the opened form is placed at the press point.
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y
    End Sub
End Class
