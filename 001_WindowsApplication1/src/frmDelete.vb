' Confirms and carries out deletion of label records, using state held on the Main form: the
' current mode, the tree of items, the multi-select checkbox, the database connection and the
' colours. On load the form sizes itself to the current selection, showing either a count of
' checked items or the six text lines of the single selected item. The Delete button works out the
' table from Main.strMode and deletes each chosen LabelID from it. In Print and Pre-Check modes it
' also deletes the matching field-definition rows and refreshes Main's item count.
Option Strict Off
Option Explicit On

Public Class frmDelete

    #Region "SelectWithoutActivation header"

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = 1
    Private Const HTCAPTION As Integer = 2
    ''' <summary>
    ''' The base handler must run first so that m.Result holds the default hit-test answer before it
    ''' is checked; every other message passes through unchanged. Reporting client hits as caption
    ''' hits lets the user drag this borderless form from anywhere inside it.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                'Redirect the hit to the caption (allows moving the window)
                If m.Result = CType(HTCLIENT, IntPtr) Then m.Result = New IntPtr(HTCAPTION)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub 'WndProc

#End Region

    ''' <summary>
    ''' The title bar button doubles as a close button.
    ''' </summary>
    Private Sub btnTitle_Click(sender As System.Object, e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub
    Private Sub frmDelete_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Places the form's bottom edge at Main.curY and its left edge at Main.curX; with curY 500
        ' and Height 200, Top becomes 300.
        Me.Top = Main.curY - Me.Height
        Me.Left = Main.curX

        Button1.Text = Main.TranslateText(Button1.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Label1.Text = Main.TranslateText(Label1.Text)

        ' Dark colours are used for the form and for hover states, light colours for the title bar
        ' and work panel.
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        If Main.chkMultiSelect.Checked = True Then
            ' With multi-select on and Main.intMulti below 1, e.g. 0, the user is warned and the
            ' form closes during its own Load.
            If Main.intMulti < 1 Then
                MsgBox(Main.TranslateText("Please mark the checkbox for at least one item, or turn off Multi-Select"), _
                    MsgBoxStyle.OkOnly, "MILT 3.0")
                Me.Close()
            Else
                ' The count replaces the six detail lines; with intMulti 3 the text reads "3"
                ' followed by the translated suffix.
                lblMedication.Text = Main.intMulti & Main.TranslateText(" Item(s) Selected")
                lblLine2.Text = ""
                lblLine3.Text = ""
                lblLine4.Text = ""
                lblLine5.Text = ""
                lblLine6.Text = ""
            End If
        Else
            lblMedication.Text = Main.strMedication
            lblLine2.Text = Main.strLine2
            lblLine3.Text = Main.strLine3
            lblLine4.Text = Main.strLine4
            lblLine5.Text = Main.strLine5
            lblLine6.Text = Main.strLine6
            End If

        ' The guide window's position and selected entry are saved in Main before it closes, and
        ' its step counter is moved back by one before it is shown again on top.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub
    ''' <summary>
    ''' Both buttons share this handler, and each button's Tag chooses the action.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button1.Click
        Dim cmdDelete As OleDb.OleDbCommand
        Dim i, j, k As Int16
        ' Stays tblLabel if Main.strMode matches none of the cases below; Report and Post-Check
        ' both map to tblLog.
        Dim strTable As String = "tblLabel"

        ' From here on, a failing statement stops the deletes, reports the error and leaves the
        ' form open.
        On Error GoTo DeleteFailed
        'Select Case 
        Select Case Main.strMode
            Case "Create"
                strTable = "tblLabel"
            Case "Report"
                strTable = "tblLog"
            Case "Print"
                strTable = "tblLabelPrint"
            Case "Pre-Check"
                strTable = "tblLabelApprove"
            Case "Post-Check"
                strTable = "tblLog"
        End Select

        'Select Case 
        Select Case CType(sender, System.Windows.Forms.Button).Tag
            ' Tags other than "Delete" and "Help" do nothing.
            Case "Delete"
                If Main.chkMultiSelect.Checked = True Then
                    ' The tree's depth follows the sort choices. When cboSort3 is not at index 17,
                    ' items sit three levels deep under group and subgroup nodes. Only checked
                    ' leaf nodes are deleted, and each node's Name holds its LabelID as text,
                    ' which CInt turns into a number.
                    If Main.cboSort3.SelectedIndex <> 17 Then
                        ''sort by group,subgroup,name
                        'for every group
                        For i = 0 To Main.TreeView1.Nodes.Count - 1
                            'for every subgroup
                            For j = 0 To Main.TreeView1.Nodes(i).Nodes.Count - 1
                                'for every item
                                For k = 0 To Main.TreeView1.Nodes(i).Nodes(j).Nodes.Count - 1
                                    If Main.TreeView1.Nodes(i).Nodes(j).Nodes(k).Checked = True Then
                                        cmdDelete = New OleDb.OleDbCommand("DELETE * FROM " _
                                            & strTable & " WHERE LabelID=?;", Main.conn)
                                        cmdDelete.Parameters.AddWithValue("?", CInt(Main.TreeView1.Nodes(i).Nodes(j).Nodes(k).Name))
                                        cmdDelete.ExecuteNonQuery()
                                        '
                                        If Main.strMode = "Print" Then
                                            ' Definition rows whose PatternID equals the deleted
                                            ' LabelID go too. The item count is refreshed after
                                            ' every deleted item, not once at the end.
                                            Call Delete_Def("tblFieldDefPrint", CInt(Main.TreeView1.Nodes(i).Nodes(j).Nodes(k).Name))
                                            Call Main.UpdateCountOfItems()
                                        End If
                                        If Main.strMode = "Pre-Check" Then
                                            Call Delete_Def("tblFieldDefApprove", CInt(Main.TreeView1.Nodes(i).Nodes(j).Nodes(k).Name))
                                            Call Main.UpdateCountOfItems()
                                        End If
                                    End If
                                Next k
                            Next j
                        Next i
                    Else
                        ' With cboSort3 at 17 but cboSort2 not at 17, items are two levels deep
                        ' under subgroup nodes; with both at 17 the tree is flat.
                        If Main.cboSort2.SelectedIndex <> 17 Then
                            'sort by subgroup,name
                            'for every subgroup
                            For j = 0 To Main.TreeView1.Nodes.Count - 1
                                'for every item
                                For k = 0 To Main.TreeView1.Nodes(j).Nodes.Count - 1
                                    If Main.TreeView1.Nodes(j).Nodes(k).Checked = True Then
                                        cmdDelete = New OleDb.OleDbCommand("DELETE * FROM " _
                                            & strTable & " WHERE LabelID=?;", Main.conn)
                                        cmdDelete.Parameters.AddWithValue("?", CInt(Main.TreeView1.Nodes(j).Nodes(k).Name))
                                        cmdDelete.ExecuteNonQuery()
                                        '
                                        If Main.strMode = "Print" Then
                                            Call Delete_Def("tblFieldDefPrint", CInt(Main.TreeView1.Nodes(j).Nodes(k).Name))
                                            Call Main.UpdateCountOfItems()
                                        End If
                                        If Main.strMode = "Pre-Check" Then
                                            Call Delete_Def("tblFieldDefApprove", CInt(Main.TreeView1.Nodes(j).Nodes(k).Name))
                                            Call Main.UpdateCountOfItems()
                                        End If
                                    End If
                                Next k
                            Next j
                        Else
                            'sort by name
                            'for every item
                            For i = 0 To Main.TreeView1.Nodes.Count - 1
                                ' In the flat tree, every top-level node is an item, so a checked
                                ' root node is deleted directly.
                                If Main.TreeView1.Nodes(i).Checked = True Then
                                    cmdDelete = New OleDb.OleDbCommand("DELETE * FROM " _
                                        & strTable & " WHERE LabelID=?;", Main.conn)
                                    cmdDelete.Parameters.AddWithValue("?", CInt(Main.TreeView1.Nodes(i).Name))
                                    cmdDelete.ExecuteNonQuery()
                                    '
                                    If Main.strMode = "Print" Then
                                        Call Delete_Def("tblFieldDefPrint", CInt(Main.TreeView1.Nodes(i).Name))
                                        Call Main.UpdateCountOfItems()
                                    End If
                                    If Main.strMode = "Pre-Check" Then
                                        Call Delete_Def("tblFieldDefApprove", CInt(Main.TreeView1.Nodes(i).Name))
                                        Call Main.UpdateCountOfItems()
                                    End If
                                End If
                            Next i
                        End If
                    End If
                Else
                    ' Without multi-select, only Main.intFormularyItem is deleted, and its ID is
                    ' written into the SQL text rather than passed as a parameter.
                    cmdDelete = New OleDb.OleDbCommand("DELETE * FROM " _
                        & strTable & " WHERE LabelID=" & Main.intFormularyItem & ";", Main.conn)
                    cmdDelete.ExecuteNonQuery()
                    '
                    If Main.strMode = "Print" Then
                        Call Delete_Def("tblFieldDefPrint", Main.intFormularyItem)
                        Call Main.UpdateCountOfItems()
                    End If
                    If Main.strMode = "Pre-Check" Then
                        Call Delete_Def("tblFieldDefApprove", Main.intFormularyItem)
                        Call Main.UpdateCountOfItems()
                    End If
                End If
                ' The form closes only after every delete succeeds. On an error the handler below
                ' runs and the form stays open, and this method does not undo deletes that already
                ' ran.
                Me.Close()
            Case "Help"
                ' Opens the DeleteMenu topic of the help file in the program's help folder; the
                ' form stays open.
                Windows.Forms.Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "DeleteMenu.htm")
        End Select
        ' Keeps the success path from falling through into the error handler.
        Exit Sub
DeleteFailed:
        ' Shows the text of the error that stopped the deletes.
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "MILT 3.0")
    End Sub
    ''' <summary>
    ''' Deletes every row in strTable whose PatternID matches. Callers pass a LabelID here, and any
    ''' database error passes up to the caller's DeleteFailed handler.
    ''' </summary>
    Private Sub Delete_Def(ByVal strTable As String, ByVal intPatternID As Integer)
        Dim cmdDelete As OleDb.OleDbCommand

        cmdDelete = New OleDb.OleDbCommand("DELETE * FROM " _
            & strTable & " WHERE PatternID=" & intPatternID & ";", Main.conn)
        cmdDelete.ExecuteNonQuery()
    End Sub
End Class
