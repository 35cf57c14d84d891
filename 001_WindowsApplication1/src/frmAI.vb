' Maintains the tblAI table of application identifiers through a movable dialog: Load_AI lists
' every record by title in a tree, and selecting a node copies that record into the edit fields.
' The shared button handler then inserts, updates or deletes rows. intSelectedAI and blnFactory
' carry the selected record between these steps; Clear_Fields resets intSelectedAI to 0, and that
' is what makes the next Save insert instead of update. Factory records can be edited only in grp5
' and cannot be deleted. The Read To list must be filled before any record is shown, because a
' record stores a position in that list.
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Math
Public Class frmAI
    ''' <summary>
    ''' Index of the record being edited, or 0 when none is selected; Save and Delete both branch on
    ''' it.
    ''' </summary>
    Private intSelectedAI As Short
    ''' <summary>
    ''' Factory flag of the selected record; it blocks deletion and is written back unchanged by
    ''' Save.
    ''' </summary>
    Private blnFactory As Boolean

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    ''' <summary>
    ''' Turns a hit on the client area into a hit on the caption, so dragging anywhere on the form
    ''' moves the window. The base handler runs first so Windows can compute the real hit result
    ''' before it is changed.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then
                    m.Result = New IntPtr(HTCAPTION)
                End If
                Exit Select
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmAI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the form vertically on Main.curY and puts its left edge at Main.curX.
        Me.Top = Main.curY - Me.Height / 2
        Me.Left = Main.curX

        ' Every caption is passed through Main.TranslateText, using the designer text as the
        ' lookup value.
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Button6.Text = Main.TranslateText(Button6.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        Label4.Text = Main.TranslateText(Label4.Text)
        Label5.Text = Main.TranslateText(Label5.Text)
        Label6.Text = Main.TranslateText(Label6.Text)
        Label7.Text = Main.TranslateText(Label7.Text)
        Label8.Text = Main.TranslateText(Label8.Text)
        Label9.Text = Main.TranslateText(Label9.Text)
        Label10.Text = Main.TranslateText(Label10.Text)
        grp1.Text = Main.TranslateText(grp1.Text)
        grp2.Text = Main.TranslateText(grp2.Text)
        grp3.Text = Main.TranslateText(grp3.Text)
        grp4.Text = Main.TranslateText(grp4.Text)
        grp5.Text = Main.TranslateText(grp5.Text)
        chkPad.Text = Main.TranslateText(chkPad.Text)
        chkReading.Text = Main.TranslateText(chkReading.Text)
        chkSearch.Text = Main.TranslateText(chkSearch.Text)
        chkWriting.Text = Main.TranslateText(chkWriting.Text)

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button6.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' Load_Field_List fills cboReadTo, and a selected record sets cboReadTo.SelectedIndex from
        ' its stored ReadTo value, so that list must exist before any node is selected.
        Call Load_AI()
        Call Load_Field_List()

        intSelectedAI = 0
        blnFactory = False

        ' While the guided walkthrough is active, its window's position and list selection are
        ' saved to Main and its step is moved back by one. The window is then closed and shown
        ' again after this form.
        If Main.blnShowMeActive Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause. It forwards to Main's Next handler only while Main's Next button is
    ''' enabled.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    ''' <summary>
    ''' Calls the same Main handler as Next, but passes Main's Back button as the sender.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch, one root node per record in title order. Each node's Name
    ''' holds the record's Index, which tvwAI_AfterSelect uses to fetch the full row.
    ''' </summary>
    Private Sub Load_AI()
        Dim objDs As DataSet
        Dim objDs2 As DataSet
        Dim dta As OleDbDataAdapter
        Dim strSQL As String
        Dim row As DataRow
        Dim i As Short

        dta = New OleDbDataAdapter("SELECT * FROM tblAI ORDER BY Title;", Main.conn)
        objDs = New DataSet
        dta.Fill(objDs, "tblAI")

        tvwAI.Nodes.Clear()

        i = 0
        For Each row In objDs.Tables("tblAI").Rows
            tvwAI.Nodes.Add(row.Item("Title"))
            ' i tracks the position of the node just added; this works only because the node list
            ' was cleared first.
            tvwAI.Nodes.Item(i).Name = row("Index")
            i = i + 1
        Next row
    End Sub

    Private Sub tvwAI_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwAI.AfterSelect
        Dim objDs As DataSet
        Dim dta As OleDbDataAdapter
        Dim strSQL As String
        Dim row As DataRow


        ' The node's Name, which is the record's Index, is placed straight into the WHERE clause
        ' as a number.
        dta = New OleDbDataAdapter("SELECT * FROM tblAI WHERE Index = " & tvwAI.SelectedNode.Name & ";", Main.conn)
        objDs = New DataSet
        dta.Fill(objDs, "tblAI")

        For Each row In objDs.Tables("tblAI").Rows
            txtTitle.Text = row("Title")
            txtMRCode.Text = row("MRCode")
            txtHRCode.Text = row("HRCode")
            txtMinimum.Text = row("MinChar")
            txtMaximum.Text = row("MaxChar")
            cboDataType.Text = row("DataType")
            chkPad.Checked = row("Pad")
            txtCharacter.Text = row("PadChar")
            cboFrontBack.Text = row("FrontBack")
            cboDateFormat.Text = row("DateFormat")
            chkReading.Checked = row("ReadActive")
            chkWriting.Checked = row("Writeactive")
            ' ReadTo is a position in cboReadTo, not a field name. For example, 0 selects "(None)"
            ' and 3 selects Line3 of the first Names row added by Load_Field_List.
            cboReadTo.SelectedIndex = row("ReadTo")
            chkSearch.Checked = row("Search")

            ' Factory records lock grp1 to grp4, leaving only grp5 editable; other records unlock
            ' all five groups.
            If row("Factory") = True Then
                grp1.Enabled = False
                grp2.Enabled = False
                grp3.Enabled = False
                grp4.Enabled = False
                grp5.Enabled = True
            Else
                grp1.Enabled = True
                grp2.Enabled = True
                grp3.Enabled = True
                grp4.Enabled = True
                grp5.Enabled = True
            End If
            ' Remembering the Index and Factory flag puts the form into update mode for the next
            ' Save.
            intSelectedAI = row("Index")
            blnFactory = row("Factory")
        Next row
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button3.Click, Button1.Click, Button6.Click
        ' The action is chosen by each button's Tag text, not by which button raised the event.
        Select Case DirectCast(sender, Button).Tag
            Case "New"
                grp1.Enabled = True
                grp2.Enabled = True
                grp3.Enabled = True
                grp4.Enabled = True
                grp5.Enabled = True
                Call Clear_Fields()
            Case "Delete"
                Dim answer As VariantType

                ' Deletion goes ahead only for a selected, non-factory record after the user
                ' answers the prompt; otherwise the handler just beeps.
                If intSelectedAI <> 0 Then
                    If blnFactory = False Then
                        answer = MsgBox("Are you sure you want to delete this AI?", MsgBoxStyle.YesNo, "Confirm Delete")
                        If answer = VariantType.Currency Then
                            Dim objSQL As New OleDbCommand("DELETE * FROM tblAI WHERE Index=" & intSelectedAI & ";", Main.conn)
                            Call objSQL.ExecuteNonQuery()

                            ' Reloading the tree and clearing the fields drops the deleted
                            ' record's Index, so a later Save cannot aim at it.
                            Call Load_AI()
                            Call Clear_Fields()
                        End If
                    Else
                        Beep()
                    End If
                Else
                    Beep()
                End If
            Case "Save"
                Dim strSQL As String
                Dim objSQL As OleDbCommand
                Dim dta As OleDbDataAdapter
                Dim objDs As DataSet
                Dim row As DataRow
                Dim intNewIndex As Short

                ' Index 0 means nothing is selected, so a new row is inserted; otherwise the
                ' selected row is updated.
                If intSelectedAI = 0 Then
                    dta = New OleDbDataAdapter("SELECT Max(tblAI.Index) AS MaxOfIndex FROM tblAI;", Main.conn)
                    objDs = New DataSet
                    dta.Fill(objDs, "tblAI")

                    For Each row In objDs.Tables("tblAI").Rows
                        ' The new key is one more than the largest existing Index: if the highest
                        ' is 12, the new row gets 13.
                        intNewIndex = row("MaxOfIndex") + 1
                    Next row

                    ' Text fields go in as "?" placeholders, while the key, checkboxes, ReadTo
                    ' position and Factory flag are joined into the SQL directly; Boolean values
                    ' appear as True or False.
                    strSQL = "INSERT INTO tblAI ([Index], [Title], [MRCode], [HRCode], [MinChar], "
                    strSQL = strSQL + "[MaxChar], [DataType], [Pad], [PadChar], "
                    strSQL = strSQL + "[ReadActive], [WriteActive], [ReadTo], [Search], "
                    strSQL = strSQL + "[FrontBack], [DateFormat], [Factory]) VALUES ("
                    strSQL = strSQL & intNewIndex & ", "
                    strSQL = strSQL + "?, "
                    strSQL = strSQL + "?, "
                    strSQL = strSQL + "?, "
                    strSQL = strSQL + "?, "
                    strSQL = strSQL + "?, "
                    strSQL = strSQL + "?, "
                    strSQL = strSQL & chkPad.Checked & ", "
                    strSQL = strSQL + "?, "
                    strSQL = strSQL & chkReading.Checked & ", "
                    strSQL = strSQL & chkWriting.Checked & ", "
                    strSQL = strSQL & cboReadTo.SelectedIndex & ", "
                    strSQL = strSQL & chkSearch.Checked & ", "
                    strSQL = strSQL + "?, "
                    strSQL = strSQL + "?, "
                    ' In the insert path blnFactory is False after New or on load, so rows added
                    ' that way are not factory rows.
                    strSQL = strSQL & blnFactory & ");"

                    objSQL = New OleDbCommand(strSQL, Main.conn)
                    ' OleDb binds "?" placeholders by position and ignores the names, so these
                    ' nine calls must stay in the order the placeholders appear: Title, MRCode,
                    ' HRCode, MinChar, MaxChar, DataType, PadChar, FrontBack, DateFormat.
                    objSQL.Parameters.AddWithValue("@Title", txtTitle.Text)
                    objSQL.Parameters.AddWithValue("@MRCode", txtMRCode.Text)
                    objSQL.Parameters.AddWithValue("@HRCode", txtHRCode.Text)
                    objSQL.Parameters.AddWithValue("@MinChar", txtMinimum.Text)
                    objSQL.Parameters.AddWithValue("@MaxChar", txtMaximum.Text)
                    objSQL.Parameters.AddWithValue("@DataType", cboDataType.Text)
                    objSQL.Parameters.AddWithValue("@PadChar", txtCharacter.Text)
                    objSQL.Parameters.AddWithValue("@FrontBack", cboFrontBack.Text)
                    objSQL.Parameters.AddWithValue("@DateFormat", cboDateFormat.Text)
                    objSQL.ExecuteNonQuery()

                    Call MsgBox("Your Application Identifier has been saved.", MsgBoxStyle.OkOnly, "MILT 3.0")

                    ' Clearing after the save resets intSelectedAI to 0, so pressing Save again
                    ' inserts another row.
                    Call Load_AI()
                    Call Clear_Fields()
                Else
                    ' Writes every column back to the selected row except Index, including the
                    ' unchanged Factory flag. The placeholder order matches the insert branch, so
                    ' the parameter list below is the same.
                    strSQL = "UPDATE tblAI SET [Title]=?, "
                    strSQL = strSQL + "[MRCode]=?, "
                    strSQL = strSQL + "[HRCode]=?, "
                    strSQL = strSQL + "[MinChar]=?, "
                    strSQL = strSQL + "[MaxChar]=?, "
                    strSQL = strSQL + "[DataType]=?, "
                    strSQL = strSQL & "[Pad]=" & chkPad.Checked & ", "
                    strSQL = strSQL + "[PadChar]=?, "
                    strSQL = strSQL & "[ReadActive]=" & chkReading.Checked & ", "
                    strSQL = strSQL & "[WriteActive]=" & chkWriting.Checked & ", "
                    strSQL = strSQL & "[ReadTo]=" & cboReadTo.SelectedIndex & ", "
                    strSQL = strSQL & "[Search]=" & chkSearch.Checked & ", "
                    strSQL = strSQL + "[FrontBack]=?, "
                    strSQL = strSQL + "[DateFormat]=?, "
                    strSQL = strSQL & "[Factory]=" & blnFactory & " "
                    strSQL = strSQL & "WHERE ((([Index])=" & intSelectedAI & "));"

                    objSQL = New OleDbCommand(strSQL, Main.conn)
                    objSQL.Parameters.AddWithValue("@Title", txtTitle.Text)
                    objSQL.Parameters.AddWithValue("@MRCode", txtMRCode.Text)
                    objSQL.Parameters.AddWithValue("@HRCode", txtHRCode.Text)
                    objSQL.Parameters.AddWithValue("@MinChar", txtMinimum.Text)
                    objSQL.Parameters.AddWithValue("@MaxChar", txtMaximum.Text)
                    objSQL.Parameters.AddWithValue("@DataType", cboDataType.Text)
                    objSQL.Parameters.AddWithValue("@PadChar", txtCharacter.Text)
                    objSQL.Parameters.AddWithValue("@FrontBack", cboFrontBack.Text)
                    objSQL.Parameters.AddWithValue("@DateFormat", cboDateFormat.Text)
                    objSQL.ExecuteNonQuery()

                    Call MsgBox("Your changes have been saved.", MsgBoxStyle.OkOnly, "MILT 3.0")
                    Call Load_AI()
                    Call Clear_Fields()
                End If
            Case "Help"
                ' Opens the AIMenu.htm topic of the help file found in the help folder under
                ' Main.strEXEPath.
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "AIMenu.htm")
        End Select
    End Sub

    Private Sub Clear_Fields()
        txtCharacter.Text = ""
        txtHRCode.Text = ""
        txtMaximum.Text = ""
        txtMinimum.Text = ""
        txtMRCode.Text = ""
        txtTitle.Text = ""
        ' A SelectedIndex of -1 leaves each combo box with no selection.
        cboDataType.SelectedIndex = -1
        cboDateFormat.SelectedIndex = -1
        cboFrontBack.SelectedIndex = -1
        cboReadTo.SelectedIndex = -1
        chkPad.Checked = False
        chkReading.Checked = False
        chkSearch.Checked = False
        chkWriting.Checked = False

        ' Resetting these two fields is what switches Save back to insert mode and disables
        ' Delete.
        intSelectedAI = 0
        blnFactory = False
    End Sub

    ''' <summary>
    ''' Item 0 is "(None)". Each Names row then adds its Line1 to Line15 columns in order, so one
    ''' Names row gives 16 items, positions 0 to 15.
    ''' </summary>
    Private Sub Load_Field_List()
        Dim objDs As DataSet
        Dim dta As OleDbDataAdapter
        Dim row As DataRow
        Dim strFieldNo As String
        Dim shtLine As Short

        dta = New OleDbDataAdapter("Select * FROM tblFields WHERE Type='Names'", Main.conn)
        objDs = New DataSet
        dta.Fill(objDs, "tblFields")

        cboReadTo.Items.Clear()
        cboReadTo.Items.Add("(None)")

        For Each row In objDs.Tables("tblFields").Rows
            For shtLine = 1 To 15
                strFieldNo = "Line" & shtLine
                cboReadTo.Items.Add(row(strFieldNo))
            Next
        Next row
    End Sub

    Private Sub chkPad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPad.CheckedChanged
        ' The pad character and side are only editable while padding is turned on.
        txtCharacter.Enabled = chkPad.Checked
        cboFrontBack.Enabled = chkPad.Checked
    End Sub

    Private Sub chkReading_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReading.CheckedChanged
        ' The Read To target and Search option apply only when reading is enabled.
        cboReadTo.Enabled = chkReading.Checked
        chkSearch.Enabled = chkReading.Checked
    End Sub

    Private Sub cboDataType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDataType.SelectedIndexChanged
        ' A date format is only editable when the data type text is exactly "Date".
        If cboDataType.Text = "Date" Then
            cboDateFormat.Enabled = True
        Else
            cboDateFormat.Enabled = False
        End If
    End Sub

End Class
