Imports System.Data.OleDb
''' <summary>
''' Installs the pattern chosen in frmPattern's browser. The library (frmPattern.connPattern,
''' MILT30.mpd) keeps a pattern's rows in tblFieldDef and tblMyBarCodes under PatternID =
''' tblPatterns.ID, in the layout of MILT30.mdb. They are copied to a new tblPatternDef row of the
''' label named in txtLabelName, as frmSavePattern's Save As copies a pattern.
''' </summary>
Public Class frmPatternInstall

#Region "Move form without title bar"

    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' The form has no title bar, so every WM_NCHITTEST is first answered by the base class and
    ''' then a hit in the client area is reported as a hit on the caption, which lets a drag
    ''' anywhere on the form move it.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case (WM_NCHITTEST)
                MyBase.WndProc(m)
                ' m.Result is an IntPtr, so it is read as an Integer for the comparison; hits on
                ' any other part, such as a border, keep the value the base class gave them.
                If (m.Result.ToInt32 = HTCLIENT) Then
                    m.Result = CType(HTCAPTION, System.IntPtr)
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

#End Region

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmPatternInstall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Placed at the Install button of frmPattern.
        Me.Top = frmPattern.curY - Me.Height / 2
        Me.Left = frmPattern.curX

        ' Each control's current caption is the text handed to Main.TranslateText and is replaced
        ' with its result.
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)

        'Set form theme colors
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        txtNewPatternName.Select()
        ' Any text already in the name box is selected, so typing replaces it.
        txtNewPatternName.SelectAll()
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        ' Tags are matched rather than captions, since Load replaces the captions with
        ' translations; the pressed colour stays while the install runs.
        Select Case CType(sender, Button).Tag
            Case "Install"
                Install_Pattern()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "patternbrowsermenu.htm")
        End Select
        CType(sender, Button).BackColor = Color.White
    End Sub

    Private Sub Install_Pattern()
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim cmd As OleDbCommand
        Dim intLabelID As Integer = 0
        Dim intNewPatternID As Integer = 0
        Dim strNewName As String

        ' The name rules are those of frmSavePattern's Save As.
        strNewName = Main.NixApos(Trim(txtNewPatternName.Text))
        ' The name is shown back in the box in the form it will be stored in, so a rejected name
        ' can be corrected from what was actually checked.
        txtNewPatternName.Text = strNewName
        If Len(strNewName) = 0 Then
            MsgBox(Main.TranslateText("Please provide a name for the new pattern."), , "MILT 3.0")
            Exit Sub
        End If
        ' These checks run on the trimmed and converted name, so leading or trailing spaces cannot
        ' get round them.
        If strNewName = "Pattern 1" Or strNewName = "Blank" Then
            MsgBox(Main.TranslateText("ZalnoTra Default Pattern names 'Pattern 1' and 'Blank' may not be used."), , "MILT 3.0")
            Exit Sub
        End If

        da = New OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE [Name] = ?;", Main.conn)
        da.SelectCommand.Parameters.AddWithValue("@Name", txtLabelName.Text)
        ds = New DataSet
        da.Fill(ds, "tblLabelDef")
        ' The last matching row wins; with no match intLabelID stays 0, which the next test reads
        ' as a label that is not in the local list.
        For Each row As DataRow In ds.Tables("tblLabelDef").Rows
            intLabelID = row("ID")
        Next
        If intLabelID = 0 Then
            MsgBox(Main.TranslateText("This pattern is for a label type that is not in your label list:") & vbCrLf & vbCrLf & _
                   txtLabelName.Text, MsgBoxStyle.Critical, "MILT 3.0")
            Exit Sub
        End If

        'Check for duplicate names for this label.
        cmd = New OleDbCommand("SELECT COUNT(*) FROM tblPatternDef WHERE [Name] = ? AND [LabelID] = ?;", Main.conn)
        cmd.Parameters.AddWithValue("@Name", strNewName)
        cmd.Parameters.AddWithValue("@LabelID", intLabelID)
        If CInt(cmd.ExecuteScalar) > 0 Then
            MsgBox(Main.TranslateText("There is already a pattern with this name for this label type.") & vbCrLf & vbCrLf & _
                Main.TranslateText("Please choose a different name."), , "MILT 3.0")
            Exit Sub
        End If

        ' The new pattern is active and never becomes the label's default pattern here.
        cmd = New OleDbCommand("INSERT INTO tblPatternDef ([Active], [Default], [LabelID], [Name]) VALUES (True, False, ?, ?);", Main.conn)
        cmd.Parameters.AddWithValue("@LabelID", intLabelID)
        cmd.Parameters.AddWithValue("@Name", strNewName)
        cmd.ExecuteNonQuery()
        ' Takes the highest ID in the table as the ID of the row just inserted.
        cmd = New OleDbCommand("SELECT Max(tblPatternDef.ID) AS MaxOfID FROM tblPatternDef;", Main.conn)
        intNewPatternID = cmd.ExecuteScalar

        ' Each column name is used both to read the library row and as the target column, so a
        ' name missing from either table stops the copy with an error. The two tables are copied
        ' one after the other without a transaction, so rows already written stay if a later step
        ' fails.
        Copy_Rows("tblFieldDef", intNewPatternID, New String() {"Type", "Data", "FontName", "FontSize", "FontColor", "BackColor", _
                  "FontBold", "FontItalic", "FontUnderline", "Align", "Top", "Left", "Bottom", "Right", "Rotate", "Order", "RoundX", "RoundY"})
        Copy_Rows("tblMyBarCodes", intNewPatternID, New String() {"Type", "Label", "Label2", "Label3", "Label4", "Log1", "Log2", _
                  "F1", "F2", "F3", "F4", "F5", "F6", "F7", "A1", "A2", "A3", "A4", "A5", "A6", "A7"})

        MsgBox(Main.TranslateText("The pattern has been installed.") & vbCrLf & vbCrLf & _
               txtLabelName.Text & " - " & strNewName, MsgBoxStyle.Information, "MILT 3.0")
        ' The form closes only after a successful install; every earlier Exit Sub leaves it open
        ' for the user to correct the input.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the library rows of the selected pattern in one table to the new pattern, column by
    ''' column with every value as a parameter.
    ''' </summary>
    Private Sub Copy_Rows(ByVal strTable As String, ByVal intNewPatternID As Integer, ByVal strColumns() As String)
        Dim da As OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim strSQL As String

        ' One placeholder is added for PatternID and one per column: for the columns {"Type",
        ' "Data"} the text becomes "INSERT INTO t ([PatternID], [Type], [Data]) VALUES (?, ?,
        ' ?);".
        strSQL = "INSERT INTO " & strTable & " ([PatternID], [" & Join(strColumns, "], [") & "]) VALUES (?"
        For Each strColumn As String In strColumns
            strSQL = strSQL & ", ?"
        Next
        strSQL = strSQL & ");"

        ' The rows are read from the library connection, where frmPattern.intSelectedItem is the
        ' chosen tblPatterns.ID, and are written through Main.conn.
        da = New OleDbDataAdapter("SELECT * FROM " & strTable & " WHERE [PatternID] = ?;", frmPattern.connPattern)
        da.SelectCommand.Parameters.AddWithValue("@PatternID", CInt(frmPattern.intSelectedItem))
        da.Fill(ds, strTable)
        For Each row As DataRow In ds.Tables(strTable).Rows
            ' OleDb parameters are bound by position, so PatternID must be added first and the
            ' values in the same order as strColumns; the parameter names are only labels.
            cmd = New OleDbCommand(strSQL, Main.conn)
            cmd.Parameters.AddWithValue("@PatternID", intNewPatternID)
            For Each strColumn As String In strColumns
                ' Values are copied as read, nulls included, so only PatternID differs from the
                ' library row.
                cmd.Parameters.AddWithValue("@" & strColumn, row(strColumn))
            Next
            cmd.ExecuteNonQuery()
        Next
    End Sub

End Class
