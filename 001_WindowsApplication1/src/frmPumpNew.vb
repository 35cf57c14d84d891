''' <summary>
''' Registers a newly scanned pump as a set of channel rows in tblLabel. On load the form positions
''' and colours itself from values held in Main, then Load_Settings copies the validation and
''' formatting rules from tblPumpSettings into the private fields. Button1 checks the scan text
''' against those fields and, if the user agrees, deletes any rows already stored for that scan. It
''' then inserts one row per channel, naming each channel with Channel_Number and Channel_Letter.
''' Finally it reloads Main's tree view, selects the channel A row and closes both this form and
''' frmPumps.
''' </summary>
Public Class frmPumpNew

    Private blnLengthCheck As Boolean
    Private blnCharCheck As Boolean
    Private intLengthLow As Int16
    Private intLengthHigh As Int16
    Private intCharNumber As Int16
    Private intScanLow As Int16
    Private intScanHigh As Int16
    Private strCharCharacter As String
    Private strPrefix As String
    Private strSuffix As String
    Private strLabel As String
    Private strPattern As String
    ''' <summary>
    ''' These are the Windows hit-test message and two of its result codes, used by WndProc below.
    ''' </summary>
    Const WM_NCHITTEST As Integer = 132
    Const HTCLIENT As Integer = 1
    Const HTCAPTION As Integer = 2

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' The base class does the hit test first, and a result of client area is then
                ' reported as caption. This lets the user drag the borderless form by any empty
                ' part of its surface.
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub


    ''' <summary>
    ''' Every row overwrites the same fields, so the last row read wins. If the table is empty, the
    ''' fields keep their earlier values, which on first load are False, 0 and Nothing.
    ''' </summary>
    Private Sub Load_Settings()
        Dim daSettings As New OleDb.OleDbDataAdapter("SELECT * FROM tblPumpSettings;", Main.conn)
        Dim dsSettings As New DataSet
        daSettings.Fill(dsSettings, "tblPumpSettings")

        Dim row As DataRow
        For Each row In dsSettings.Tables("tblPumpSettings").Rows
            blnLengthCheck = CBool(row.Item("LengthCheck"))
            ' When length checking is off, both bounds are zeroed; Button1 never reads them in
            ' that case.
            If blnLengthCheck = True Then
                intLengthLow = CShort(row.Item("LengthLow"))
                intLengthHigh = CShort(row.Item("LengthHigh"))
            Else
                intLengthLow = 0
                intLengthHigh = 0
            End If
            blnCharCheck = CBool(row.Item("CharCheck"))
            If blnCharCheck = True Then
                intCharNumber = CShort(row.Item("CharNumber"))
                strCharCharacter = CStr(row.Item("CharCharacter"))
            Else
                intCharNumber = 0
                ' A space is used as a placeholder when the character check is off.
                strCharCharacter = " "
            End If
            strPrefix = CStr(row.Item("Prefix"))
            intScanLow = CShort(row.Item("ScanLow"))
            intScanHigh = CShort(row.Item("ScanHigh"))
            strSuffix = CStr(row.Item("Suffix"))
            strLabel = CStr(row.Item("Label"))
            strPattern = CStr(row.Item("Pattern"))
        Next
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmPumpNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This centres the form vertically on Main.curY. For example, with curY 400 and Height
        ' 300, Top becomes 250.
        Me.Top = Main.curY - (Me.Height / 2)
        Me.Left = Main.curX
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' While the show-me guide is open, its position, selected list entry and step (less one)
        ' are saved in Main before it is closed and shown again.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        ' Enter runs Button1 and Escape runs btnTitle, which closes the form.
        Me.AcceptButton = Button1
        Me.CancelButton = btnTitle
        nudQty.Value = 2
        txtPump.Text = ""
        txtPump.Select()
        txtPump.Focus()
        ' The settings are read after the controls are prepared; Button1 depends on them.
        Load_Settings()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim intLabel As Integer = 0
        ' Example: with LengthLow 8 and LengthHigh 10, a scan of 7 or 11 characters is rejected.
        If blnLengthCheck = True AndAlso (Len(txtPump.Text) < intLengthLow Or _
                Len(txtPump.Text) > intLengthHigh) Then
            MsgBox("Invalid number of characters in the Pump Scan field.", MsgBoxStyle.Critical, "Invalid Pump Scan")
            Exit Sub
        End If
        ' Example: with CharNumber 3 and CharCharacter "-", the scan "AB-123" passes and "AB4123"
        ' fails.
        If blnCharCheck = True AndAlso Mid(txtPump.Text, intCharNumber, 1) <> strCharCharacter Then
            MsgBox("Validation character not found in the Pump Scan field.", MsgBoxStyle.Critical, "Invalid Pump Scan")
            Exit Sub
        End If
        ' Each existing row with this scan in Line5 is one channel, so the row count is reported
        ' as the number of channels.
        Dim daLabel As New OleDb.OleDbDataAdapter("SELECT * FROM tblLabel WHERE [Line5]=?;", Main.conn)
        daLabel.SelectCommand.Parameters.AddWithValue("@Line5", txtPump.Text)
        Dim dsLabel As New DataSet
        daLabel.Fill(dsLabel, "tblLabel")
        If dsLabel.Tables("tblLabel").Rows.Count > 0 Then
            'Ask permission to delete
            Dim intAnswer As Microsoft.VisualBasic.VariantType
            intAnswer = MsgBox("A record of this pump already exists with " & dsLabel.Tables("tblLabel").Rows.Count.ToString & " channels." & vbCrLf & vbCrLf & "Do you want to replace the existing pump?", MsgBoxStyle.YesNo, "Existing Pump")
            If intAnswer = vbYes Then
                ' All rows for this scan are removed first so that the re-insert below does not
                ' leave duplicate channels.
                Dim cmdDelete As New OleDb.OleDbCommand("DELETE * FROM tblLabel WHERE [Line5]=?;", Main.conn)
                cmdDelete.Parameters.AddWithValue("@Line5", txtPump.Text)
                cmdDelete.ExecuteNonQuery()
            Else
                MsgBox("New Pump canceled at your request.", MsgBoxStyle.Information, "New Pump Canceled")
                Exit Sub
            End If
        End If
        Dim strChannelScan As String = ""
        Dim strLabelInsert As String = ""
        Dim intLoopCounter As Int16
        Dim cmdInsert As OleDb.OleDbCommand
        ' Example: with ScanLow 4, ScanHigh 7 and the scan "PUMP123456", the text taken is the 4
        ' characters from position 4, "P123".
        strChannelScan = Mid(txtPump.Text, intScanLow, intScanHigh - intScanLow + 1)
        ' One row is inserted per channel in the quantity box. Channels above 12 get the default
        ' codes "00" and "A" from the helper functions.
        For intLoopCounter = 1 To CShort(nudQty.Value)
            ' OleDb parameters are matched by position. The Add calls below must therefore follow
            ' the order of the ? marks, and Line6 takes a literal instead of a parameter.
            strLabelInsert = "INSERT INTO tblLabel ([Medication],[Line2],[Line3],[Line4],[Line5],[Line6],[DefaultLabel],[DefaultPattern])"
            strLabelInsert = strLabelInsert & " VALUES (?, "
            strLabelInsert = strLabelInsert & "?, "
            strLabelInsert = strLabelInsert & "?, "
            strLabelInsert = strLabelInsert & "?, "
            strLabelInsert = strLabelInsert & "?, "
            strLabelInsert = strLabelInsert & "'DO NOT USE THIS FIELD', "
            strLabelInsert = strLabelInsert & "?, "
            strLabelInsert = strLabelInsert & "?);"
            cmdInsert = New OleDb.OleDbCommand(strLabelInsert, Main.conn)
            cmdInsert.Parameters.AddWithValue("@Medication", strPrefix)
            ' Example: channel 2 with the channel scan "P123" gives "P12301".
            cmdInsert.Parameters.AddWithValue("@Line2", strChannelScan & Channel_Number(intLoopCounter))
            cmdInsert.Parameters.AddWithValue("@Line3", strSuffix)
            cmdInsert.Parameters.AddWithValue("@Line4", Channel_Letter(intLoopCounter))
            cmdInsert.Parameters.AddWithValue("@Line5", txtPump.Text)
            cmdInsert.Parameters.AddWithValue("@DefaultLabel", strLabel)
            cmdInsert.Parameters.AddWithValue("@DefaultPattern", strPattern)
            cmdInsert.ExecuteNonQuery()
        Next
        MsgBox("New Pump created successfully.", MsgBoxStyle.Information, "New Pump Created")
        ' Channel A is the first channel. Its LabelID is fetched so the new pump can be selected
        ' after the tree is rebuilt.
        cmdInsert = New OleDb.OleDbCommand("SELECT LabelID FROM tblLabel WHERE Line5=? AND Line4='A';", Main.conn)
        cmdInsert.Parameters.AddWithValue("@Line5", txtPump.Text)
        intLabel = CInt(cmdInsert.ExecuteScalar)
        ' The tree is reloaded before selecting, so that the new LabelID exists among its nodes.
        Main.Load_TreeView("tblLabel")
        Main.Select_Node(intLabel)
        Me.Close()
        frmPumps.Close()
    End Sub

    ''' <summary>
    ''' Maps channels 1 to 12 to pairs of codes. The first digit is (channel − 1) \ 2 and the second
    ''' is (channel − 1) Mod 2, so channel 7 gives "30". Any other value returns "00".
    ''' </summary>
    Private Function Channel_Number(ByVal intChannel As Int16) As String
        Dim strNumber As String = "00"
        Select Case intChannel
            Case 1
                strNumber = "00"
            Case 2
                strNumber = "01"
            Case 3
                strNumber = "10"
            Case 4
                strNumber = "11"
            Case 5
                strNumber = "20"
            Case 6
                strNumber = "21"
            Case 7
                strNumber = "30"
            Case 8
                strNumber = "31"
            Case 9
                strNumber = "40"
            Case 10
                strNumber = "41"
            Case 11
                strNumber = "50"
            Case 12
                strNumber = "51"
        End Select
        Return strNumber
    End Function

    ''' <summary>
    ''' Maps channels 1 to 12 to the letters A to L in order. Any other value returns "A".
    ''' </summary>
    Private Function Channel_Letter(ByVal intChannel As Int16) As String
        Dim strLetter As String = "A"
        Select Case intChannel
            Case 1
                strLetter = "A"
            Case 2
                strLetter = "B"
            Case 3
                strLetter = "C"
            Case 4
                strLetter = "D"
            Case 5
                strLetter = "E"
            Case 6
                strLetter = "F"
            Case 7
                strLetter = "G"
            Case 8
                strLetter = "H"
            Case 9
                strLetter = "I"
            Case 10
                strLetter = "J"
            Case 11
                strLetter = "K"
            Case 12
                strLetter = "L"
        End Select
        Return strLetter
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the help file in the help folder under Main.strEXEPath, at the pumps topic.
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "pumps.htm")
    End Sub
End Class
