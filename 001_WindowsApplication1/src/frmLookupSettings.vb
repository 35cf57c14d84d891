' Lets the user pair up to ten columns of the NDC (FDA) table ndc_denorm with fourteen labels
' copied from Main's label buttons, and stores the pairs in tblAssignment. Load places and colours
' the form from values shared in Main, fills the ten cboMD lists, then selects "NDC (FDA)" in
' cboSource. That selection fires cboSource_SelectedIndexChanged, which fills the ten cboDB lists
' from the table's columns before Load_Assignments selects saved pairs, so both lists must already
' be filled. Button1 replaces the saved rows for the source with the current pairs and closes.
' Closing by either button resets cboSource so the next selection raises the change event again.
Imports System.Data.OleDb

Public Class frmLookupSettings
    ''' <summary>
    ''' 132 is the Windows WM_NCHITTEST message; HTCLIENT and HTCAPTION are the hit-test results for
    ''' the client area and the title bar.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = 132
    Private Const HTCLIENT As Integer = 1
    Private Const HTCAPTION As Integer = 2

    ''' <summary>
    ''' Makes the window draggable from any part of its client area: a click that Windows would
    ''' report as client area is reported as caption, so the system moves the window as if the title
    ''' bar were dragged.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                ' The base handler must run first so m.Result holds the real hit-test answer;
                ' results other than client area, such as a border, pass through unchanged.
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then
                    m.Result = HTCAPTION
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
        ' Setting the index to -1 after closing raises SelectedIndexChanged with no item, which
        ' matches no case and reloads nothing; it ensures that selecting "NDC (FDA)" later is a
        ' real change and fires the reload.
        cboSource.SelectedIndex = -1
    End Sub

    Private Sub frmLookupSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the form vertically on the cursor point stored in Main and puts its left edge at
        ' that X; Height / 2 is a Double, rounded on assignment, so curY 400 and Height 301 give
        ' 400 - 150.5 = 249.5, which rounds to 250.
        Me.Top = Main.curY - Me.Height / 2
        Me.Left = Main.curX


        ' Each caption is passed through Main.TranslateText so the designer text is replaced by
        ' its translated form.
        Button1.Text = Main.TranslateText(Button1.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Button5.Text = Main.TranslateText(Button5.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)


        ' Dark colour for the form background and every hover colour, light colour for the title
        ' button and the work area panel.
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        ' When the Show Me guide is active, its position and list selection are saved in Main and
        ' intShowMeStep is lowered by one before frmShowMeTop is closed and shown again.
        If Main.blnShowMeActive Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
        ' Must come before the cboSource assignment, because that assignment fires
        ' Load_Assignments, which sets cboMD SelectedIndex values that need the items to exist.
        Load_MILT_Fields()
        cboSource.SelectedItem = "NDC (FDA)"
    End Sub

    ''' <summary>
    ''' Gives all ten cboMD lists the same fifteen items: the fourteen label texts at indexes 0 to
    ''' 13, then "(None)" at 14. Saved rows store this index, not the text, so changing the order
    ''' changes what existing rows mean. Loop step 8 reads btnLabel9, so index 7 is btnLabel9's text
    ''' and btnLabel8 is not offered.
    ''' </summary>
    Private Sub Load_MILT_Fields()
        Dim strMDItem As String = Main.btnLabel1.Text

        ' Clearing first keeps a second call from doubling the entries.
        cboMD01.Items.Clear()
        cboMD02.Items.Clear()
        cboMD03.Items.Clear()
        cboMD04.Items.Clear()
        cboMD05.Items.Clear()
        cboMD06.Items.Clear()
        cboMD07.Items.Clear()
        cboMD08.Items.Clear()
        cboMD09.Items.Clear()
        cboMD10.Items.Clear()

        For intLoop As Int16 = 1 To 14

            Select Case intLoop
                Case 1
                    strMDItem = Main.btnLabel1.Text
                Case 2
                    strMDItem = Main.btnLabel2.Text
                Case 3
                    strMDItem = Main.btnLabel3.Text
                Case 4
                    strMDItem = Main.btnLabel4.Text
                Case 5
                    strMDItem = Main.btnLabel5.Text
                Case 6
                    strMDItem = Main.btnLabel6.Text
                Case 7
                    strMDItem = Main.btnLabel7.Text
                Case 8
                    strMDItem = Main.btnLabel9.Text
                Case 9
                    strMDItem = Main.btnLabel10.Text
                Case 10
                    strMDItem = Main.btnLabel11.Text
                Case 11
                    strMDItem = Main.btnLabel12.Text
                Case 12
                    strMDItem = Main.btnLabel13.Text
                Case 13
                    strMDItem = Main.btnLabel14.Text
                Case 14
                    strMDItem = Main.btnLabel15.Text
            End Select


            cboMD01.Items.Add(strMDItem)
            cboMD02.Items.Add(strMDItem)
            cboMD03.Items.Add(strMDItem)
            cboMD04.Items.Add(strMDItem)
            cboMD05.Items.Add(strMDItem)
            cboMD06.Items.Add(strMDItem)
            cboMD07.Items.Add(strMDItem)
            cboMD08.Items.Add(strMDItem)
            cboMD09.Items.Add(strMDItem)
            cboMD10.Items.Add(strMDItem)
        Next

        ' "(None)" is always last, at index 14; Button1 writes no row for a pair whose label text
        ' is "(None)".
        strMDItem = "(None)"
        cboMD01.Items.Add(strMDItem)
        cboMD02.Items.Add(strMDItem)
        cboMD03.Items.Add(strMDItem)
        cboMD04.Items.Add(strMDItem)
        cboMD05.Items.Add(strMDItem)
        cboMD06.Items.Add(strMDItem)
        cboMD07.Items.Add(strMDItem)
        cboMD08.Items.Add(strMDItem)
        cboMD09.Items.Add(strMDItem)
        cboMD10.Items.Add(strMDItem)
    End Sub

    ''' <summary>
    ''' WHERE ID=0 is used to get the column layout: Fill builds the DataTable's columns from the
    ''' result schema even when no row matches. Every column except the seven named below is added,
    ''' in table order, to all ten cboDB lists.
    ''' </summary>
    Private Sub Load_FDANDC_Fields()
        Dim Column As DataColumn
        Dim DBField As String = ""

        Dim daGeneric As New OleDbDataAdapter("SELECT * FROM ndc_denorm WHERE ID=0;", Main.connNDC_FDA)
        Dim dsGeneric As New DataSet
        Dim tableGeneric As DataTable

        cboDB01.Items.Clear()
        cboDB02.Items.Clear()
        cboDB03.Items.Clear()
        cboDB04.Items.Clear()
        cboDB05.Items.Clear()
        cboDB06.Items.Clear()
        cboDB07.Items.Clear()
        cboDB08.Items.Clear()
        cboDB09.Items.Clear()
        cboDB10.Items.Clear()

        ' The adapter opens Main.connNDC_FDA itself if it is closed and returns it to that state
        ' afterwards.
        daGeneric.Fill(dsGeneric, "ndc_denorm")

        ' Only "ndc_denorm" is filled into dsGeneric, so the outer loop runs once.
        For Each tableGeneric In dsGeneric.Tables
            For Each Column In tableGeneric.Columns
                DBField = Column.ToString

                ' Continue For here applies to the innermost For Each, so an excluded name just
                ' skips to the next column.
                Select Case DBField
                    Case "ID"
                        Continue For
                    Case "McCode"
                        Continue For
                    Case "RX_OTC"
                        Continue For
                    Case "Firm"
                        Continue For
                    Case "Drug"
                        Continue For
                    Case "PackID"
                        Continue For
                    Case "Packtype"
                        Continue For
                    Case Else
                        DBField = Column.ToString

                        cboDB01.Items.Add(DBField)
                        cboDB02.Items.Add(DBField)
                        cboDB03.Items.Add(DBField)
                        cboDB04.Items.Add(DBField)
                        cboDB05.Items.Add(DBField)
                        cboDB06.Items.Add(DBField)
                        cboDB07.Items.Add(DBField)
                        cboDB08.Items.Add(DBField)
                        cboDB09.Items.Add(DBField)
                        cboDB10.Items.Add(DBField)
                End Select
            Next
        Next
    End Sub

    ''' <summary>
    ''' Forwards to Main's Show Me Next handler only while Main's button is enabled, passing Main's
    ''' button as sender.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled Then
            ' Main's Next handler is called here too, but with Main.btnShowMeBack as the sender.
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub


    Private Sub cboSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSource.SelectedIndexChanged
        Dim item As Object = cboSource.SelectedItem
        ' Only "NDC (FDA)" triggers loading; any other item, or no item after a reset to -1, does
        ' nothing.
        Select Case item
            Case "NDC (FDA)"
                ' Columns are listed first because Load_Assignments picks DB entries by
                ' SelectedItem, which can only select an item already in the list.
                Load_FDANDC_Fields()
                Load_Assignments("NDC (FDA)")
        End Select
    End Sub

    ''' <summary>
    ''' Reads the rows saved for strDB ordered by ID and applies them by position: the first row
    ''' fills pair 1, the second pair 2, and so on. A pair left incomplete on save leaves no row, so
    ''' the saved pairs move up: if only pairs 2 and 5 were saved, they reload into pairs 1 and 2.
    ''' </summary>
    Private Sub Load_Assignments(ByVal strDB As String)
        Dim mdaLookup As New OleDb.OleDbDataAdapter("Select * FROM tblAssignment WHERE Database = ? ORDER BY ID;", Main.conn)
        mdaLookup.SelectCommand.Parameters.AddWithValue("@Database", strDB)
        Dim dsLookup As New DataSet
        Dim cboDB As ComboBox
        Dim cboMD As ComboBox
        ' Counts rows from 1 to choose the matching combo box pair; Button1 writes at most ten
        ' rows per source.
        Dim intRowCt As Int16 = 1
        Dim editRow As System.Data.DataRow

        cboDB = cboDB01
        cboMD = cboMD01

        mdaLookup.Fill(dsLookup, "tblAssignment")

        For Each editRow In dsLookup.Tables("tblAssignment").Rows
            Select Case intRowCt
                Case 1
                    cboDB = cboDB01
                    cboMD = cboMD01
                Case 2
                    cboDB = cboDB02
                    cboMD = cboMD02
                Case 3
                    cboDB = cboDB03
                    cboMD = cboMD03
                Case 4
                    cboDB = cboDB04
                    cboMD = cboMD04
                Case 5
                    cboDB = cboDB05
                    cboMD = cboMD05
                Case 6
                    cboDB = cboDB06
                    cboMD = cboMD06
                Case 7
                    cboDB = cboDB07
                    cboMD = cboMD07
                Case 8
                    cboDB = cboDB08
                    cboMD = cboMD08
                Case 9
                    cboDB = cboDB09
                    cboMD = cboMD09
                Case 10
                    cboDB = cboDB10
                    cboMD = cboMD10
            End Select

            ' DBField holds the column name, matched against the items loaded by
            ' Load_FDANDC_Fields.
            cboDB.SelectedItem = editRow("DBField")
            ' MDField holds the cboMD index that Button1 saved as a string; it is converted back
            ' to an Integer, so "3" selects the fourth item, and a value outside 0 to 14 throws.
            cboMD.SelectedIndex = editRow("MDField")
            intRowCt += 1
        Next
    End Sub

    ''' <summary>
    ''' Saves by deleting every tblAssignment row for the current source, then inserting one row per
    ''' complete pair, in pair order. Each statement runs separately, so an exception part way
    ''' leaves only the rows written up to that point.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cmdCommand As OleDbCommand

        ' OleDb placeholders are positional: the "@Database" name is ignored and only the order of
        ' added parameters matters. DELETE * is Access SQL syntax.
        Dim strSQL As String = "DELETE * FROM tblAssignment WHERE Database = ?;"
        cmdCommand = New OleDbCommand(strSQL, Main.conn)
        cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
        ' Unlike an adapter's Fill, ExecuteNonQuery does not open the connection, so Main.conn
        ' must already be open.
        cmdCommand.ExecuteNonQuery()

        ' Add Assignment 1
        If cboDB01.SelectedIndex <> -1 And cboMD01.SelectedIndex <> -1 And cboMD01.Text <> "(None)" Then
            ' A row is written only when both a column and a label are chosen and the label is not
            ' "(None)"; VB's And evaluates all three tests. Choosing "(None)" drops that pair on
            ' save.
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB01.Text)
            ' Stores the label's index, not its text, so choosing the third label saves "2"; the
            ' meaning depends on Load_MILT_Fields keeping the same order.
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD01.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 2
        If cboDB02.SelectedIndex <> -1 And cboMD02.SelectedIndex <> -1 And cboMD02.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB02.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD02.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 3
        If cboDB03.SelectedIndex <> -1 And cboMD03.SelectedIndex <> -1 And cboMD03.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB03.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD03.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 4
        If cboDB04.SelectedIndex <> -1 And cboMD04.SelectedIndex <> -1 And cboMD04.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB04.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD04.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 5
        If cboDB05.SelectedIndex <> -1 And cboMD05.SelectedIndex <> -1 And cboMD05.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB05.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD05.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 6
        If cboDB06.SelectedIndex <> -1 And cboMD06.SelectedIndex <> -1 And cboMD06.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB06.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD06.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 7
        If cboDB07.SelectedIndex <> -1 And cboMD07.SelectedIndex <> -1 And cboMD07.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB07.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD07.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 8
        If cboDB08.SelectedIndex <> -1 And cboMD08.SelectedIndex <> -1 And cboMD08.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB08.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD08.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 9
        If cboDB09.SelectedIndex <> -1 And cboMD09.SelectedIndex <> -1 And cboMD09.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB09.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD09.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If
        ' Add Assignment 10
        If cboDB10.SelectedIndex <> -1 And cboMD10.SelectedIndex <> -1 And cboMD10.Text <> "(None)" Then
            strSQL = "INSERT INTO tblAssignment ([Database], [DBField], [MDField]) VALUES (?, ?, ?);"
            cmdCommand = New OleDbCommand(strSQL, Main.conn)
            cmdCommand.Parameters.AddWithValue("@Database", cboSource.Text)
            cmdCommand.Parameters.AddWithValue("@DBField", cboDB10.Text)
            cmdCommand.Parameters.AddWithValue("@MDField", CStr(cboMD10.SelectedIndex))
            cmdCommand.ExecuteNonQuery()
        End If

        ' Reset before closing, as in btnTitle_Click, so the next Load's selection fires the
        ' reload.
        cboSource.SelectedIndex = -1
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The help file path is Main.strEXEPath joined directly to "help\MILT30.chm", so
        ' strEXEPath must end with a path separator.
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "LookupSettingsMenu.htm")
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The button stays dark and the form translucent while frmAI is open; ShowDialog blocks
        ' until frmAI closes, and then full opacity and a white button are set.
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()
        frmAI.ShowDialog()
        Me.Opacity = 1.0
        CType(sender, Button).BackColor = Color.White
    End Sub

    Private Sub Button5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseDown
        ' MouseDown fires before Click, so the press point is in Main.curX and Main.curY before
        ' frmAI opens; Load here reads the same pair to place this form.
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y
    End Sub
End Class
