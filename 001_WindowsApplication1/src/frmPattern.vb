''' <summary>
''' Browses a pattern database. It opens an Access file through the Jet OLE DB provider, fills a
''' three-level tree from tblPatterns grouped by the key chosen in cboGroup, and shows the picture
''' and details of the pattern picked in the tree. The shared connection connPattern is opened at
''' load, read by LoadList and TreeView_Select, and disposed when the title button unloads the form.
''' Leaf nodes carry the row ID in their Name and group nodes carry "0", which is how AfterSelect
''' tells a pattern from a heading. The stored selection then fills the install dialog.
''' </summary>
Public Class frmPattern

#Region "Variable Declaration"

    Public connPattern As New OleDb.OleDbConnection
    ''' <summary>
    ''' Zero means no pattern is selected. A non-zero value is a tblPatterns ID copied from a leaf
    ''' node's Name.
    ''' </summary>
    Public intSelectedItem As Short  'ID of Selected pattern#
    Public intSlectedBarcodeField As Short   'Selected barcode field ID
    Public strDBLocal As String
    Public strDBNet As String
    Public strPathLocal As String
    Public strPathNet As String
    Public strLabelName As String, strPatternName As String, strLabelFullName As String, strBarcodeType As String
    Public curX As Short, curY As Short

#End Region

