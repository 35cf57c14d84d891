Option Explicit On
''' <summary>
''' Manages application users in a borderless, draggable window: a tree lists users, and selecting
''' one loads the editable fields. Save, Delete, New, password settings and Help all go through one
''' click handler that dispatches on each button's Tag. txtUserID.ReadOnly is the shared flag that
''' tells Save_User whether it is adding a new user (editable ID) or replacing the selected one.
''' Saving deletes any row with the same ID and inserts a fresh one inside a single transaction.
''' Window placement, colours and translated captions come from shared values in Main.
''' </summary>
Public Class frmUsers

    ''' <summary>
    ''' Windows message for the non-client hit test, with the two results the form swaps so a click
    ''' anywhere on its client area acts like a click on a title bar.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = 1
    Private Const HTCAPTION As Integer = 2

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' Only a plain client-area answer is changed to caption, so the window can be
                ' dragged by its background while controls that handle their own mouse input still
                ' work.
                If m.Result = New IntPtr(HTCLIENT) Then
                    m.Result = New IntPtr(HTCAPTION)
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        ' The title button serves as the form's close control.
        Me.Close()

    End Sub

    Private Sub frmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' *****Set Top and Left of the form*****
        Me.Top = (Main.curY - Me.Height) + 6
        Me.Left = Main.curX - 6


        ' Captions are passed through Main.TranslateText, so the designer text acts as the lookup
        ' value for the current language.
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Button4.Text = Main.TranslateText(Button4.Text)
        Button5.Text = Main.TranslateText(Button5.Text)

        chkIntro.Text = Main.TranslateText(chkIntro.Text)
        chkMustChangePassword.Text = Main.TranslateText(chkMustChangePassword.Text)
        Label111.Text = Main.TranslateText(Label111.Text)
        Label12.Text = Main.TranslateText(Label12.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        Label5.Text = Main.TranslateText(Label5.Text)
        Label6.Text = Main.TranslateText(Label6.Text)


        ' The form background and button hover colour use the dark theme colour, while the title
        ' strip and work panel use the light one.
        Me.BackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        tlpWork.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        ' Items are added in HIGH, MEDIUM, LOW order, each shown in its translated form.
        cboAuthority.Items.Clear()
        cboAuthority.Items.Add(Main.TranslateUserLevel("HIGH"))
        cboAuthority.Items.Add(Main.TranslateUserLevel("MEDIUM"))
        cboAuthority.Items.Add(Main.TranslateUserLevel("LOW"))

        ' Clear_Fields leaves the ID box read-only, so the assignment after the helper block
        ' reopens it and the form starts ready for a new user.
        Load_Users()
        Clear_Fields()

        ' *****Show the ShowMe Helper*****
        If Main.blnShowMeActive = True Then
            ' The helper's position and selected entry are saved in Main, and its step is moved
            ' back by one before it is closed and shown again above this form.
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        txtUserID.ReadOnly = False

        If Main.strLanguage = "EN" Then
            ' The introduction option is offered only when the language is English.
            chkIntro.Visible = True
        Else
            chkIntro.Visible = False
        End If

    End Sub

    Private Sub Load_Users()
        ' Each node shows "LastName, FirstName" and its Name holds the UserId, which
        ' tvwUsers_AfterSelect uses to look the user up again.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblUsers ORDER BY LastName, FirstName;", Main.conn)
        Dim ds As New DataSet
        da.Fill(ds, "tblUsers")

        tvwUsers.Nodes.Clear()
        Dim i As Short = 0

        For Each row As DataRow In ds.Tables("tblUsers").Rows
            tvwUsers.Nodes.Add(row("LastName") & ", " & row("FirstName"))
            ' Nodes are appended in row order, so i always indexes the node just added.
            tvwUsers.Nodes.Item(i).Name = row("UserId")
            i = i + 1
        Next
    End Sub

    Private Sub tvwUsers_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwUsers.AfterSelect
        ' The user's row is fetched again by the UserId stored in the selected node's Name.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblUsers WHERE tblUsers.UserId = ?;", Main.conn)
        da.SelectCommand.Parameters.AddWithValue("?", tvwUsers.SelectedNode.Name)
        Dim ds As New DataSet
        da.Fill(ds, "tblUsers")

        For Each row As DataRow In ds.Tables("tblUsers").Rows
            txtUserID.Text = row("UserId")
            txtFirstName.Text = row("FirstName")
            txtMI.Text = row("MiddleInit")
            txtLastName.Text = row("LastName")
            txtPassword.Text = row("Password")
            cboAuthority.Text = Main.TranslateUserLevel(row("Authority"))
            chkMustChangePassword.Checked = row("MustChange")
            chkIntro.Checked = row("Introduction")
        Next
        ' Locking the ID marks the fields as an edit of an existing user, so Save_User skips its
        ' duplicate check and replaces that row.
        txtUserID.ReadOnly = True
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button4.Click, Button5.Click, Button3.Click
        Dim selection As Object
        ' While the action runs, the pressed button turns dark and the form is dimmed to 75%
        ' opacity. Refresh paints that state before the work starts, and both are restored
        ' afterwards.
        CType(sender, Button).BackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()
        selection = CType(sender, Button).Tag

        Select Case selection
            Case "Save"
                Save_User()
            Case "Delete"
                Delete_User()
            Case "New"
                Clear_Fields()
                ' Clear_Fields locks the ID box, so New unlocks it again for entering a new user.
                txtUserID.ReadOnly = False
            Case "PasswordSettings"
                frmPassword.ShowDialog()
            Case "Help"
                ' Opens the Users topic of the help file kept in the help folder under the
                ' executable's path.
                Help.ShowHelp(Me, (Main.strEXEPath + "help\MILT30.chm"), HelpNavigator.Topic, "UsersMenu.htm")
        End Select

        Me.Opacity = 1
        CType(sender, Button).BackColor = System.Drawing.Color.White

    End Sub

    Private Sub Clear_Fields()
        txtUserID.Text = ""
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtMI.Text = ""
        txtPassword.Text = ""
        chkIntro.Checked = False
        chkMustChangePassword.Checked = False
        cboAuthority.SelectedIndex = -1
        ' Leaves no user in edit mode; callers that want new-user entry unlock the box afterwards.
        txtUserID.ReadOnly = True
    End Sub

    Private Sub Delete_User()
        Dim i As VariantType
        ' Nothing to delete when no ID is shown. The SUP account is protected whatever case it is
        ' typed in, and any other deletion needs a Yes answer.
        If Len(txtUserID.Text) < 1 Then
            Beep()
            GoTo ExitCase
        End If
        If UCase(txtUserID.Text) = "SUP" Then
            MsgBox(Main.TranslateText("SUP user may not be deleted."), , "MILT 3.0")
            GoTo ExitCase
        End If
        i = MsgBox(Main.TranslateText("Delete user ") & txtUserID.Text & "?", MsgBoxStyle.YesNo, "MILT 3.0")
        If i = vbNo Then GoTo ExitCase

        Dim cmd As New OleDb.OleDbCommand("DELETE * FROM tblUsers WHERE UserID=?;", Main.conn)
        ' The ID is upper-cased because Save_User always stores IDs in upper case.
        cmd.Parameters.AddWithValue("?", UCase(txtUserID.Text))
        cmd.ExecuteNonQuery()

        Load_Users()
        Clear_Fields()
        txtUserID.ReadOnly = True

ExitCase:

    End Sub

    ''' <summary>
    ''' An editable ID box means a new user is being added, so an existing row with that ID stops
    ''' the save instead of being overwritten.
    ''' </summary>
    Private Sub Save_User()

        'Overwrite checking, enter users only
        If txtUserID.ReadOnly = False Then
            Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblUsers WHERE UserID=?;", Main.conn)
            da.SelectCommand.Parameters.AddWithValue("?", txtUserID.Text)
            Dim ds As New DataSet
            da.Fill(ds, "tblUsers")
            If ds.Tables("tblUsers").Rows.Count > 0 Then
                MsgBox("A user already exists with this User ID." & vbCrLf & vbCrLf & "Please change the User ID or select that user from the list to edit.", MsgBoxStyle.Critical, "MILT 3.0")
                GoTo ExitCase
            End If
        End If

        If UCase(txtUserID.Text) = "SUP" Then
            ' SUP is always saved with HIGH authority, whatever was chosen.
            cboAuthority.Text = Main.TranslateUserLevel("HIGH")
        End If

        ' Checks run in this order, and only the first missing field is reported before the save
        ' stops.
        If Len(txtFirstName.Text) = 0 Then
            MsgBox(Main.TranslateText("Please provide a First Name for this user."), , "MILT 3.0")
            GoTo ExitCase
        End If
        If Len(txtLastName.Text) = 0 Then
            MsgBox(Main.TranslateText("Please provide a Last Name for this user."), , "MILT 3.0")
            GoTo ExitCase
        End If
        If Len(txtPassword.Text) = 0 Then
            MsgBox(Main.TranslateText("Please provide a Password for this user."), , "MILT 3.0")
            GoTo ExitCase
        End If
        If Len(cboAuthority.Text) = 0 Then
            MsgBox(Main.TranslateText("Please provide an Authority Level for this user."), , "MILT 3.0")
            GoTo ExitCase
        End If
        If Len(txtUserID.Text) = 0 Then
            MsgBox(Main.TranslateText("Please provide a User ID for this user."), , "MILT 3.0")
            GoTo ExitCase
        End If

        txtUserID.Text = UCase(txtUserID.Text)

        ' Deleting and re-inserting the row acts as an update. If either step throws, both are
        ' rolled back and the exception is rethrown, so the reload and the saved message are
        ' skipped.
        Dim trans As OleDb.OleDbTransaction = Main.conn.BeginTransaction()
        Try
        'delete same userId if it exists
        Dim cmd As New OleDb.OleDbCommand("DELETE * FROM tblUsers WHERE UserID=?;", Main.conn)
        cmd.Transaction = trans
        cmd.Parameters.AddWithValue("?", UCase(txtUserID.Text))
        cmd.ExecuteNonQuery()

        If Len(txtMI.Text) < 1 Then
            ' An empty middle initial is stored as a single space.
            txtMI.Text = " "
        End If

        'passwordAge
        Dim passAge As Short = 5
        If chkMustChangePassword.Checked = True Then
            passAge = 0
        End If


        Dim strInsert As String
        strInsert = "INSERT INTO tblUsers ([UserId], [FirstName], [LastName], [MiddleInit], "
        strInsert = strInsert + "[Password], [Authority], [Introduction], [MustChange], [PasswordAge], [Warnings]) VALUES ("
        strInsert = strInsert & "'" & Main.NixApos(txtUserID.Text) & "', "
        strInsert = strInsert & "'" & Main.NixApos(txtFirstName.Text) & "', "
        strInsert = strInsert & "'" & Main.NixApos(txtLastName.Text) & "', "
        ' Only the middle initial is passed as a parameter; this single placeholder is filled by
        ' the AddWithValue below.
        strInsert = strInsert & "?, "
        strInsert = strInsert & "'" & Main.NixApos(txtPassword.Text) & "', "
        ' The displayed authority goes through TranslateUserLevel again, the same helper that
        ' tvwUsers_AfterSelect applies to the stored value for display.
        strInsert = strInsert & "'" & Main.TranslateUserLevel(cboAuthority.Text) & "', "
        ' Booleans are concatenated as True or False, which the SQL reads as boolean literals.
        strInsert = strInsert & chkIntro.Checked & ", "
        strInsert = strInsert & chkMustChangePassword.Checked & ", "
        ' PasswordAge receives the current time as a #-delimited date literal.
        strInsert = strInsert & "#" & Main.DateLiteral(Now()) & "#, "
        strInsert = strInsert & passAge & ");"

        cmd = New OleDb.OleDbCommand(strInsert, Main.conn)
        cmd.Transaction = trans
        cmd.Parameters.AddWithValue("?", txtMI.Text)
        cmd.ExecuteNonQuery()
        trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            Throw
        End Try

        Load_Users()
        ' After saving, the form stays on this user in edit mode, so a second save replaces the
        ' same row.
        txtUserID.ReadOnly = True

        MsgBox(Main.TranslateText("User ") & txtUserID.Text & Main.TranslateText(" has been saved."), MsgBoxStyle.Information, "MILT 3.0")

ExitCase:

    End Sub

    Private Sub cboAuthority_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAuthority.SelectedIndexChanged

    End Sub

    Private Sub Button5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseDown
        ' MouseDown fires before Click, so the cursor point is stored in Main before this button's
        ' action runs; frmUsers_Load positions the form from the same two values.
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y
    End Sub
End Class
