''' <summary>
''' Edits one stored row of pump scan settings in a borderless, draggable dialog that takes its
''' position and colours from shared values on Main. On load it fills the label list from active
''' label definitions, then reads tblPumpSettings into the controls. Choosing a label refills the
''' pattern list with the active patterns for that label's ID. Save writes the controls back to the
''' row with ID 1 through Main.conn and copies the verify flag into Main.blnVerify, while Next and
''' Back forward clicks to Main's ShowMe buttons.
''' </summary>
Public Class frmPumpSettings

    Const WM_NCHITTEST As Integer = &H84&
    Const HTCLIENT As Integer = 1
    Const HTCAPTION As Integer = 2


    'This makes it so you can drag a form with no titlebar
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                ' The base call runs first so m.Result holds the normal hit-test answer; only a
                ' plain client-area answer is changed, so borders and other areas keep their usual
                ' behaviour.
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub


    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmPumpSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Centres the form vertically on Main.curY with its left edge at Main.curX; for example,
        ' curY 400 and Height 300 give Top 250.
        Me.Top = Main.curY - (Me.Height / 2)
        Me.Left = Main.curX
        Me.BackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        If Main.blnShowMeActive = True Then
            ' When the ShowMe window is active, its position, selection and a step one lower are
            ' stored on Main before it is closed and reopened, so the reopened window can restore
            ' itself from these values.
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        ' Labels load before settings so that the label list already holds its items when the
        ' saved label name is assigned.
        Load_Labels()
        Load_Settings()
    End Sub

    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If Main.btnShowMeNext.Enabled = True Then
            ' Clicks are forwarded only when the matching Main button is enabled, so this dialog
            ' cannot step where Main's own buttons could not.
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If Main.btnShowMeBack.Enabled = True Then
            ' Back uses the same Main handler as Next but passes Main's Back button as the sender.
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        ' The button stays dark while its action runs and returns to white afterwards; after Save
        ' the form has already closed by then.
        DirectCast(sender, Button).BackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Select Case DirectCast(sender, Button).Tag
            Case "Save"
                Save_Settings()
                Me.Close()
            Case "Channel Map"
            Case "Help"
                ' The help file is found relative to Main.strEXEPath.
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "pumps.htm")
        End Select

        DirectCast(sender, Button).BackColor = Color.White
    End Sub

    Private Sub Load_Settings()
        ' A failing read or assignment, such as a null column, moves on to the next statement, so
        ' the remaining fields still load.
        On Error Resume Next
        'Load settings
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblPumpSettings;", Main.conn)
        Dim ds As New DataSet
        da.Fill(ds, "tblPumpSettings")
        Dim dr As DataRow


        ' Each row overwrites the same controls, so with several rows the last one read is what
        ' shows.
        For Each dr In ds.Tables("tblPumpSettings").Rows
            chkLength.Checked = dr("LengthCheck")
            If chkLength.Checked = True Then
                nudLengthLow.Value = dr("LengthLow")
                nudLengthHigh.Value = dr("LengthHigh")
            Else
                ' When a check is off, its numbers show as zero and the character as a single
                ' space, matching what Save stores.
                nudLengthLow.Value = 0
                nudLengthHigh.Value = 0
            End If
            chkChar.Checked = dr("CharCheck")

            If chkChar.Checked = True Then
                nudCharNumber.Value = dr("CharNumber")
                txtCharCharacter.Text = dr("CharCharacter")
            Else
                nudCharNumber.Value = 0
                txtCharCharacter.Text = " "
            End If

            txtPrefix.Text = dr("Prefix")
            nudScanLow.Value = dr("ScanLow")
            nudScanHigh.Value = dr("ScanHigh")
            txtSuffix.Text = dr("Suffix")
            cboLabel.Text = dr("Label")
            ' Pattern is set after Label because changing the label can run Load_Pattern, which
            ' clears and refills the pattern list.
            cboPattern.Text = dr("Pattern")
            chkVerify.Checked = dr("VerifyCheck")
        Next
    End Sub

    Private Sub Save_Settings()
        ' Unchecked options are reset before building the command so the row never keeps stale
        ' limits for a disabled check.
        If chkLength.Checked = False Then
            nudLengthLow.Value = 0
            nudLengthHigh.Value = 0
        End If
        If chkChar.Checked = False Then
            nudCharNumber.Value = 0
            txtCharCharacter.Text = " "
        End If
        Main.blnVerify = chkVerify.Checked

        Dim cmd

        Dim strCommand As String = "UPDATE tblPumpSettings SET "

        ' Booleans and numbers are concatenated as literal text; only the free-text fields go
        ' through parameters.
        strCommand = strCommand & "[LengthCheck] = " & chkLength.Checked & ", "
        strCommand = strCommand & "[LengthLow] = " & nudLengthLow.Value & ", "
        strCommand = strCommand & "[LengthHigh] = " & nudLengthHigh.Value & ", "
        strCommand = strCommand & "[CharCheck] = " & chkChar.Checked & ", "
        strCommand = strCommand & "[CharNumber] = " & nudCharNumber.Value & ", "
        strCommand = strCommand & "[CharCharacter] = ?, "
        strCommand = strCommand & "[Prefix] = ?, "
        strCommand = strCommand & "[ScanLow] = " & nudScanLow.Value & ", "
        strCommand = strCommand & "[ScanHigh] = " & nudScanHigh.Value & ", "
        strCommand = strCommand & "[Suffix] = ?, "
        strCommand = strCommand & "[Label] = ?, "
        strCommand = strCommand & "[Pattern] = ?, "
        strCommand = strCommand & "[VerifyCheck] = " & chkVerify.Checked & " "

        strCommand = strCommand & "WHERE [ID] = 1"

        strCommand = strCommand & ";"
        cmd = New OleDb.OleDbCommand(strCommand, Main.conn)
        ' OleDb parameters bind by position, so these must be added in the same order as the ?
        ' marks: character, prefix, suffix, label, pattern.
        cmd.Parameters.AddWithValue("?", txtCharCharacter.Text)
        cmd.Parameters.AddWithValue("?", txtPrefix.Text)
        cmd.Parameters.AddWithValue("?", txtSuffix.Text)
        cmd.Parameters.AddWithValue("?", cboLabel.Text)
        cmd.Parameters.AddWithValue("?", cboPattern.Text)
        cmd.ExecuteNonQuery()

    End Sub

    Private Sub Load_Labels()
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE Active = True;", Main.conn)
        Dim ds As New DataSet
        da.Fill(ds, "tblLabelDef")
        Dim dr As DataRow

        ' Clearing first keeps repeated loads from duplicating names.
        cboLabel.Items.Clear()

        For Each dr In ds.Tables("tblLabelDef").Rows
            cboLabel.Items.Add(dr("Name"))
        Next
    End Sub

    Private Sub Load_Pattern()
        On Error Resume Next
        ' If no label matches the chosen name, lblID stays 1; if several match, the last row's ID
        ' is used.
        Dim lblID As Short = 1
        'First we need to figure out the ID number of the label to use
        'this will do that from its given name
        Dim da1 As New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE [Name]=?;", Main.conn)
        da1.SelectCommand.Parameters.AddWithValue("?", cboLabel.Text)
        Dim ds1 As New DataSet
        da1.Fill(ds1, "tblLabelDef")
        Dim dr1 As DataRow

        For Each dr1 In ds1.Tables("tblLabelDef").Rows
            lblID = dr1("ID")
        Next

        ' lblID is a Short, so concatenating it into the SQL gives a plain number.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblPatternDef WHERE Active = True AND LabelID =" & lblID & ";", Main.conn)
        Dim ds As New DataSet
        da.Fill(ds, "tblPatternDef")
        Dim dr As DataRow

        cboPattern.Items.Clear()

        For Each dr In ds.Tables("tblPatternDef").Rows
            cboPattern.Items.Add(dr("Name"))
        Next
    End Sub

    Private Sub cboLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLabel.SelectedIndexChanged
        Load_Pattern()
    End Sub

End Class
