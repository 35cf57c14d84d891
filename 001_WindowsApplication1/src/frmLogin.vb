Imports System.Data.OleDb
''' <summary>
''' Logs a user in from tblUsers and applies the password policy of tblSettings. Shown at start-up
''' and from the Logout button (or after a time-out). Leaving it without a login ends MILT.
''' </summary>
Public Class frmLogin
    ''' <summary>
    ''' "StartUp" when Main_Load opens the form, "Button" when the Logout button does.
    ''' </summary>
    Public strLoginMode As String
    Private blnLoggedIn As Boolean
    ''' <summary>
    ''' Set when the user must choose a new password; the next Login click saves it.
    ''' </summary>
    Private blnChangePassword As Boolean
    Private WithEvents tmrCloseMILT As New Timer With {.Interval = 200}

    'For moving the form
    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2
    'this is for moving the form without borders
    Protected Overrides Sub WndProc(ByRef m As Message)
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

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nobody is logged in while the form is open, so the idle timer must not fire.
        Main.TimeOut.Stop()
        blnLoggedIn = False
        blnChangePassword = False
        txtUserID.Text = ""
        txtPassword.Text = ""
        Show_NewPassword(False)

        'Need to translate the form here
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        Label4.Text = Main.TranslateText(Label4.Text)

        'Setting the color of everything
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        txtUserID.Select()
    End Sub

    ''' <summary>
    ''' Closing without a login (title button, Alt+F4) ends MILT. Main_Load skips the rest of its
    ''' set-up when blnCloseMILT is set. The main form is closed by tmrCloseMILT once this dialog's
    ''' modal loop is over: closed from inside it, Mono's main message loop would not end.
    ''' </summary>
    Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If blnLoggedIn Then Exit Sub
        Main.blnCloseMILT = True
        tmrCloseMILT.Start()
    End Sub

    Private Sub tmrCloseMILT_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCloseMILT.Tick
        If Me.Visible Then Exit Sub
        tmrCloseMILT.Stop()
        Main.Close()
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        DirectCast(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()
        Select Case DirectCast(sender, Button).Tag
            Case "Login"
                Do_Login()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "LoginMenu.htm")
        End Select
        Me.Opacity = 1
        DirectCast(sender, Button).BackColor = Color.White
    End Sub

    Private Sub Show_NewPassword(ByVal blnShow As Boolean)
        txtNewPassword.Text = ""
        txtConfirmPassword.Text = ""
        Label3.Visible = blnShow
        Label4.Visible = blnShow
        txtNewPassword.Visible = blnShow
        txtConfirmPassword.Visible = blnShow
        txtUserID.ReadOnly = blnShow
        txtPassword.ReadOnly = blnShow
    End Sub

    Private Sub Do_Login()
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim cmd As OleDbCommand
        Dim drRow As DataRow
        Dim drUser As DataRow = Nothing
        Dim strUserID As String = UCase(Trim(txtUserID.Text))
        Dim strPassword As String
        Dim strAuthority As String
        Dim strTimeOut As String = ""
        Dim intMin As Short = 0
        Dim intMax As Short = 0
        Dim intExpireDays As Short = 0
        Dim blnExpire As Boolean = False
        Dim intWarnings As Short

        da = New OleDbDataAdapter("SELECT * FROM tblUsers WHERE [UserID] = ?;", Main.conn)
        da.SelectCommand.Parameters.AddWithValue("@UserID", strUserID)
        ds = New DataSet
        da.Fill(ds, "tblUsers")
        For Each drRow In ds.Tables("tblUsers").Rows
            drUser = drRow
        Next
        ' Passwords are kept as frmUsers saves them: apostrophes are turned into back-ticks.
        If drUser Is Nothing OrElse (drUser("Password") & "") <> Main.NixApos(txtPassword.Text) Then
            Beep()
            MsgBox(Main.TranslateText("The User ID or Password is not correct."), MsgBoxStyle.Critical, "MILT 3.0")
            txtPassword.Text = ""
            txtPassword.Select()
            Exit Sub
        End If
        strPassword = drUser("Password") & ""
        strAuthority = UCase(drUser("Authority") & "")

        ' Password policy and time-outs; the last settings row wins, as in frmPassword.
        da = New OleDbDataAdapter("SELECT * FROM tblSettings ORDER BY ID;", Main.conn)
        ds = New DataSet
        da.Fill(ds, "tblSettings")
        For Each drRow In ds.Tables("tblSettings").Rows
            intMin = drRow("MinPassword")
            intMax = drRow("MaxPassword")
            blnExpire = drRow("Expire")
            intExpireDays = drRow("ExpireDays")
            Select Case strAuthority
                Case "HIGH"
                    strTimeOut = drRow("TimeOutH") & ""
                Case "MEDIUM"
                    strTimeOut = drRow("TimeOutM") & ""
                Case Else
                    strTimeOut = drRow("TimeOutL") & ""
            End Select
            Main.intRND = drRow("RND")
        Next

        If blnChangePassword = False Then
            If drUser("MustChange") = True Then
                blnChangePassword = True
            ElseIf blnExpire AndAlso DateDiff(DateInterval.Day, CDate(drUser("PasswordAge")), Now) >= intExpireDays Then
                ' An expired password may still be used while warnings are left (frmUsers gives a
                ' user 5, or 0 when the password must be changed at once).
                intWarnings = drUser("Warnings")
                If intWarnings > 0 Then
                    If MsgBox(Main.TranslateText("Your password has expired.") & vbCrLf & vbCrLf & _
                              Main.TranslateText("Logins left before you must change it: ") & (intWarnings - 1) & vbCrLf & vbCrLf & _
                              Main.TranslateText("Do you want to change it now?"), MsgBoxStyle.YesNo, "MILT 3.0") = MsgBoxResult.Yes Then
                        blnChangePassword = True
                    Else
                        cmd = New OleDbCommand("UPDATE tblUsers SET [Warnings] = ? WHERE [UserID] = ?;", Main.conn)
                        cmd.Parameters.AddWithValue("@Warnings", CInt(intWarnings - 1))
                        cmd.Parameters.AddWithValue("@UserID", strUserID)
                        cmd.ExecuteNonQuery()
                    End If
                Else
                    blnChangePassword = True
                End If
            End If
            If blnChangePassword Then
                Show_NewPassword(True)
                MsgBox(Main.TranslateText("Please choose a new password.") & vbCrLf & vbCrLf & _
                       Main.TranslateText("Length: ") & intMin & " - " & intMax, MsgBoxStyle.Information, "MILT 3.0")
                txtNewPassword.Select()
                Exit Sub
            End If
        Else
            If txtNewPassword.Text <> txtConfirmPassword.Text Then
                MsgBox(Main.TranslateText("The new passwords do not match."), MsgBoxStyle.Critical, "MILT 3.0")
                txtConfirmPassword.Text = ""
                txtConfirmPassword.Select()
                Exit Sub
            End If
            If Len(txtNewPassword.Text) < intMin Or Len(txtNewPassword.Text) > intMax Then
                MsgBox(Main.TranslateText("The new password must be from ") & intMin & Main.TranslateText(" to ") & intMax & _
                       Main.TranslateText(" characters long."), MsgBoxStyle.Critical, "MILT 3.0")
                txtNewPassword.Select()
                Exit Sub
            End If
            ' Stored as frmUsers stores it; the password age starts again with 5 warnings.
            strPassword = Main.NixApos(txtNewPassword.Text)
            cmd = New OleDbCommand("UPDATE tblUsers SET [Password] = ?, [MustChange] = ?, [PasswordAge] = ?, [Warnings] = ? WHERE [UserID] = ?;", Main.conn)
            cmd.Parameters.AddWithValue("@Password", strPassword)
            cmd.Parameters.AddWithValue("@MustChange", False)
            cmd.Parameters.AddWithValue("@PasswordAge", Now)
            cmd.Parameters.AddWithValue("@Warnings", 5)
            cmd.Parameters.AddWithValue("@UserID", strUserID)
            cmd.ExecuteNonQuery()
        End If

        Main.strCurrentUserID = strUserID
        Main.strUserAuthority = strAuthority
        Main.strPW = strPassword
        ' "5 Minutes" .. "60 Minutes" in milliseconds; "(None)" gives 0, which keeps the timer off.
        Main.lngTimeOut = Val(strTimeOut) * 60000
        Main.blnCloseMILT = False
        blnLoggedIn = True
        Me.Close()

        ' The workflow tabs, rights, sorts and locks follow the new user; the first tab's set-up
        ' starts the idle timer.
        Main.Load_WorkflowSteps()
        Main.tlpMain.Visible = True
        If drUser("Introduction") = True Then
            frm123.ShowDialog()
        End If
    End Sub

End Class