#Region "Move form without title bar"

    ''' <summary>
    ''' Windows reports a click in the client area as HTCLIENT. Rewriting it to HTCAPTION lets the
    ''' user drag the borderless form by any empty spot.
    ''' </summary>
    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' The base handler runs first so m.Result holds the real hit-test answer before it is checked.
    ''' Every other message passes through unchanged.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case (WM_NCHITTEST)
                MyBase.WndProc(m)
                If (m.Result.ToInt32 = HTCLIENT) Then
                    m.Result = CType(HTCAPTION, System.IntPtr)
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

#End Region

#Region "Form Subs"

    ''' <summary>
    ''' Applies the theme colours kept on Main, then clears the selection before connecting, so no
    ''' stale ID survives the first tree load.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set form theme colors
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        TableLayoutPanel2.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        TableLayoutPanel4.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        TableLayoutPanel5.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        Button3.Text = "Install" & vbCrLf & "Pattern"

        intSelectedItem = 0 'no item selected
        intSlectedBarcodeField = -1 'show NO barcode fields by default
        ConnectPatternDB() 'Connect to pattern database
    End Sub

    ''' <summary>
    ''' Dispatches on each button's Tag string, not on the control, so Button1 and Button3 share one
    ''' handler. A Tag matching no case does nothing.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        'This procedure is shared by all buttons
        Select Case CType(sender, Button).Tag
            Case "Exit"
                Me.Close()

            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "patternbrowsermenu.htm")

            ' The install dialog is filled only after a pattern leaf has been picked. The new name
            ' starts as a copy of the current pattern name for the user to edit.
            Case "Install"
                If Not intSelectedItem = "0" Then
                    frmPatternInstall.txtLabelName.Text = strLabelFullName
                    frmPatternInstall.txtPatternName.Text = strPatternName
                    frmPatternInstall.txtNewPatternName.Text = strPatternName
                    frmPatternInstall.ShowDialog()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The connection is closed first because OleDbConnection will not accept a new
    ''' ConnectionString while it is open.
    ''' </summary>
    Private Sub OpenPatternDB()
        Dim dlgOpenFile As New OpenFileDialog

        'Close current connection dataset
        connPattern.Close()

        'Build file filters
        dlgOpenFile.Filter = "MILT Pattern Database (*.mpd)|*.MPD"
        dlgOpenFile.InitialDirectory = Main.strEXEPath

        'Show dialog and open pattern database
        If dlgOpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                connPattern.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dlgOpenFile.FileName
                connPattern.Open()

                ' The list is reloaded directly only when the combo was already enabled. On the
                ' first success the combo is just enabled and set to its default grouping.
                If cboGroup.Enabled = False Then
                    cboGroup.Enabled = True
                    cboGroup.Text = "Label Type"
                Else
                    LoadList()
                End If

            Catch
                ' On any failure the grouping combo is disabled and the tree emptied, so nothing
                ' can query the unopened connection.
                cboGroup.Enabled = False
                TreeView1.Nodes.Clear()
                MsgBox("Unable to open this pattern file." & vbCrLf & vbCrLf & _
                "Possible solutions:" & vbCrLf & _
                "1. You must have READ, WRITE & CREATE permissions in the folder where the pattern file is stored." & vbCrLf & _
                "2. The pattern file may be damaged.  Please download a new one from www.labelvendor.example/support." & vbCrLf & _
                "3. If these suggestions do not help, please call Label Vendor at 800-555-0100 for assistance.", MsgBoxStyle.Critical, "MILT 3.0")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the fixed database MILT30.mpd in Main.strPathLocal. It uses the same success and
    ''' failure handling as the file-dialog path.
    ''' </summary>
    Private Sub ConnectPatternDB()
        'Connect to pattern database
        Try
            connPattern.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Main.strPathLocal & "MILT30.mpd"
            connPattern.Open()

            If cboGroup.Enabled = False Then
                cboGroup.Enabled = True
                cboGroup.Text = "Label Type"
            Else
                LoadList()
            End If

        Catch
            cboGroup.Enabled = False
            TreeView1.Nodes.Clear()
            MsgBox("Unable to open this pattern file." & vbCrLf & vbCrLf & _
            "Possible solutions:" & vbCrLf & _
            "1. You must have READ, WRITE & CREATE permissions in the folder where the pattern file is stored." & vbCrLf & _
            "2. The pattern file may be damaged.  Please download a new one from www.labelvendor.example/support." & vbCrLf & _
            "3. If these suggestions do not help, please call Label Vendor at 800-555-0100 for assistance.", MsgBoxStyle.Critical, "MILT 3.0")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the tree in one pass over rows sorted by the level-1 key, then the level-2 key, then
    ''' the leaf column. A new group starts whenever a key differs from the previous row's, so equal
    ''' keys must sit next to each other, which the ORDER BY ensures.
    ''' </summary>
    Private Sub LoadList()
        'Loads the tree list
        Dim tblPatterns As OleDb.OleDbDataAdapter
        Dim strKey1 As String, strKey2 As String, strKey3 As String, strCombo1 As String, _
            strCombo2 As String, strCombo3 As String
        Dim ds As New DataSet
        Dim strSQL As String, sSelect1 As String, sSelect2 As String, sSelect3 As String
        Dim i1 As Short, i2 As Short, j1 As Short, j2 As Short

        'Clear TreeView
        TreeView1.Nodes.Clear()

        'Assign TreeView keys
        Select Case cboGroup.Text
            Case "Label Type"
                strKey1 = "LabelType"
                strKey2 = "MediaType"
                sSelect3 = "PatternName"
            Case "Media Type"
                strKey1 = "MediaType"
                strKey2 = "LabelType"
                sSelect3 = "PatternName"
            Case Else
                strKey1 = "PatternName"
                strKey2 = "LabelType"
                sSelect3 = "MediaType"
        End Select

        'Query database
        strSQL = "SELECT * FROM tblPatterns ORDER BY [" & strKey1 & "], [" & _
        strKey2 & "], [" & sSelect3 & "];"
        tblPatterns = New OleDb.OleDbDataAdapter(strSQL, connPattern)
        tblPatterns.Fill(ds, "tblPatterns")

        'Set start values for index and resultset values
        i1 = -1
        j1 = -1
        j2 = 0
        i2 = 0

        'Change these values to junk
        strCombo1 = "ISCHKABIBBLE061464"
        strCombo2 = "ISCHKABIBBLE061464"

        'Loop through resultset and fill tree
        For Each row As DataRow In ds.Tables("tblPatterns").Rows
            'Compare row($1) and previous row($1)
            If strCombo1 = row(strKey1).ToString Then
                'compare row($2) and previous row($2)
                If strCombo2 = row(strKey2).ToString Then
                    'keys are IDENTICAL, add items
                    i2 = i2 + 1
                    j2 = j2 + 1
                    ' Leaves are blue and named with the row ID. That ID is what AfterSelect
                    ' passes on to TreeView_Select.
                    TreeView1.Nodes(i1).Nodes(j1).Nodes.Add(row(sSelect3).ToString)
                    TreeView1.Nodes(i1).Nodes(j1).Nodes(j2).Name = row("ID")
                    TreeView1.Nodes(i1).Nodes(j1).Nodes(j2).ForeColor = Color.Blue
                Else
                    'key2 doesn't match regardless, add parent and child; reset indexes
                    i2 = i2 + 1
                    j1 = j1 + 1
                    TreeView1.Nodes(i1).Nodes.Add(row(strKey2).ToString) 'add child $2
                    ' Group nodes are named "0" so that selecting them is ignored.
                    TreeView1.Nodes(i1).Nodes(j1).Name = 0
                    TreeView1.Nodes(i1).Nodes(j1).ForeColor = Color.Red
                    j2 = 0
                    TreeView1.Nodes(i1).Nodes(j1).Nodes.Add(row(sSelect3).ToString) 'add child $3
                    TreeView1.Nodes(i1).Nodes(j1).Nodes(j2).Name = row("ID")
                    TreeView1.Nodes(i1).Nodes(j1).Nodes(j2).ForeColor = Color.Blue
                    strCombo2 = row(strKey2).ToString
                End If
            Else
                'key1 doesn't match regardless, add BOTH parent and child; reset indexes
                i1 = i1 + 1
                i2 = i2 + 1
                TreeView1.Nodes.Add(row(strKey1).ToString) 'add parent
                TreeView1.Nodes(i1).Name = 0
                j1 = 0
                TreeView1.Nodes(i1).Nodes.Add(row(strKey2).ToString) 'add child $2
                TreeView1.Nodes(i1).Nodes(j1).Name = 0
                TreeView1.Nodes(i1).Nodes(j1).ForeColor = Color.Red
                j2 = 0
                TreeView1.Nodes(i1).Nodes(j1).Nodes.Add(row(sSelect3).ToString) 'add child $3
                TreeView1.Nodes(i1).Nodes(j1).Nodes(j2).Name = row("ID")
                TreeView1.Nodes(i1).Nodes(j1).Nodes(j2).ForeColor = Color.Blue
                strCombo1 = row(strKey1).ToString
                ' strCombo2 is reset along with strCombo1. Otherwise a level-2 value repeated
                ' under a new top node would be wrongly merged into the old group.
                strCombo2 = row(strKey2).ToString
            End If
        Next row

    End Sub

    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        'Reload list
        LoadList()
    End Sub

    ''' <summary>
    ''' Heading nodes return early. If converting the Name or loading details fails, the previous
    ''' selection ID is restored.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        'Show ID of selected "pattern" item

        Dim intPrevItem As Short = intSelectedItem
        On Error GoTo Error1
        If TreeView1.SelectedNode.Name = "0" Then Exit Sub

        intSelectedItem = TreeView1.SelectedNode.Name
        TreeView_Select()
        Exit Sub

Error1:
        intSelectedItem = intPrevItem

    End Sub

    ''' <summary>
    ''' Loads the single row for intSelectedItem. The ID is a Short, so only digits reach the SQL
    ''' text.
    ''' </summary>
    Private Sub TreeView_Select()
        'Load selected item and show pattern details
        Dim strSQL As String, tblPatternDetails As OleDb.OleDbDataAdapter
        Dim ds As DataSet

        'Query database
        strSQL = "SELECT * FROM tblPatterns WHERE ID =" & intSelectedItem & ";"
        tblPatternDetails = New OleDb.OleDbDataAdapter(strSQL, connPattern)
        ds = New DataSet
        tblPatternDetails.Fill(ds, "tblPatterns")

        'Loop through resultset and load values into form fields
        For Each row As DataRow In ds.Tables("tblPatterns").Rows
            ' These reads fail on a null column. That error reaches the On Error handler in
            ' TreeView1_AfterSelect, so the selection is ignored.
            Dim strNewLabelName As String = row("LabelType")
            Dim strNewPatternName As String = row("PatternName")
            Dim strNewLabelFullName As String = row("LabelName")
            Dim strNewBarcodeType As String = row("Barcode")
            PictureBox2.ImageLocation = Main.strEXEPath & "\Resource\PatternBrowser\" & row("Image")
            ' The fields are assigned only after all four column reads have succeeded, so a failed
            ' read leaves the earlier selection's values intact.
            strLabelName = strNewLabelName
            strPatternName = strNewPatternName
            strLabelFullName = strNewLabelFullName
            strBarcodeType = strNewBarcodeType
            PictureBox2.Refresh()
        Next row

    End Sub

    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
    End Sub

    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown, Button3.MouseDown
        ' Records the screen cursor position in the public curX and curY fields each time either
        ' button is pressed.
        curX = Windows.Forms.Cursor.Position.X
        curY = Windows.Forms.Cursor.Position.Y
    End Sub

#End Region

    ''' <summary>
    ''' Refreshes the label combo on Main before the connection and form are disposed, so Main shows
    ''' any pattern installed meanwhile.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        'Unload Form
        Main.Load_cboTBlabel()
        connPattern.Dispose()
        Me.Dispose()
    End Sub
End Class
