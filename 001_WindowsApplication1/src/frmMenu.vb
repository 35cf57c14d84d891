''' <summary>
''' A popup menu of actions for the button stored in btnSender. It opens at Main's cursor point and
''' takes its colors from Main's light and dark RGB values. Load enables the actions according to
''' the user's authority and rights, and reads the sender's lock state from tblLocks. Rename works
''' in two clicks, writing the new name to the sender and to tblFields. Add to Label places a text
''' object on Main.MetaDraw1 and records a FieldDef, and Lock flips the row in tblLocks. btnSender
''' must hold a Button before the form loads, because every handler casts it.
''' </summary>
Public Class frmMenu
    ''' <summary>
    ''' Declared without a type, so it is Object; each use casts it to Button, and anything else
    ''' fails at the first cast.
    ''' </summary>
    Public btnSender 'object that called the form
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    'To make a form movable
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' The base handler answers the hit test first, and a client-area answer is turned
                ' into a caption answer, so dragging the form's own background drags the window.
                If m.Result = HTCLIENT Then
                    m.Result = HTCAPTION
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub frmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x As Short
        Dim y As Short
        ' Tags Line1 to Line9 put the menu's top at the cursor, and all other tags put it above
        ' the cursor. For example, curY 500 and Height 120 give Top 380.
        Select Case CType(btnSender, Button).Tag
            Case "Line1", "Line2", "Line3", "Line4", "Line5", "Line6", "Line7", "Line8", "Line9"
                y = Main.curY
            Case Else
                y = CShort(Main.curY - Me.Height)
        End Select
        x = Main.curX
        Me.Top = CInt(y)
        Me.Left = CInt(x)
        btnAddToLabel.Text = Main.TranslateText(Me.btnAddToLabel.Text)
        btnChangeName.Text = Main.TranslateText(Me.btnChangeName.Text)
        btnHelp.Text = Main.TranslateText(Me.btnHelp.Text)
        btnLock.Text = Main.TranslateText(Me.btnLock.Text)
        ' Light values are used for the button faces, and dark values for hover and the form
        ' background.
        btnAddToLabel.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnLock.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnChangeName.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnHelp.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnAddToLabel.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnLock.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnChangeName.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnHelp.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        ' Rename mode is reset on every load, so the first Rename click always opens the text box.
        txtChangeName.Visible = False
        btnChangeName.Tag = "Off"
        btnChangeName.Image = Nothing
        If Main.strUserAuthority = "HIGH" Then
            btnLock.Enabled = True
            btnChangeName.Enabled = True
        Else
            btnLock.Enabled = False
            btnChangeName.Enabled = False
        End If
        ' A CheckRights result below 3 enables Add to Label, and 3 or more disables it.
        If Main.CheckRights("Rights", "Label Pattern") < 3 Then
            btnAddToLabel.Enabled = True
        Else
            btnAddToLabel.Enabled = False
        End If
        ' This runs after the authority check, so Line18 and Line19 never get Lock enabled, and
        ' Line15, Line18 and Line19 never get Rename (as btnLabel_Click sets it), even for HIGH users.
        If CType(btnSender, Button).Tag = "Line15" Then
            btnChangeName.Enabled = False
        End If
        If CType(btnSender, Button).Tag = "Line18" Then
            btnLock.Enabled = False
            btnChangeName.Enabled = False
        End If
        If CType(btnSender, Button).Tag = "Line19" Then
            btnLock.Enabled = False
            btnChangeName.Enabled = False
        End If
        ' This only sets the Lock caption; it does not change which buttons are enabled.
        Read_Locks()
        ' While Show Me is active, its form's position and selection are saved into Main and its
        ' step is moved back by one before it is closed and shown again.
        If Main.blnShowMeActive Then
            Main.xShowMe = CShort(frmShowMeTop.Left)
            Main.yShowMe = CShort(frmShowMeTop.Top)
            Main.intShowMeSelectedIndex = CShort(frmShowMeTop.cboShowMeList.SelectedIndex)
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
        ' Enter clicks btnTitle, which closes the menu, until Rename mode moves AcceptButton.
        Me.AcceptButton = Me.btnTitle
    End Sub
    Private Sub Read_Locks()
        ' OleDb binds the ? by position, so the "@Label" name is only a label.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblLocks WHERE Label = ?;", Main.conn)
        da.SelectCommand.Parameters.AddWithValue("@Label", CType(btnSender, Button).Tag)
        Dim ds As New DataSet
        da.Fill(ds, "tbl")
        Dim dr As DataRow
        ' If several rows match, the last one decides the caption; if none match, the caption
        ' translated in Load stays.
        For Each dr In ds.Tables("tbl").Rows
            If dr.Item("Locked") = True Then
                btnLock.Text = Main.TranslateText("Unlock")
            Else
                btnLock.Text = Main.TranslateText("Lock")
            End If
        Next
    End Sub
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub btnChangeName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeName.Click
        ' Tag works as a two-state flag: "Off" opens the box with the sender's current text, and
        ' "On" commits the name.
        If btnChangeName.Tag = "Off" Then
            txtChangeName.Visible = True
            txtChangeName.Text = CType(btnSender, Button).Text
            btnChangeName.Image = My.Resources.Spell
            btnChangeName.Tag = "On"
            ' Enter now confirms the rename instead of closing the menu.
            Me.AcceptButton = btnChangeName
            Me.btnChangeName.Select()
            txtChangeName.Focus()
        Else
            ' NixPeriod is applied to both the shown text and the saved value, so the two match.
            CType(btnSender, Button).Text = Main.NixPeriod(txtChangeName.Text)
            Save_Name()
            txtChangeName.Visible = False
            btnChangeName.Tag = "Off"
            btnChangeName.Image = Nothing

            ' The three sort indexes are saved before Load_Sorts refills the combos and restored
            ' after it, so the user's choices survive; blnSort stays False for that whole span.
            Main.blnSort = False
            Dim sort1 As Short = CShort(Main.cboSort1.SelectedIndex)
            Dim sort2 As Short = CShort(Main.cboSort2.SelectedIndex)
            Dim sort3 As Short = CShort(Main.cboSort3.SelectedIndex)
            Main.Load_Sorts()
            Main.cboSort1.SelectedIndex = sort1
            Main.cboSort2.SelectedIndex = sort2
            Main.cboSort3.SelectedIndex = sort3
            Main.blnSort = True
            Me.Close()
        End If

    End Sub
    Private Sub Save_Name()
        Dim strCommand As String
        Dim RecAff As Integer
        strCommand = "UPDATE tblFields SET "
        ' Column names cannot be parameters, so the sender's Tag (for example Line3) is spliced in
        ' as the column, and only the value is bound.
        strCommand &= CType(btnSender, Button).Tag
        strCommand &= " = ?"
        strCommand &= " WHERE Type='Names';"
        Dim cmd As New OleDb.OleDbCommand(strCommand, Main.conn)
        cmd.Parameters.AddWithValue("@Name", Main.NixPeriod(txtChangeName.Text))
        RecAff = cmd.ExecuteNonQuery()
    End Sub

    Private Sub btnAddToLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToLabel.Click
        ' Any failing line is skipped and the next one runs, so the form still closes on error.
        On Error Resume Next
        Dim FldLst As FieldDef
        Main.MetaDraw1.Current = 1
        Main.MetaDraw1.ObjSelected = False
        Main.MetaDraw1.TextVAlign = WELRONEX.MetaDraw.TextVAlign.Top
        ' btnLabel15 is drawn through Controlled_New, and no FieldDef is added for it here.
        If CType(btnSender, Button).Name = "btnLabel15" Then
            Main.Controlled_New(0, 0, 20, "Black")
        Else
            Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New System.Drawing.Point(3, 3))
            ' This is keyed on the button Name, not the Tag. Names not listed leave the new
            ' object's text unset.
            Select Case CType(btnSender, Button).Name
                Case "btnLabel1"
                    Main.MetaDraw1.Text = Main.txtLine1.Text
                Case "btnLabel2"
                    Main.MetaDraw1.Text = Main.txtLine2.Text
                Case "btnLabel3"
                    Main.MetaDraw1.Text = Main.txtLine3.Text
                Case "btnLabel4"
                    Main.MetaDraw1.Text = Main.txtLine4.Text
                Case "btnLabel5"
                    Main.MetaDraw1.Text = Main.txtLine5.Text
                Case "btnLabel6"
                    Main.MetaDraw1.Text = Main.txtLine6.Text
                Case "btnLabel7"
                    Main.MetaDraw1.Text = Format(Main.dtpExpDate.Value, Main.strDateFormat)
                Case "btnLabel8"
                    Main.MetaDraw1.Text = Format(Main.dtpExpTime.Value, Main.strTimeFormat)
                Case "btnLabel9"
                    Main.MetaDraw1.Text = Main.txtLine9.Text
                Case "btnLabel10"
                    Main.MetaDraw1.Text = Main.txtLine10.Text
                Case "btnLabel11"
                    Main.MetaDraw1.Text = Main.txtLine11.Text
                Case "btnLabel12"
                    Main.MetaDraw1.Text = Main.txtLine12.Text
                Case "btnLabel13"
                    Main.MetaDraw1.Text = Main.txtLine13.Text
                Case "btnLabel14"
                    Main.MetaDraw1.Text = Format(Main.dtpMfgExp.Value, Main.strDateFormat)
                Case "btnLabel18"
                    Main.MetaDraw1.Text = Main.txtLine18.Text
                Case "btnLabel19"
                    Main.MetaDraw1.Text = Main.txtLine19.Text
            End Select
            Main.MetaDraw1.FontSize = CType(Main.cboTBsize.Text, Single)
            Main.MetaDraw1.FontName = Main.cboTBfont.Text
            ' Storing MetaDraw1.Current and ObjNumber links this field record to the object just
            ' drawn.
            FldLst = New FieldDef(CInt(Main.MetaDraw1.Current), 0, 0, "DataField", CType(btnSender, Button).Name, Main.cboTBfont.Text, CType(Main.cboTBsize.Text, Short), "Black", "White", False, False, False, "Left", 100, 100, 0, 0, 0, CShort(Main.MetaDraw1.ObjNumber), 0, 0)
            Main.lstFields.Add(FldLst)
            Main.MetaDraw1.ObjSelected = True
        End If
        Me.Close()
    End Sub
    '------------------change lock status of control on table
    Private Sub btnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.Click
        Dim locked As Boolean
        Dim strCommand As String
        Dim RecAff As Integer
        ' The current caption picks the new state: a caption reading the translated "Lock" sets
        ' Locked to True, and anything else sets it to False.
        If btnLock.Text = Main.TranslateText("Lock") Then
            locked = True
        Else
            locked = False
        End If
        strCommand = "UPDATE tblLocks SET Locked = "
        ' The Boolean is turned into text and joined into the SQL, while the label stays a bound
        ' parameter.
        strCommand &= locked
        strCommand &= " WHERE Label = ?;"
        Dim cmd As New OleDb.OleDbCommand(strCommand, Main.conn)
        cmd.Parameters.AddWithValue("@Label", CType(btnSender, Button).Tag)
        RecAff = cmd.ExecuteNonQuery()
        ' Main reapplies the lock states after the table changes.
        Main.Set_Locks()
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' strEXEPath is joined directly to "help\", so it must end with a path separator.
        Help.ShowHelp(Me, Main.strEXEPath + "help\MILT30.chm", HelpNavigator.Topic, "DataFieldMenu.htm")
    End Sub

    Private Sub btnRequire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("You are enjoying a pre-release Demo of MILT 3.0" & vbCrLf & _
               "This feature will be enabled in the full version.", _
               MsgBoxStyle.OkOnly, "Pre-release Demo MILT 3.0")
    End Sub

End Class
