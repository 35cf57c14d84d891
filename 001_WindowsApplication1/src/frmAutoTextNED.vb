' Editor dialog for a single auto-text entry. On load it places itself at Main's stored cursor
' position and takes its colours from Main. The Tag of btnAction then decides whether the text is
' updated, inserted or deleted in tblAutoText through Main.conn. After any of these it makes
' frmAutoText reload its list and closes itself. Update and delete read the record ID from the
' Name of the node selected in frmAutoText's tree view.
Imports System.Data.OleDb

Public Class frmAutoTextNED
    Inherits System.Windows.Forms.Form

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' Turning client-area hits into caption hits lets the user drag the form by any
                ' empty spot, as if it were the title bar.
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Close()
    End Sub

    Private Sub frmAutoTextNED_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Top = Main.curY
        Left = Main.curX

        btnAddToLabel.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnAction.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnAddToLabel.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnAction.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        ' When the ShowMe window is open, its position and selected item are saved into Main and
        ' its step counter is lowered by one. Then it is closed and shown again, which puts it
        ' back in front of this form.
        If Main.blnShowMeActive Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        txtAutoText.Select()
        txtAutoText.Focus()

    End Sub

    Private Sub btnAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAction.Click
        Dim sCMD As OleDbCommand
        ' Tag is set elsewhere. Any value other than these three does nothing and leaves the
        ' dialog open.
        Select Case btnAction.Tag
            Case "Save"
                sCMD = New OleDbCommand("UPDATE tblAutoText SET [AutoText]=? WHERE ID=?;", Main.conn)
                ' OleDb parameters are matched by position, not by name, so the text must be added
                ' before the ID to fill the placeholders in order.
                sCMD.Parameters.AddWithValue("?", txtAutoText.Text)
                ' With no node selected, or a non-numeric node Name, this line throws before any
                ' SQL runs.
                sCMD.Parameters.AddWithValue("?", CInt(frmAutoText.tvwList.SelectedNode.Name))
                sCMD.ExecuteNonQuery()
                frmAutoText.Load_List()
                Me.Close()
            Case "Save New"
                sCMD = New OleDbCommand("INSERT INTO tblAutoText ([AutoText]) VALUES (?);", Main.conn)
                sCMD.Parameters.AddWithValue("?", txtAutoText.Text)
                sCMD.ExecuteNonQuery()
                frmAutoText.Load_List()
                Me.Close()
            Case "Delete"
                sCMD = New OleDbCommand("DELETE * FROM tblAutoText WHERE ID=?;", Main.conn)
                sCMD.Parameters.AddWithValue("?", CInt(frmAutoText.tvwList.SelectedNode.Name))
                sCMD.ExecuteNonQuery()
                frmAutoText.Load_List()
                Me.Close()
        End Select
    End Sub

    Private Sub txtAutoText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAutoText.GotFocus
        ' Selecting everything on focus means typing replaces the existing text rather than adding
        ' to it.
        txtAutoText.SelectAll()
    End Sub
End Class
