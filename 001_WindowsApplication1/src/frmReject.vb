''' <summary>
''' Provides a borderless dialog that can be dragged by its body and marks log entries as rejected
''' with a reason and comment. On load it positions itself, translates its captions, applies the
''' shared colour scheme and fills the reason list from tblErrorReason. Pressing the reject button
''' walks the checked nodes of Main.TreeView1, or takes the single current item, and sends each ID
''' to RejectProcess, which runs one parameterised UPDATE per item. After all updates the main tree
''' and item count are reloaded and the dialog closes.
''' </summary>
Public Class frmReject

    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            ' The base handler runs first so its hit-test result can be read. A click in the
            ' client area is then reported as the caption, so the user can drag the form from
            ' anywhere on its surface.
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

    Private Sub frmReject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form's bottom-left corner at the point held in Main.curX and Main.curY.
        Me.Top = Main.curY - Me.Height
        Me.Left = Main.curX

        Button1.Text = Main.TranslateText(Button1.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        ' While the show-me guide is active, its position and selected entry are saved in Main and
        ' its step counter goes back by one. It is then closed and shown again after this dialog
        ' has opened.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        Call load_Reasons()
        ' Needs at least one row in tblErrorReason. On an empty list, setting index 0 throws.
        cboReason.SelectedIndex = 0
        txtComments.Text = ""
    End Sub

    Private Sub load_Reasons()
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblErrorReason ORDER BY [ID];", Main.conn)
        Dim ds As DataSet = New DataSet
        Dim dr As DataRow

        da.Fill(ds, "tblErrorReason")
        cboReason.Items.Clear()
        ' Reasons are listed in ID order and translated one by one, so list positions follow the
        ' table order.
        For Each dr In ds.Tables("tblErrorReason").Rows
            cboReason.Items.Add(Main.TranslateText(CStr(dr("Reason"))))
        Next dr
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        ' The action is picked by the button's Tag. A Tag other than the two handled here does
        ' nothing.
        Select Case CType(sender, Button).Tag
            Case "Reject"
                Call RejectItems()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "post-checktab.htm")
        End Select
    End Sub

    Private Sub RejectItems()
        Dim i, j, k As Int16

        ' From here on, a failing statement is skipped and the next one runs.
        On Error Resume Next
        ' An empty comment is replaced by a single space before it is stored.
        If Len(txtComments.Text) < 1 Then txtComments.Text = " "

        txtComments.Text = Main.NixApos(txtComments.Text)

        If Main.chkMultiSelect.Checked = True Then
            ' How deep the checked items sit depends on the sort combos. If cboSort3 is not at
            ' index 17, items are third-level nodes. Otherwise, if cboSort2 is not at 17, they are
            ' second-level nodes. Otherwise they are top-level nodes.
            If Main.cboSort3.SelectedIndex <> 17 Then
                For i = 0 To Main.TreeView1.Nodes.Count - 1
                    For j = 0 To Main.TreeView1.Nodes.Item(i).Nodes.Count - 1
                        For k = 0 To Main.TreeView1.Nodes.Item(i).Nodes.Item(j).Nodes.Count - 1
                            If Main.TreeView1.Nodes.Item(i).Nodes.Item(j).Nodes.Item(k).Checked Then
                                Call RejectProcess(Main.TreeView1.Nodes.Item(i).Nodes.Item(j).Nodes.Item(k).Name)
                            End If
                        Next
                    Next
                Next
            ElseIf Main.cboSort2.SelectedIndex <> 17 Then
                For i = 0 To Main.TreeView1.Nodes.Count - 1
                    For j = 0 To Main.TreeView1.Nodes.Item(i).Nodes.Count - 1
                        If Main.TreeView1.Nodes.Item(i).Nodes.Item(j).Checked Then _
                            Call RejectProcess(Main.TreeView1.Nodes.Item(i).Nodes.Item(j).Name)
                    Next
                Next
            Else
                For i = 0 To Main.TreeView1.Nodes.Count - 1
                    If Main.TreeView1.Nodes.Item(i).Checked Then _
                        Call RejectProcess(Main.TreeView1.Nodes.Item(i).Name)
                Next
            End If
        Else
            ' Without multi-select, only the current item in Main.intFormularyItem is rejected.
            Call RejectProcess(Main.intFormularyItem)
        End If
        ' Reloads the tree and count only after every update has run, so the rejected items show
        ' their new state.
        Main.Load_TreeView("tblLog")
        Main.UpdateCountOfItems()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Node names convert to Integer here, so only numeric IDs reach the update.
    ''' </summary>
    Private Sub RejectProcess(ByVal intLogRejectItem As Integer)
        Dim cmd As OleDb.OleDbCommand

        On Error Resume Next
        If Len(txtComments.Text) < 1 Then txtComments.Text = " "
        ' A rejected entry is also marked as approved, with the current user and time recorded.
        cmd = New OleDb.OleDbCommand("UPDATE tblLog SET [ApprovedBy]=?, [ApprovedOn]=?, " & _
        "[Approved]=True, [Rejected]=True, [RejectedReason]=?, [RejectedComment]=? " & _
        "WHERE LabelID=?;", Main.conn)
        ' OleDb binds the ? placeholders by position, not by name, so these Add calls must stay in
        ' the same order as the placeholders in the SQL.
        cmd.Parameters.AddWithValue("@ApprovedBy", Main.strCurrentUserID)
        cmd.Parameters.Add("@ApprovedOn", OleDb.OleDbType.Date).Value = Now()
        cmd.Parameters.AddWithValue("@RejectedReason", cboReason.Text)
        cmd.Parameters.AddWithValue("@RejectedComment", txtComments.Text)
        cmd.Parameters.AddWithValue("@LabelID", CInt(intLogRejectItem))
        cmd.ExecuteNonQuery()
    End Sub
End Class
