Imports System.Data.OleDb
Public Class frmSavePattern

    ''' <summary>
    ''' These are the Win32 hit-test message and two of its result codes, used by WndProc below to
    ''' make the form draggable.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' The base handler runs first so Windows has already set the hit-test result. A result of
    ''' "client area" is then rewritten to "caption", so dragging anywhere on the form's empty
    ''' surface moves it like a title bar. Hits on child controls are not affected because those
    ''' controls receive their own messages.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then
                    m.Result = HTCAPTION
                End If
            Case Else
                MyBase.WndProc(m)
        End Select

    End Sub

    ''' <summary>
    ''' The title button acts as the form's close control.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Close()
    End Sub

    Private Sub frmSavePattern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens with its top-right corner at the point stored in Main.curX and Main.curY.
        ' btn_MouseDown below writes that pair. For example, a click at (800, 300) on a form 250
        ' wide places Left at 550 and Top at 300.
        Me.Top = Main.curY
        Me.Left = Main.curX - Me.Width

        ' Captions are translated at load time, so the designer text serves as the lookup key for
        ' Main.TranslateText.
        btnDelete.Text = Main.TranslateText(btnDelete.Text)
        btnHelp.Text = Main.TranslateText(btnHelp.Text)
        btnSave.Text = Main.TranslateText(btnSave.Text)
        btnSaveAs.Text = Main.TranslateText(btnSaveAs.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        ' Save As starts in its "Off" state. Its Tag is a two-state toggle that btnSaveAs_Click
        ' reads to decide between revealing the name box and actually saving.
        txtSaveAs.Visible = False
        btnSaveAs.Tag = "Off"
        btnSaveAs.Image = Nothing
        btnSave.Enabled = True

        ' Dark colours go on the form background and every button's hover colour, and light
        ' colours go on the buttons' resting background.
        Me.BackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnSave.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnSaveAs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnSaveAs.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnHelp.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnDelete.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' The two default pattern names cannot be overwritten, so only Save As stays available for
        ' them. Both conditions are evaluated because Or does not short-circuit.
        If Main.strSelectedPattern = "Pattern 1" Or Main.cboTBpattern.Text = "Blank" Then
            btnSave.Enabled = False
        Else
            btnSave.Enabled = True
        End If

        If Main.blnShowMeActive = True Then

            ' The ShowMe window's position and list selection are copied into Main before it is
            ' closed and shown again. This brings it back up after this form has appeared.
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex


            'Step backwards since cboPatternDef SelectedIndexChanged raises when the screen repaints
            '       and increments the current ShowMe step
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If


    End Sub


    ''' <summary>
    ''' The first click reveals the name box, disables Save and sets Tag to "On". A second click
    ''' validates the name and saves a new pattern under it.
    ''' </summary>
    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAs.Click

        Dim sSQL As String
        Dim intExists As Integer

        ' The name passes through Main.NixApos before any check, so the default-name and duplicate
        ' tests compare the same text that will be stored.
        txtSaveAs.Text = Main.NixApos(txtSaveAs.Text)
        If btnSaveAs.Tag = "Off" Then
            txtSaveAs.Visible = True
            btnSaveAs.Image = My.Resources.Spell
            btnSave.Enabled = False
            btnSaveAs.Tag = "On"
            txtSaveAs.Select()
            txtSaveAs.Focus()
        Else 'Save button was clicked
            ' A reserved name leaves the form in the "On" state so the user can type another name.
            If txtSaveAs.Text = "Pattern 1" Or txtSaveAs.Text = "Blank" Then
                MsgBox(Main.TranslateText("ZalnoTra Default Pattern names 'Pattern 1' and 'Blank' may not be used."), , "MILT 3.0")
                Exit Sub
            End If

            'Check for duplicate names for this label.
            sSQL = "SELECT COUNT(*) FROM tblPatternDef WHERE(((tblPatternDef.Name) = ?" & _
                        ")) GROUP BY tblPatternDef.LabelID HAVING (((tblPatternDef.LabelID)=" & Main.intSelectedLabel & "));"
            ' The count is grouped by LabelID and limited to the selected label. When no pattern
            ' of that name exists for the label, the query returns no row, ExecuteScalar yields
            ' Nothing, and that converts to 0, which allows the save.
            Dim insertCommand As New OleDbCommand(sSQL, Main.conn)
            ' OleDb binds "?" placeholders by position, so the parameter name is only a label.
            insertCommand.Parameters.AddWithValue("@Name", txtSaveAs.Text)
            intExists = insertCommand.ExecuteScalar
            If intExists > 0 Then
                MsgBox(Main.TranslateText("There is already a pattern with this name for this label type.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("Please choose a different name."), , "MILT 3.0")
                Exit Sub
            Else
                ' The sender here is btnSaveAs, whose Tag is now "On" rather than "Save", so
                ' Save_Pattern takes its Save As branch.
                Save_Pattern(sender)

            End If
            ' The form is dimmed while frmDefault is shown modally, then restored before closing.
            Opacity = 0.75
            Refresh()
            frmDefault.ShowDialog()
            Opacity = 1
            ' The toggle is reset to "Off" before closing.
            txtSaveAs.Visible = False
            btnSaveAs.Tag = "Off"
            btnSaveAs.Image = Nothing
            btnSave.Enabled = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' A sender whose Tag is "Save" overwrites the current pattern. Its field rows are deleted and
    ''' rewritten, and the pattern row is kept. Any other sender creates a new tblPatternDef row,
    ''' makes it the selected pattern, and copies the old pattern's barcode rows to it. Either way,
    ''' each entry of Main.lstFields is then inserted under Main.intSelectedPatternID.
    ''' </summary>
    Private Sub Save_Pattern(ByVal sender As System.Object)
        Dim intCnt As Short
        Dim insertCommand As OleDbCommand
        Dim reader As OleDbDataReader
        Dim sCurrentCboLabelText As String
        Dim sSQL As String
        Dim intOldPatternID As Short = 0
        Dim intNewPatternID As Short = 0
        Dim contents As String
        Dim strNewName As String

        ' The old ID is captured before the Save As branch replaces Main.intSelectedPatternID.
        ' Copy_Barcode needs it as its source.
        intOldPatternID = Main.intSelectedPatternID

        If CType(sender, Button).Tag = "Save" Then        'Overwrite
            strNewName = Main.cboTBpattern.Text
            'Remove all fields for this pattern and rewrite below.
            insertCommand = New OleDbCommand("DELETE * FROM tblFieldDef WHERE PatternID=" & Main.intSelectedPatternID & ";", Main.conn)
            ' Deleting before reinserting means fields removed from Main.lstFields also disappear
            ' from the stored pattern. With an empty list, the pattern ends up with no fields.
            insertCommand.ExecuteNonQuery()
        Else                            'Save As
            strNewName = txtSaveAs.Text
            sSQL = "INSERT INTO tblPatternDef ([Active], [Default], [LabelID], [Name]) VALUES (True, False, " & Main.intSelectedLabel & ", ?);"
            insertCommand = New OleDbCommand(sSQL, Main.conn)
            insertCommand.Parameters.AddWithValue("@Name", strNewName)
            insertCommand.ExecuteNonQuery()
            ' The new pattern's ID is taken as the highest ID in the table, which assumes the row
            ' just inserted carries that maximum.
            insertCommand = New OleDbCommand("SELECT Max(tblPatternDef.ID) AS MaxOfID FROM tblPatternDef;", Main.conn)
            reader = insertCommand.ExecuteReader()
            While reader.Read
                Main.intSelectedPatternID = reader.GetInt32(0)
            End While
            reader.Close()
            ' The ID is held in a Short here and in Copy_Barcode, so pattern IDs must fit the
            ' Short range.
            intNewPatternID = Main.intSelectedPatternID
            Copy_Barcode(intOldPatternID, intNewPatternID)
        End If

        ' Numeric and boolean values are written into the SQL text. The six text values go in as
        ' parameters.
        For intCnt = 0 To Main.lstFields.Count - 1
            'Add new pattern definitions.
            contents = "INSERT INTO tblFieldDef (PatternID, Type, Data, FontName, FontSize, FontColor, BackColor, "
            contents = contents & "FontBold, FontItalic, FontUnderline, Align, [Top], [Left], Bottom, [Right], Rotate, [Order], RoundX, RoundY) VALUES ("
            contents = contents & Main.intSelectedPatternID & ", "
            contents = contents & "?, "
            contents = contents & "?, "
            contents = contents & "?, "
            contents = contents & Main.lstFields(intCnt).FontSize & ", "
            contents = contents & "?, "
            contents = contents & "?, "
            contents = contents & Main.lstFields(intCnt).FontBold & ", "
            contents = contents & Main.lstFields(intCnt).FontItalic & ", "
            contents = contents & Main.lstFields(intCnt).FontUnderline & ", "
            contents = contents & "?, "
            contents = contents & Main.lstFields(intCnt).Top & ", "
            contents = contents & Main.lstFields(intCnt).Left & ", "
            contents = contents & Main.lstFields(intCnt).Bottom & ", "
            contents = contents & Main.lstFields(intCnt).Right & ", "
            contents = contents & Main.lstFields(intCnt).Rotate & ", "
            contents = contents & Main.lstFields(intCnt).Order & ", "
            contents = contents & Main.lstFields(intCnt).RoundX & ", "
            contents = contents & Main.lstFields(intCnt).RoundY & ");"
            insertCommand = New OleDbCommand(contents, Main.conn)
            ' The parameters must be added in the same order as the six "?" placeholders: Type,
            ' Data, FontName, FontColor, BackColor, Align. A Nothing value is stored as an empty
            ' string.
            insertCommand.Parameters.AddWithValue("@Type", If(Main.lstFields(intCnt).Type, ""))
            insertCommand.Parameters.AddWithValue("@Data", If(Main.lstFields(intCnt).Data, ""))
            insertCommand.Parameters.AddWithValue("@FontName", If(Main.lstFields(intCnt).FontName, ""))
            insertCommand.Parameters.AddWithValue("@FontColor", If(Main.lstFields(intCnt).FontColor, ""))
            insertCommand.Parameters.AddWithValue("@BackColor", If(Main.lstFields(intCnt).BackColor, ""))
            insertCommand.Parameters.AddWithValue("@Align", If(Main.lstFields(intCnt).Align, ""))
            insertCommand.ExecuteNonQuery()
        Next

        ' The label combo is reloaded so the new or changed pattern appears. The label text is
        ' restored first, and then the pattern combo is pointed at the saved name.
        sCurrentCboLabelText = Main.cboTBLabel.Text
        Main.blnPromptSavePattern = False        'Change this so it does not pop up when the save option is selected in the combobox
        Main.Load_cboTBlabel()
        Main.cboTBLabel.Text = sCurrentCboLabelText
        Main.cboTBpattern.Text = strNewName

    End Sub
    ''' <summary>
    ''' All barcode rows of the old pattern are read into a DataSet. Each row is reinserted with the
    ''' new PatternID. If the old pattern had no barcode rows, nothing is inserted.
    ''' </summary>
    Private Sub Copy_Barcode(ByVal intOldPattern As Short, ByVal intNewPattern As Short)
        Dim sSQL As String
        Dim insertCommand As OleDbCommand
        Dim da As New OleDbDataAdapter("SELECT * FROM tblMyBarCodes WHERE PatternID =" & intOldPattern & ";", Main.conn)
        Dim ds As New DataSet
        da.Fill(ds, "tblMyBarCodes")
        For Each row As DataRow In ds.Tables("tblMyBarCodes").Rows
            sSQL = "INSERT INTO tblMyBarCodes (PatternID, Type, Label, Label2, Label3, Label4, Log1, Log2, "
            sSQL = sSQL & "F1, F2, F3, F4, F5, F6, F7, A1, A2, A3, A4, A5, A6, A7) VALUES ("
            ' The fourteen F and A columns are concatenated as literal values. The seven text
            ' columns use placeholders.
            sSQL = sSQL & intNewPattern & ", "
            sSQL = sSQL & "?, "
            sSQL = sSQL & "?, "
            sSQL = sSQL & "?, "
            sSQL = sSQL & "?, "
            sSQL = sSQL & "?, "
            sSQL = sSQL & "?, "
            sSQL = sSQL & "?, "
            sSQL = sSQL & row("F1") & ", "
            sSQL = sSQL & row("F2") & ", "
            sSQL = sSQL & row("F3") & ", "
            sSQL = sSQL & row("F4") & ", "
            sSQL = sSQL & row("F5") & ", "
            sSQL = sSQL & row("F6") & ", "
            sSQL = sSQL & row("F7") & ", "
            sSQL = sSQL & row("A1") & ", "
            sSQL = sSQL & row("A2") & ", "
            sSQL = sSQL & row("A3") & ", "
            sSQL = sSQL & row("A4") & ", "
            sSQL = sSQL & row("A5") & ", "
            sSQL = sSQL & row("A6") & ", "
            sSQL = sSQL & row("A7") & ");"
            insertCommand = New OleDbCommand(sSQL, Main.conn)
            ' This array's order must match the seven "?" placeholders after PatternID. Each value
            ' goes through ToString, so a DBNull is written as an empty string.
            For Each strColumn As String In New String() {"Type", "Label", "Label2", "Label3", "Label4", "Log1", "Log2"}
                insertCommand.Parameters.AddWithValue("@" & strColumn, row(strColumn).ToString())
            Next
            insertCommand.ExecuteNonQuery()
        Next

    End Sub
    ''' <summary>
    ''' The sender is btnSave, so Save_Pattern chooses its overwrite branch from that button's Tag.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Overwrite current pattern button clicked.

        txtSaveAs.Text = Main.NixApos(txtSaveAs.Text)

        Save_Pattern(sender)

        Opacity = 0.75
        Refresh()

        frmDefault.ShowDialog()
        Opacity = 1

        Me.Close()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' The help file path is built by plain concatenation, so Main.strEXEPath must end with a
        ' path separator.
        Help.ShowHelp(Me, Main.strEXEPath + "help\MILT30.chm", HelpNavigator.Topic, "SavePattern.htm")
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim insertCommand As OleDbCommand
        Dim sCurrentCboLabelText As String
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim DeletePatternID As Short
        ' Default patterns are protected from deletion just as they are from overwriting.
        If Main.cboTBpattern.Text = "Pattern 1" Or Main.cboTBpattern.Text = "Blank" Then
            MsgBox(Main.TranslateText("The default ZalnoTra patterns 'Pattern 1' and 'Blank' may not be deleted."), , "MILT 3.0")
            Exit Sub
        End If
        If MsgBox(Main.TranslateText("Are you sure you want to delete pattern: ") & Main.cboTBpattern.Text & "?", vbYesNo, "MILT 3.0") = vbNo Then
            Exit Sub
        End If


        ' The pattern row is looked up by the selected ID. If no row matches, DeletePatternID
        ' stays 0.
        da = New OleDbDataAdapter("SELECT * FROM tblPatternDef WHERE ID = " & Main.intSelectedPatternID & ";", Main.conn)
        ds = New DataSet
        da.Fill(ds, "tblPatternDef")
        For Each row As DataRow In ds.Tables("tblPatternDef").Rows
            DeletePatternID = row("ID")
        Next row


        'Delete pattern information from tables.
        insertCommand = New OleDbCommand("DELETE * FROM tblFieldDef WHERE PatternID=" & DeletePatternID & ";", Main.conn)
        ' Field rows are removed before the pattern row that they reference.
        insertCommand.ExecuteNonQuery()

        insertCommand = New OleDbCommand("DELETE * FROM tblPatternDef WHERE ID=" & Main.intSelectedPatternID & ";", Main.conn)
        insertCommand.ExecuteNonQuery()

        MsgBox(Main.TranslateText("The pattern has been deleted."), , "MILT 3.0")

        ' Close does not end this method, so the combo reload below still runs after the form
        ' closes. The current label text is kept across that reload.
        frmDefault.ShowDialog()
        Me.Close()

        sCurrentCboLabelText = Main.cboTBLabel.Text
        Main.Load_cboTBlabel()
        Main.cboTBLabel.Text = sCurrentCboLabelText


    End Sub

    ''' <summary>
    ''' Only Save and Save As record the screen position of the mouse press. This form's Load reads
    ''' that pair to place itself.
    ''' </summary>
    Private Sub btn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSaveAs.MouseDown, btnSave.MouseDown
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y
    End Sub
End Class
