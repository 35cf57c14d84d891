''' <summary>
''' Lets the user switch label definitions on or off. On load the form places itself near Main's
''' stored cursor position, translates and recolours its controls, and fills a checkbox tree from
''' tblLabelDef. Each node holds its row's ID in Name and the Active flag in Checked. Selecting a
''' node reads that row again to show its pictures, name and notes. Both closing buttons write every
''' node's checked state back, close the form, and then have Main reload its label list, so the
''' reload sees the saved flags.
''' </summary>
Public Class frmLabels
    Private intID As Short

    ''' <summary>
    ''' Lets the user drag the borderless form from anywhere inside it: after default hit testing, a
    ''' client-area hit is reported as a caption hit, so Windows moves the window.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                ' The base call must run first so m.Result holds the real hit-test code; only
                ' HTCLIENT is rewritten, and border or other results pass through unchanged.
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then
                    m.Result = (HTCAPTION)
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Update_Labels()
        Me.Close()
        Main.Load_cboTBlabel()
    End Sub

    Private Sub frmLabels_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Puts the top about two-thirds of the form's height above the stored cursor Y; for
        ' example, curY 500 and height 300 give 500 - 198 + 6 = 308.
        Me.Top = CInt(Main.curY - (Me.Height * 0.66) + 6)
        Me.Left = Main.curX - 6
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        lblMiddle.Text = Main.TranslateText(lblMiddle.Text)
        Button3.Text = Main.TranslateText(Button3.Text)

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        Load_Labels()

        ' While the guided tour is active, its window position and list selection are saved in
        ' Main and its step counter is moved back by one before that window is closed and shown
        ' again.
        If Main.blnShowMeActive Then
            Main.xShowMe = CShort(frmShowMeTop.Left)
            Main.yShowMe = CShort(frmShowMeTop.Top)
            Main.intShowMeSelectedIndex = CShort(frmShowMeTop.cboShowMeList.SelectedIndex)
            Main.intShowMeStep = CShort(Main.intShowMeStep - 1)
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        tvwLabels.Select()
    End Sub

    Private Sub btnShowMeNext_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled Then Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled Then Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
    End Sub

    Private Sub Load_Labels()
        Dim dadTemp As New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef ORDER BY Name;", Main.conn)
        Dim dstTemp As New DataSet

        dadTemp.Fill(dstTemp, "tblLabelDef")

        tvwLabels.Nodes.Clear()
        Dim intTemp As Short = 0
        Dim drwTemp As DataRow
        For Each drwTemp In dstTemp.Tables("tblLabelDef").Rows
            ' Nodes are added in query order from index 0, so intTemp always equals the new node's
            ' index; the row ID goes into Name for later updates and lookups.
            tvwLabels.Nodes.Add(drwTemp.Item("Name"))
            tvwLabels.Nodes(intTemp).Name = drwTemp.Item("ID")
            tvwLabels.Nodes(intTemp).Checked = drwTemp.Item("Active")
            intTemp += CShort(1)
        Next
    End Sub

    Private Sub Update_Labels()
        Dim cmdTemp As OleDb.OleDbCommand
        Dim strTemp As String
        Dim intTemp As Short
        Dim intMax As Short = 0

        ' Runs one UPDATE per node, in node order. OleDb binds the positional ? markers in the
        ' order parameters are added, so Active must be added before ID.
        For intTemp = intMax To tvwLabels.Nodes.Count - 1
            strTemp = "UPDATE tblLabelDef SET [Active] = ?"
            strTemp = strTemp & " WHERE (((ID)=?));"
            cmdTemp = New OleDb.OleDbCommand(strTemp, Main.conn)
            cmdTemp.Parameters.AddWithValue("@Active", tvwLabels.Nodes(intTemp).Checked)
            cmdTemp.Parameters.AddWithValue("@ID", tvwLabels.Nodes(intTemp).Name)
            cmdTemp.ExecuteNonQuery()

        Next intTemp
    End Sub

    Private Sub tvwLabels_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwLabels.AfterSelect
        ' The node Name holds the row ID set in Load_Labels, and CShort throws if it isn't
        ' numeric.
        intID = CShort(tvwLabels.SelectedNode.Name)

        Dim dadTemp As New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE [ID] = ?;", Main.conn)
        dadTemp.SelectCommand.Parameters.AddWithValue("@ID", tvwLabels.SelectedNode.Name)
        Dim dstTemp As New DataSet

        dadTemp.Fill(dstTemp, "tblLabelDef")
        ' From here on, errors are skipped: a missing bitmap or png, or a null Notes value, leaves
        ' that control unchanged and execution continues with the next statement.
        On Error Resume Next
        Dim drwTemp As DataRow
        For Each drwTemp In dstTemp.Tables("tblLabelDef").Rows
            mdwLayout.LoadPicture(Main.strEXEPath & "Resource\Layout-" & drwTemp.Item("FileName") & ".bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
            mdwInUse.LoadPicture(Main.strEXEPath & "Resource\InUse-" & drwTemp.Item("FileName") & ".png", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Metafile)

            lblLabelName.Text = drwTemp.Item("Name")
            lblDetails.Text = drwTemp.Item("Notes")
        Next

    End Sub

    Private Sub nudLog_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Update_Labels()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the LabelsMenu topic of the help file in the application's help folder.
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "LabelsMenu.htm")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Saves before closing so that Main's reload reads the current Active flags.
        Update_Labels()
        Me.Close()
        Main.Load_cboTBlabel()
    End Sub
End Class
