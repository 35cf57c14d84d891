' Edits the password length and expiry settings stored in tblSettings. On load the form places
' itself at the cursor coordinates kept in Main, translates its captions, applies the theme
' colors, and reopens the show-me window if it is active; it then reads the settings into the
' controls. The two length boxes keep the minimum no greater than the maximum. Save writes the
' controls back with a parameterized update and closes the form, and Help opens a help topic.
Imports System.Data.OleDb
Public Class frmPassword
    'For moving the form
    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2
    'this is for moving the form without borders
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            ' Windows asks which part of the window lies under the cursor. The base handler
            ' answers first, and a client-area answer is then reported as caption, so the
            ' borderless form can be dragged by any empty spot.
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
    Private Sub frmPassword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the location 
        With Me
            'Set the top location, top = curY - Me.Height / 2
            .Top = Main.curY - (Me.Height / 2)
            'Set the left location
            .Left = Main.curX
        End With
        'Need to translate the form here
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        Label4.Text = Main.TranslateText(Label4.Text)
        Label5.Text = Main.TranslateText(Label5.Text)
        Label6.Text = Main.TranslateText(Label6.Text)

        'Setting the color of everything
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        If Main.blnShowMeActive = True Then
            ' The show-me window's position, selected entry and step are stored in Main, with the
            ' step lowered by one, before it is closed and shown again.
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
        Load_Settings()
    End Sub

    Private Sub nudMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMin.ValueChanged
        ' The handler only ever raises the maximum. That change fires the other handler, whose
        ' condition is then false, so the two never loop. For example, a minimum of 12 with a
        ' maximum of 10 sets the maximum to 12.
        If nudMax.Value < nudMin.Value Then
            nudMax.Value = nudMin.Value
        End If
    End Sub

    Private Sub nudMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMax.ValueChanged
        If nudMin.Value > nudMax.Value Then
            nudMin.Value = nudMax.Value
        End If
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        'Make the background red because it gives the buttons a glow like effect
        DirectCast(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        'Set the opacity of the form
        Me.Opacity = 0.75
        ' Refresh repaints at once, so the dimmed look shows while the action runs on this thread.
        Me.Refresh()
        ' Tags other than Save and Help only make the button flash.
        Select Case DirectCast(sender, Button).Tag
            Case "Save"
                Save_Settings()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "PasswordSettings.htm")
        End Select
        'Return the opacity to the sender
        Me.Opacity = 1
        DirectCast(sender, Button).BackColor = Color.White
    End Sub

    Private Sub Save_Settings()
        Dim dbCommand As OleDbCommand
        Dim strSQL As String
        strSQL = "UPDATE tblSettings SET [MinPassword] = "
        strSQL = strSQL & "?"
        strSQL = strSQL & ", [MaxPassword] = "
        strSQL = strSQL & "?"
        strSQL = strSQL & ", [Expire] = "
        strSQL = strSQL & "?"
        strSQL = strSQL & ", [ExpireDays] = "
        strSQL = strSQL & "?"
        strSQL = strSQL & "  WHERE [ID] = 1"
        strSQL = strSQL & ";"
        ' OleDb matches ? placeholders by position, so the parameters must be added in the same
        ' order as the SET list; their names are not used for matching.
        dbCommand = New OleDbCommand(strSQL, Main.conn)
        dbCommand.Parameters.AddWithValue("MinPassword", nudMin.Value)
        dbCommand.Parameters.AddWithValue("MaxPassword", nudMax.Value)
        dbCommand.Parameters.AddWithValue("Expire", chkExpire.Checked)
        dbCommand.Parameters.AddWithValue("ExpireDays", nudDays.Value)

        ' Main.conn must already be open here, because ExecuteNonQuery does not open it.
        dbCommand.ExecuteNonQuery()
        Me.Close()
    End Sub

    Private Sub Load_Settings()
        '*** Dataadapter 1
        Dim MyDataAdapter As New OleDbDataAdapter("SELECT * FROM tblSettings ORDER BY ID;", Main.conn)

        '*** Create a DataSet object.
        Dim MyDataSet As New DataSet()
        MyDataAdapter.Fill(MyDataSet, "tblSettings")

        ' Each row overwrites the controls, so with several rows the last one by ID is shown,
        ' while saving writes only ID 1. With no rows, the controls keep their designer values.
        For Each myDataRow As DataRow In MyDataSet.Tables("tblSettings").Rows
            nudMin.Value = myDataRow("MinPassword")
            nudMax.Value = myDataRow("MaxPassword")
            chkExpire.Checked = myDataRow("Expire")
            nudDays.Value = myDataRow("ExpireDays")
        Next
    End Sub

End Class
