''' <summary>
''' Shows a small borderless save dialog, positioned near the invoking point and colored and
''' translated from Main's settings, that writes the label fields held on Main's controls into an
''' OleDb database. The user can insert a new tblLabel row, overwrite the current row (tblLabel, or
''' tblLog in Report mode), or stamp the chosen label and pattern onto every checked tree item when
''' Main's multi-select is on. Every value and the connection are read from Main. Each save sets
''' Main.intNodeToSelect before the form closes. The title button cancels instead.
''' </summary>
Public Class frmSave
    ''' <summary>
    ''' Set to True only by the title button. Load resets it to False, so a value set before the
    ''' form loaded does not carry over.
    ''' </summary>
    Public blnSaveCancled As Boolean


    ''' <summary>
    ''' Window message and hit-test codes used by WndProc to let the form be dragged without a title
    ''' bar.
    ''' </summary>
    Private Const WM_NCHITTEST As Int32 = &H84
    Private Const HTCLIENT As Int32 = &H1
    Private Const HTCAPTION As Int32 = &H2
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg

            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' The base handler runs first so that m.Result holds the real hit-test answer.
                ' Only a plain client-area hit is turned into a caption hit, so dragging empty
                ' form space moves the window. Child controls receive their own hit-tests and keep
                ' working.
                If m.Result = HTCLIENT Then m.Result = HTCAPTION

            Case Else
                MyBase.WndProc(m)

        End Select

    End Sub


    Private Sub frmSave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '++Open dialog in position relative to invocation--

        With Me
            ' The division yields a Double, which is rounded when it is stored in Top. For
            ' example, curY 400 with the cursor at Y 300 gives 400 - 150 = 250.
            .Top = Main.curY - Cursor.Position.Y / 2  ' shift relative to Y position
        End With

        Me.Left = Main.curX            ' set left at x pos
        '++++++++++++++++++++++++++++++++++++++++++

        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        chkLabel.Text = Main.TranslateText(chkLabel.Text)
        chkPattern.Text = Main.TranslateText(chkPattern.Text)


        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        ' Button1 stays disabled in Report mode, and the multi-select branch below also disables
        ' it whatever the mode.
        If Main.strMode = "Report" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
        If Main.chkMultiSelect.Checked = True Then

            ' With multi-select on and nothing counted in intMulti, the user is warned and the
            ' dialog closes before any save button can be used.
            If Main.intMulti < 1 Then
                MsgBox(Main.TranslateText("Please mark the checkbox for at least one item, or turn off Multi-Select"), , "MILT 3.0")
                Me.Close()

            Else

                lblMedication.Text = Main.TranslateText("Multi-Select Save")
                lblLine2.Text = Main.TranslateText("will assign all selected")
                lblLine3.Text = Main.TranslateText("items to the current")
                lblLine4.Text = Main.TranslateText("Label and Pattern only.")
                lblLine5.Text = ""
                lblLine6.Text = Main.intMulti & Main.TranslateText(" Item(s) Selected")
                Button1.Enabled = False
            End If
        ElseIf Main.intFormularyItem = 0 Then
            Button2.Enabled = False
            lblMedication.Text = ""
            lblLine2.Text = ""
            lblLine3.Text = ""
            lblLine4.Text = ""
            lblLine5.Text = ""
            lblLine6.Text = ""
        Else
            Button2.Enabled = True
            lblMedication.Text = Main.strMedication
            lblLine2.Text = Main.strLine2
            lblLine3.Text = Main.strLine3
            lblLine4.Text = Main.strLine4
            lblLine5.Text = Main.strLine5
            lblLine6.Text = Main.strLine6

        End If
        ' While the ShowMe helper is active, its position and selected index are copied into Main
        ' and its step counter is lowered by one. It is then closed and shown again.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
        blnSaveCancled = False
    End Sub
    ''' <summary>
    ''' Cancels the dialog: Main's work area and button panels are re-enabled and the cancel flag is
    ''' raised before closing.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Main.tlpWorkArea.Enabled = True
        Main.tlpButtons.Enabled = True
        blnSaveCancled = True
        Me.Close()
    End Sub
    Private Sub Overwrite()
        Dim cmd As OleDb.OleDbCommand
        Dim strLabel As String = ""
        Dim strPattern As String = ""
        Dim strSQL As String
        ' Defaults to tblLabel, so a mode other than Create or Report updates tblLabel and leaves
        ' the label and pattern strings empty.
        Dim strtable As String = "tblLabel"

        Select Case Main.strMode
            Case "Create"
                strtable = "tblLabel"
                ' An unchecked box stores an empty string rather than keeping the combo text.
                If chkLabel.Checked Then
                    strLabel = Main.cboTBLabel.Text
                End If
                If chkPattern.Checked Then
                    strPattern = Main.cboTBpattern.Text
                End If
            Case "Report"
                strtable = "tblLog"
        End Select


        ' Multi-select skips the single-row update entirely. SaveMulti writes the combo texts
        ' directly, ignoring chkLabel and chkPattern.
        If Main.chkMultiSelect.Checked Then
            SaveMulti(strtable)
        Else
            strSQL = "UPDATE " & strtable & " SET Medication=?, "
            strSQL = strSQL & "Line2=?, "
            strSQL = strSQL & "Line3=?, "
            strSQL = strSQL & "Line4=?, "
            strSQL = strSQL & "Line5=?, "
            strSQL = strSQL & "Line6=?, "
            ' The two dates are inlined as #...# literals rather than parameters, so they take no
            ' "?" slot. OleDb binds parameters by position, so the AddWithValue calls below must
            ' follow the order of the remaining placeholders.
            strSQL = strSQL & "ExpDate=#" & Main.DateLiteral(Main.dtpExpDate.Value) & "#, "
            strSQL = strSQL & "Note1=?, "
            strSQL = strSQL & "Note2=?, "
            strSQL = strSQL & "Note3=?, "
            strSQL = strSQL & "Note4=?, "
            strSQL = strSQL & "Note5=?, "
            strSQL = strSQL & "MfgExp=#" & Main.DateLiteral(Main.dtpMfgExp.Value) & "#, "
            strSQL = strSQL & "NarcType=? "
            ' The DefaultLabel and DefaultPattern columns appear only in Create mode, matching the
            ' two extra parameters added at the bottom. Report mode therefore binds 12 parameters
            ' and Create mode binds 14.
            If Main.strMode = "Create" Then
                strSQL = strSQL & ", DefaultLabel=?, "
                strSQL = strSQL & "DefaultPattern=? "
            End If
            strSQL = strSQL & "WHERE (((LabelID)=" & Main.intFormularyItem & "));"
            cmd = New OleDb.OleDbCommand(strSQL, Main.conn)
            cmd.Parameters.AddWithValue("?", Main.txtLine1.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine2.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine3.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine4.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine5.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine6.Text)
            ' txtLine9 through txtLine13 feed Note1 through Note5, in that order.
            cmd.Parameters.AddWithValue("?", Main.txtLine9.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine10.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine11.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine12.Text)
            cmd.Parameters.AddWithValue("?", Main.txtLine13.Text)
            ' If TranslateNone returns Nothing, NarcType is written as an empty string.
            cmd.Parameters.AddWithValue("?", If(Main.TranslateNone(Main.cboLine15.Text), ""))
            If Main.strMode = "Create" Then
                cmd.Parameters.AddWithValue("?", strLabel)
                cmd.Parameters.AddWithValue("?", strPattern)
            End If
            cmd.ExecuteNonQuery()
            ' Records the updated row's LabelID in Main.intNodeToSelect.
            Main.intNodeToSelect = Main.intFormularyItem
        End If

        Me.Close()
    End Sub
    Private Sub SaveMulti(ByVal strtable As String)
        Dim cmd As OleDb.OleDbCommand
        Dim intGrp As Short
        Dim intLabel As Short
        Dim intItemCount As Short

        ' The checked nodes are looked for at one tree depth, chosen by the sort combos. Nodes are
        ' searched three levels deep when cboSort3's index isn't 17, two levels deep when only
        ' cboSort2's isn't 17, and at the top level otherwise. Unchecked nodes and the nodes at
        ' other depths are ignored.
        If Main.cboSort3.SelectedIndex <> 17 Then
            For intGrp = 0 To Main.TreeView1.Nodes.Count - 1
                For intLabel = 0 To Main.TreeView1.Nodes(intGrp).Nodes.Count - 1
                    For intItemCount = 0 To Main.TreeView1.Nodes(intGrp).Nodes(intLabel).Nodes.Count - 1
                        If Main.TreeView1.Nodes(intGrp).Nodes(intLabel).Nodes(intItemCount).Checked Then
                            ' Each node's Name is concatenated into the WHERE clause as the
                            ' LabelID. Label and pattern are bound as parameters.
                            cmd = New OleDb.OleDbCommand("UPDATE " & strtable & " SET DefaultLabel=?, DefaultPattern=? WHERE LabelID=" & Main.TreeView1.Nodes(intGrp).Nodes(intLabel).Nodes(intItemCount).Name & ";", Main.conn)
                            cmd.Parameters.AddWithValue("?", Main.cboTBLabel.Text)
                            cmd.Parameters.AddWithValue("?", Main.cboTBpattern.Text)

                            cmd.ExecuteNonQuery()
                        End If
                    Next
                Next
            Next
        ElseIf Main.cboSort2.SelectedIndex <> 17 Then
            For intGrp = 0 To Main.TreeView1.Nodes.Count - 1
                For intLabel = 0 To Main.TreeView1.Nodes(intGrp).Nodes.Count - 1
                    If Main.TreeView1.Nodes(intGrp).Nodes(intLabel).Checked Then
                        cmd = New OleDb.OleDbCommand("UPDATE " & strtable & " SET DefaultLabel=?, DefaultPattern=? WHERE LabelID=" & Main.TreeView1.Nodes(intGrp).Nodes(intLabel).Name & ";", Main.conn)
                        cmd.Parameters.AddWithValue("?", Main.cboTBLabel.Text)
                        cmd.Parameters.AddWithValue("?", Main.cboTBpattern.Text)
                        cmd.ExecuteNonQuery()
                    End If
                Next
            Next
        Else
            For intGrp = 0 To Main.TreeView1.Nodes.Count - 1
                If Main.TreeView1.Nodes(intGrp).Checked Then
                    cmd = New OleDb.OleDbCommand("UPDATE " & strtable & " SET DefaultLabel=?, DefaultPattern=? WHERE LabelID=" & Main.TreeView1.Nodes(intGrp).Name & ";", Main.conn)
                    cmd.Parameters.AddWithValue("?", Main.cboTBLabel.Text)
                    cmd.Parameters.AddWithValue("?", Main.cboTBpattern.Text)
                    cmd.ExecuteNonQuery()
                End If
            Next

        End If
        ' After a multi-save, intNodeToSelect is set to 0 rather than to any one updated row.
        Main.intNodeToSelect = 0
    End Sub
    ''' <summary>
    ''' Always inserts into tblLabel. It binds the same 12 text parameters as Overwrite, in the same
    ''' order, plus label and pattern, for 14 parameters in all.
    ''' </summary>
    Private Sub SaveNew()
        Dim cmd As OleDb.OleDbCommand
        Dim strLabel As String = ""
        Dim strPattern As String = ""
        If chkLabel.Checked Then
            strLabel = Main.cboTBLabel.Text
        End If
        If chkPattern.Checked Then
            strPattern = Main.cboTBpattern.Text
        End If
        Dim strInsert As String = "INSERT INTO tblLabel ([Medication], [Line2], [Line3], [Line4], "
        strInsert &= "[Line5], [Line6], [ExpDate], [Note1], [Note2], "
        strInsert &= "[Note3], [Note4], [Note5], [MfgExp], [NarcType], "
        strInsert &= "[DefaultLabel], [DefaultPattern]) VALUES ("
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "?, "
        ' Here the dates are built with Format and Main.strDateFormat, while Overwrite uses
        ' Main.DateLiteral.
        strInsert &= "#" & Format(Main.dtpExpDate.Value, Main.strDateFormat) & "#, "
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "#" & Format(Main.dtpMfgExp.Value, Main.strDateFormat) & "#, "
        strInsert &= "?, "
        strInsert &= "?, "
        strInsert &= "?);"
        cmd = New OleDb.OleDbCommand(strInsert, Main.conn)
        cmd.Parameters.AddWithValue("?", Main.txtLine1.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine2.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine3.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine4.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine5.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine6.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine9.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine10.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine11.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine12.Text)
        cmd.Parameters.AddWithValue("?", Main.txtLine13.Text)
        cmd.Parameters.AddWithValue("?", If(Main.TranslateNone(Main.cboLine15.Text), ""))
        cmd.Parameters.AddWithValue("?", strLabel)
        cmd.Parameters.AddWithValue("?", strPattern)
        cmd.ExecuteNonQuery()

        ' The largest LabelID in tblLabel is taken as the ID of the row just inserted and
        ' converted to Short for Main.intNodeToSelect.
        cmd = New OleDb.OleDbCommand("SELECT Max(tblLabel.LabelID) AS MaxOfLabelID FROM tblLabel;", Main.conn)

        Main.intNodeToSelect = CType(cmd.ExecuteScalar(), Short)
        Me.Close()

    End Sub
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        ' The three buttons share one handler and are told apart by the string in their Tag.
        Select Case CType(sender, Button).Tag
            Case "SaveNew"
                SaveNew()
                Me.Close()
            Case "Overwrite"
                Overwrite()
                Me.Close()
            Case "Help"
                ' Opens the SaveMenu.htm topic of the help file found under the help folder of
                ' Main.strEXEPath. The dialog stays open.
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "SaveMenu.htm")
        End Select

    End Sub




End Class
