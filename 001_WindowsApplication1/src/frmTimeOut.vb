''' <summary>
''' Shown by Main.TimeOut_Tick when MILT has been idle for the user's time-out. The session goes on
''' only with the logged-in user's password; any other way out sets Main.blnLogout.
''' </summary>
Public Class frmTimeOut
    ''' <summary>
    ''' Set only by a correct password; FormClosing turns it into Main.blnLogout, so every other way
    ''' of closing (title button, Logout, Alt+F4) logs the user out.
    ''' </summary>
    Private blnContinue As Boolean

    'For moving the form
    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2
    'this is for moving the form without borders
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' Only a client-area hit becomes a caption hit, which lets the borderless form be
                ' dragged from anywhere.
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmTimeOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset on each load, so a Continue from an earlier showing does not carry over.
        blnContinue = False
        txtPassword.Text = ""

        'Need to translate the form here
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)

        'Setting the color of everything
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        txtPassword.Select()
    End Sub

    Private Sub frmTimeOut_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, so Main.blnLogout is always set before the dialog returns.
        Main.blnLogout = Not blnContinue
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        DirectCast(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()
        Select Case DirectCast(sender, Button).Tag
            Case "Continue"
                ' Main.strPW is the password as stored, which frmLogin set at login.
                If Main.NixApos(txtPassword.Text) = Main.strPW Then
                    blnContinue = True
                    Me.Close()
                Else
                    Beep()
                    MsgBox(Main.TranslateText("The Password is not correct."), MsgBoxStyle.Critical, "MILT 3.0")
                    txtPassword.Text = ""
                    txtPassword.Select()
                End If
            Case "Logout"
                ' Closing without blnContinue set means FormClosing sets Main.blnLogout to True.
                Me.Close()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "TimeOutMenu.htm")
        End Select
        Me.Opacity = 1
        DirectCast(sender, Button).BackColor = Color.White
    End Sub

End Class
