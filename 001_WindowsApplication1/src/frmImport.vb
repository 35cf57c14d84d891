''' <summary>
''' Walks the user through importing labels, log entries and users from an older Access database
''' into the database held open on Main.conn. Choosing a source program reveals the file step and
''' fills a default path. The check step opens that file through the Jet OLE DB provider and counts
''' the rows in tblLabel, tblLog and tblUsers, leaving out user SUP; a run reveals the import step
''' only when all three queries succeed. The import reads each table again and copies its rows
''' through positional parameterised INSERTs, using the check step's counts as progress totals, so
''' the check must run first. Text values pass through NixApos, which swaps apostrophes for
''' backticks, and the form can be dragged by any point in its client area.
''' </summary>
Public Class frmImport


    ''' <summary>
    ''' Row counts found by CheckMILT. ImportMILT uses them as the progress-bar maxima and as the
    ''' total in its "n of total" labels. They are reset to 0 on load and at the start of each
    ''' check.
    ''' </summary>
    Private intLogCount As Integer = 0
    Private intLabelCount As Integer = 0
    Private intUserCount As Integer = 0

    ''' <summary>
    ''' Window-message values for hit testing: WM_NCHITTEST asks which part of the window the cursor
    ''' is over, and the two HT codes are the client-area answer and the title-bar answer.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = 132
    Private Const HTCLIENT As Integer = 1
    Private Const HTCAPTION As Integer = 2

    ''' <summary>
    ''' Lets the user drag the form by any client-area point. The base handler answers the hit test,
    ''' and a client-area answer is then replaced with the caption answer, so Windows moves the
    ''' window as if its title bar were grabbed. Child controls get their own hit tests, so buttons
    ''' and text boxes still work normally.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Dim Msg As Integer = m.Msg
        If (Msg = WM_NCHITTEST) Then
            ' The base handler must run first so that m.Result holds the real hit-test answer
            ' before it is checked.
            MyBase.WndProc(m)
            If (m.Result = CType(HTCLIENT, IntPtr)) Then m.Result = CType(HTCAPTION, IntPtr)
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' Sets the wizard's starting state. Only step 1, the program choice, is visible; later steps
    ''' appear as cboProgram changes and CheckMILT succeeds.
    ''' </summary>
    Private Sub frmImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Anchors the form to Main's stored cursor point, with its bottom edge 6 pixels below curY
        ' and its left edge 6 pixels left of curX. For example, with curY 600 and a 400-pixel-high
        ' form, Top becomes 206.
        Me.Top = Main.curY - Me.Height + 6
        Me.Left = Main.curX - 6

        ' Each caption is passed through Main.TranslateText in place, so the translation applies
        ' to whatever text the designer set.
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        lbl1.Text = Main.TranslateText(lbl1.Text)
        lbl2.Text = Main.TranslateText(lbl2.Text)
        lbl3.Text = Main.TranslateText(lbl3.Text)
        lbl4.Text = Main.TranslateText(lbl4.Text)

        lblLabels.Text = Main.TranslateText(lblLabels.Text)
        lblLogs.Text = Main.TranslateText(lblLogs.Text)
        lblUsers.Text = Main.TranslateText(lblUsers.Text)

        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Button4.Text = Main.TranslateText(Button4.Text)

        ' Steps 2 to 4 and all progress rows start hidden. cboProgram_SelectedIndexChanged reveals
        ' steps 2 and 3, and only a successful CheckMILT reveals step 4.
        cboProgram.SelectedIndex = -1
        lblNum2.Visible = False
        lbl2.Visible = False
        txtFile.Visible = False
        Button1.Visible = False

        lblNum3.Visible = False
        lbl3.Visible = False
        Button2.Visible = False
        lbl3Results.Text = ""
        lbl3Results.Visible = False

        lbl4.Visible = False
        lblNum4.Visible = False
        Button3.Visible = False

        lblLabels.Visible = False
        lblLabelCount.Visible = False
        pgbLabels.Visible = False

        lblLogs.Visible = False
        lblLogCount.Visible = False
        pgbLogs.Visible = False

        lblUsers.Visible = False
        lblUserCount.Visible = False
        pgbUsers.Visible = False

        intLogCount = 0
        intLabelCount = 0
        intUserCount = 0

        ' Uses the dark and light RGB triples held in Main, so this form matches the colours the
        ' rest of the application uses.
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        TableLayoutPanel2.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button4.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        ' When Main.blnShowMeActive is set, frmShowMeTop's position and list selection are saved
        ' into Main before Close discards that instance. Its step counter is lowered by one, and
        ' the form is then shown again, which places it in front of this newly loaded form.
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
    ''' Forwards to Main's Next handler only while Main's Next button is enabled, matching that
    ''' button's state.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    ''' <summary>
    ''' Also calls Main.btnShowMeNext_Click, but passes Main.btnShowMeBack as the sender. Any choice
    ''' of direction therefore rests on how that handler uses its sender.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

    ''' <summary>
    ''' The title bar is a button, and clicking it closes the wizard.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any selection shows steps 2 and 3 and fills txtFile with the default database path for that
    ''' program. An index outside 0 to 7 leaves the path as it was. ImportMILT later reads the same
    ''' index: 0 selects the longer set of log columns.
    ''' </summary>
    Private Sub cboProgram_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProgram.SelectedIndexChanged

        lblNum2.Visible = True
        lbl2.Visible = True
        txtFile.Visible = True
        Button1.Visible = True

        lblNum3.Visible = True
        lbl3.Visible = True
        Button2.Visible = True
        Select Case cboProgram.SelectedIndex
            Case Is = 0
                txtFile.Text = "C:\Program Files\MILT30\MILT30.mdb"
            Case Is = 1
                txtFile.Text = "C:\Program Files\MILT26\MILT26.mdb"
            Case Is = 2
                txtFile.Text = "C:\Program Files\MILT2\MILT2.mdb"
            Case Is = 3
                txtFile.Text = "C:\Program Files\MILT\MILT.mdb"
            Case Is = 4
                txtFile.Text = "C:\Program Files\MD2001\MD2002.mdb"
            Case Is = 5
                txtFile.Text = "C:\Program Files\MD2001\MD2001.mdb"
            Case Is = 6
                txtFile.Text = "C:\MD2000\ZalnoTra.mdb"
            Case Is = 7
                txtFile.Text = "C:\MDWIN\mddb.dbc"
        End Select

    End Sub

    ''' <summary>
    ''' Lets the user browse for the source file. The dialog opens on the current path, and its
    ''' filter accepts .mdb and .dbc files in either case; cancelling leaves txtFile unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim ofd As New OpenFileDialog()
        Dim mystuff As DialogResult

        ofd.FileName = txtFile.Text
        ofd.Filter = "ZalnoTra Database Files(*.MDB;*.DBC)|*.MDB;*.DBC;*.mdb;*.dbc;"

        mystuff = ofd.ShowDialog()

        If mystuff = DialogResult.OK Then
            ' Update the text box control.

            txtFile.Text = ofd.FileName
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Step 3 checks the chosen file by counting its rows.
        CheckMILT()

    End Sub


    ''' <summary>
    ''' Opens the chosen file with the Jet 4.0 OLE DB provider and counts the rows of tblLabel,
    ''' tblLog and tblUsers. On success it shows the totals, reveals step 4 and sets each progress
    ''' bar's Maximum. ImportMILT depends on these counts.
    ''' </summary>
    Private Sub CheckMILT()

        Dim tblLabels As DataSet
        Dim tblLogs As DataSet
        Dim tblUsers As DataSet

        Dim DA2 As OleDb.OleDbDataAdapter
        Dim DA3 As OleDb.OleDbDataAdapter
        Dim DA4 As OleDb.OleDbDataAdapter

        Dim DATAconnection As New OleDb.OleDbConnection
        Dim MyStr As String

        ' The counts are reset first, so a second check does not add to the first.
        intLogCount = 0
        intLabelCount = 0
        intUserCount = 0

        ' The file path from txtFile is appended directly to the connection string.
        MyStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtFile.Text

        DATAconnection.ConnectionString = MyStr

        ' From here a failing open or query, such as a missing tblLog, jumps to L0. This run then does not
        ' reveal step 4 or the Import button.
        On Error GoTo L0
        DATAconnection.Open()

        DA2 = New OleDb.OleDbDataAdapter("SELECT LabelID FROM tblLabel;", DATAconnection)
        tblLabels = New DataSet
        DA2.Fill(tblLabels, "tblLabel")

        Dim row As DataRow

        ' Rows are counted by walking the filled table one row at a time, which gives the same
        ' number as Rows.Count.
        For Each row In tblLabels.Tables("tblLabel").Rows
            intLabelCount = intLabelCount + 1
        Next row


        DA3 = New OleDb.OleDbDataAdapter("SELECT LabelID FROM tblLog;", DATAconnection)
        tblLogs = New DataSet
        DA3.Fill(tblLogs, "tblLog")

        For Each row In tblLogs.Tables("tblLog").Rows
            intLogCount = intLogCount + 1
        Next row


        ' User SUP is excluded both here and in ImportMILT's user query, so the counted total
        ' matches the rows that are imported.
        DA4 = New OleDb.OleDbDataAdapter("SELECT UserID FROM tblUsers WHERE UserID<>'SUP';", DATAconnection)
        tblUsers = New DataSet
        DA4.Fill(tblUsers, "tblUsers")

        For Each row In tblUsers.Tables("tblUsers").Rows
            intUserCount = intUserCount + 1
        Next row


        ' Each fixed phrase is translated separately and the numbers are spliced in between. For
        ' example, counts of 12, 340 and 5 produce "Wizard found 12 Label(s), 340 Log Entries(s)
        ' and 5 Users." before translation.
        lbl3Results.Text = Main.TranslateText("Wizard found ") & intLabelCount & Main.TranslateText(" Label(s), ") & intLogCount & _
        Main.TranslateText(" Log Entries(s) and ") & intUserCount & Main.TranslateText(" Users.")
        lbl3Results.Visible = True

        lbl4.Visible = True
        lblNum4.Visible = True
        Button3.Visible = True

        ' Each maximum equals the counted rows, so a bar is full when ImportMILT reaches the last
        ' row of that table.
        pgbLabels.Maximum = intLabelCount
        pgbLogs.Maximum = intLogCount
        pgbUsers.Maximum = intUserCount

        DATAconnection.Close()
        DATAconnection.Dispose()

        Exit Sub

' Any counts reached before the failure stay in the fields. Closing a connection that never opened
' has no effect.
L0:
        lbl3Results.Text = Main.TranslateText("Unable to Connect to this Database.")
        lbl3Results.Visible = True
        DATAconnection.Close()
        DATAconnection.Dispose()
    End Sub

    ''' <summary>
    ''' Step 4 copies labels, log entries and users from the source file into the database on
    ''' Main.conn, with one INSERT per source row, then fills empty log image paths. Reads use a
    ''' private Jet connection to txtFile. Writes use Main.conn, which this method never opens or
    ''' closes, so it must already be open.
    ''' </summary>
    Private Sub ImportMILT()

        Dim tblLabel As DataSet
        Dim DataAdapter As OleDb.OleDbDataAdapter

        Dim tblLog As DataSet
        Dim DataAdapter2 As OleDb.OleDbDataAdapter

        Dim tblUser As DataSet
        Dim DataAdapter3 As OleDb.OleDbDataAdapter

        Dim DATAconnection As New OleDb.OleDbConnection
        Dim MyStr As String

        Dim someRow As DataRow
        Dim NewRecord As String
        Dim Importx As String

        Dim PharmBoolean As Boolean
        Dim PharmDate As Date

        Dim CMD As OleDb.OleDbCommand

        MyStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtFile.Text

        DATAconnection.ConnectionString = MyStr
        ' The open comes before On Error, so a failure to open is not caught by this method's
        ' handler and passes to the caller.
        DATAconnection.Open()

        ' From here on, every failing statement is skipped and execution continues with the next
        ' one. A failed INSERT loses only that row. A failed conversion leaves its target variable
        ' at the value set just before it, and the code relies on this to supply defaults for null
        ' fields.
        On Error GoTo L0

        lblLabels.Visible = True
        lblLabelCount.Visible = True
        pgbLabels.Visible = True
        ' Refresh repaints at once, because the loops run on the UI thread and the form would
        ' otherwise not redraw until the import ends.
        Me.Refresh()

        Dim intCount As Integer = 0

        ' Rows are read in LabelID order, so they are inserted in the same order as in the source.
        DataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM tblLabel ORDER BY LabelID;", DATAconnection)
        tblLabel = New DataSet
        DataAdapter.Fill(tblLabel, "tblLabel")

        For Each someRow In tblLabel.Tables("tblLabel").Rows
            intCount = intCount + 1

            ' The column list is rebuilt for each row. Each "?" appended below pairs with one
            ' AddWithValue call, and OLE DB binds "?" markers by position, not by name, so the
            ' parameter calls must stay in column order.
            NewRecord = "INSERT INTO tblLabel ([Medication], [Line2], [Line3], [Line4]"
            NewRecord = NewRecord & ", [Line5], [Line6], [ExpDate], [Note1], [Note2]"
            NewRecord = NewRecord & ", [Note3], [Note4], [Note5]"
            NewRecord = NewRecord & ", [DecInv], [Narcotic], [NarcType], [LockLine1]"
            NewRecord = NewRecord & ", [LockLine2], [LockLine3], [LockLine4], [LockLine5]"
            NewRecord = NewRecord & ", [LockPrescription], [LockExp], [LockNarc], [LockDec]"
            NewRecord = NewRecord & ", [LockName], [LockLog1], [LockLog2], [LockLog3]"
            NewRecord = NewRecord & ", [LockLog4], [LockLog5], [Prescription], [MarkedforDeletion]"
            NewRecord = NewRecord & ", [DefaultLabel]) VALUES ("

            CMD = New OleDb.OleDbCommand()
            ' Inserts run on Main.conn, not on the source connection.
            CMD.Connection = Main.conn

            ' If Medication is null, converting it to String for NixApos fails, this assignment is
            ' skipped, and Importx keeps the "" set just above. The same pattern repeats for each
            ' text field.
            Importx = ""
            Importx = NixApos(someRow.Item("Medication"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & "?"
            CMD.Parameters.AddWithValue("?", Importx)

            Importx = ""
            Importx = NixApos(someRow.Item("Line2"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line3"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line4"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line5"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line6"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            NewRecord = NewRecord & ", ?"
            ' ExpDate and the Lock fields are passed as stored, with no string conversion, so
            ' their source type reaches the parameter unchanged.
            CMD.Parameters.AddWithValue("?", someRow.Item("ExpDate"))
            Importx = NixApos(someRow.Item("Note1"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Note2"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Note3"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Note4"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Note5"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("DecInv"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Narcotic"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("NarcType"))
            ' Numeric codes become Roman numerals: "3" becomes "III", and "0" or an empty value
            ' becomes "(None)". The tests run in order, no result matches a later test, and any
            ' other value passes through unchanged.
            If Importx = "0" Then Importx = "(None)"
            If Importx = "" Then Importx = "(None)"
            If Importx = "1" Then Importx = "I"
            If Importx = "2" Then Importx = "II"
            If Importx = "3" Then Importx = "III"
            If Importx = "4" Then Importx = "IV"
            If Importx = "5" Then Importx = "V"
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLine1"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLine2"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLine3"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLine4"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLine5"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockPrescription"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockExp"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockNarc"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockDec"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockName"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLog1"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLog2"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLog3"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLog4"))

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("LockLog5"))

            Importx = ""
            Importx = NixApos(someRow.Item("Prescription"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("MarkedforDeletion"))

            ' The source Type letter sets the DefaultLabel value. M, L and A each map to a fixed
            ' printer description, and any other letter gives an empty string.
            Select Case someRow.Item("Type")
                Case Is = "M"
                    Importx = "ZalnoTra Lid Label Laser - MD240/230 Series"
                Case Is = "L"
                    Importx = "LiquiDose Laser - LD130 Series"
                Case Is = "A"
                    Importx = "Mini-LiquiDose Laser - LD1100"
                Case Else
                    Importx = ""
            End Select

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            ' Closes the VALUES list, giving 33 markers for the 33 listed columns.
            NewRecord = NewRecord & "); "

            CMD.CommandText = NewRecord
            CMD.ExecuteNonQuery()

            ' Progress is shown as "n of total" against CheckMILT's count, for example "17 of
            ' 120".
            pgbLabels.Value = intCount
            pgbLabels.Refresh()
            lblLabelCount.Text = intCount.ToString & " of " & intLabelCount
            lblLabelCount.Refresh()

        Next someRow

        DataAdapter.Dispose()

        lblLogs.Visible = True
        lblLogCount.Visible = True
        pgbLogs.Visible = True
        Me.Refresh()

        ' The shared row counter restarts for each table.
        intCount = 0

        DataAdapter2 = New OleDb.OleDbDataAdapter("SELECT * FROM tblLog ORDER BY LabelID;", DATAconnection)
        tblLog = New DataSet
        DataAdapter2.Fill(tblLog, "tblLog")

        For Each someRow In tblLog.Tables("tblLog").Rows

            intCount = intCount + 1

            NewRecord = "INSERT INTO tblLog ([Medication], [Line2], [Line3], [Line4]"
            NewRecord = NewRecord & ", [Line5], [Line6], [ExpDate], [Note1], [Note2]"
            NewRecord = NewRecord & ", [Note3], [Note4], [Note5]"
            NewRecord = NewRecord & ", [DecInv], [Narcotic], [NarcType], [Prescription]"

            ' Index 0 adds QtyLog1 and QtyLog2 to the column list, and every other index uses the
            ' shorter list. The matching test when the values are built must agree with this one.
            Select Case cboProgram.SelectedIndex
                Case Is = 0
                    NewRecord = NewRecord & ", [QtyLog1]"
                    NewRecord = NewRecord & ", [QtyLog2]"

                Case Is = 1
            End Select

            NewRecord = NewRecord & ", [PkgdBy], [PkgdOn]"

            NewRecord = NewRecord & ", [QtyLabel], [ReqQtyLabel], [ErrorLog], [Approved], [Rejected], [ApprovedBy], [ApprovedOn]"
            NewRecord = NewRecord & ", [Label], [Imported], [RejectedReason], [RejectedComment]) VALUES ("

            CMD = New OleDb.OleDbCommand()
            CMD.Connection = Main.conn

            Importx = ""
            Importx = NixApos(someRow.Item("Medication"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & "?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line2"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line3"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line4"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line5"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Line6"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", someRow.Item("ExpDate"))
            Importx = NixApos(someRow.Item("Note1"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Note2"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Note3"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Note4"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Note5"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("DecInv"))
            Importx = Trim(Importx)
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("Narcotic"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            Importx = NixApos(someRow.Item("NarcType"))
            If Importx = "0" Then Importx = "(None)"
            If Importx = "" Then Importx = "(None)"
            If Importx = "1" Then Importx = "I"
            If Importx = "2" Then Importx = "II"
            If Importx = "3" Then Importx = "III"
            If Importx = "4" Then Importx = "IV"
            If Importx = "5" Then Importx = "V"
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)
            Importx = ""

            NewRecord = NewRecord & ", ?"
            ' Appending "" turns a null Prescription into an empty string before NixApos, so this
            ' field raises no conversion error.
            CMD.Parameters.AddWithValue("?", NixApos(someRow.Item("Prescription") & ""))

            ' For index 0, source columns with the same names fill QtyLog1 through ReqQtyLabel.
            ' For any other source, Initials, DatePrinted, Sheets and ReqSheets fill PkgdBy,
            ' PkgdOn, QtyLabel and ReqQtyLabel in that order.
            Select Case cboProgram.SelectedIndex
                Case Is = 0
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", someRow.Item("QtyLog1"))
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", someRow.Item("QtyLog2"))
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", NixApos(someRow.Item("PkgdBy") & ""))
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", someRow.Item("PkgdOn"))
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", someRow.Item("QtyLabel"))
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", someRow.Item("ReqQtyLabel"))
                Case Else
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", NixApos(someRow.Item("Initials") & ""))
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", someRow.Item("DatePrinted"))
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", someRow.Item("Sheets"))
                    NewRecord = NewRecord & ", ?"
                    CMD.Parameters.AddWithValue("?", someRow.Item("ReqSheets"))
            End Select

            NewRecord = NewRecord & ", ?"
            ' Target ErrorLog receives the source ErrorLog as text. Below it, Approved comes from
            ' PharmSign and Rejected comes from ErrorLog again, this time as a Boolean.
            CMD.Parameters.AddWithValue("?", someRow.Item("ErrorLog") & "")

            ' Translate Old ErrorLog field to Approved use in next iteration of MILT3.x
            PharmBoolean = True
            ' A null PharmSign fails to convert, so PharmBoolean keeps True and the row is
            ' imported as approved.
            PharmBoolean = someRow.Item("PharmSign")
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", PharmBoolean)
            PharmBoolean = False
            ' A null ErrorLog likewise leaves Rejected as False.
            PharmBoolean = someRow.Item("ErrorLog")
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", PharmBoolean)

            ' ApprovedBy falls back to "SUP" when PharmInitials is null.
            Importx = "SUP"
            Importx = NixApos(someRow.Item("PharmInitials"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            ' ApprovedOn falls back to the current date and time when PharmSignDate is null or
            ' cannot be read as a date.
            PharmDate = Now()
            PharmDate = CDate(someRow.Item("PharmSignDate"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", PharmDate)

            ' Post-Translate to Kludge in Missing ProgUsed
            Select Case someRow.Item("Type")
                Case Is = "M"
                    Importx = "ZalnoTra Lid Label Laser - MD240/230 Series"
                Case Is = "L"
                    Importx = "LiquiDose Laser - LD130 Series"
                Case Is = "A"
                    Importx = "Mini-LiquiDose Laser - LD1100"
                Case Else
                    Importx = ""
            End Select
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            ' Imported is set to the literal 'YES' inside the SQL text, so no parameter is added
            ' for it, and the marker count still equals the parameter count.
            NewRecord = NewRecord & ", 'YES'"

            ' When RejectedReason is null, the conversion fails and Importx keeps its fallback:
            ' "IMPORTED" if ErrorLog is true, or empty if it is false. RejectedComment below
            ' follows the same rule.
            Importx = "IMPORTED"
            If someRow.Item("ErrorLog") = False Then Importx = ""
            Importx = NixApos(someRow.Item("RejectedReason"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            Importx = "IMPORTED"
            If someRow.Item("ErrorLog") = False Then Importx = ""
            Importx = NixApos(someRow.Item("RejectedComment"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            NewRecord = NewRecord & "); "

            CMD.CommandText = NewRecord
            CMD.ExecuteNonQuery()

            pgbLogs.Value = intCount
            pgbLogs.Refresh()
            lblLogCount.Text = intCount.ToString & " of " & intLogCount
            lblLogCount.Refresh()

        Next someRow

        lblUsers.Visible = True
        lblUserCount.Visible = True
        pgbUsers.Visible = True
        Me.Refresh()

        intCount = 0

        ' Uses the same SUP filter as CheckMILT, so the count there matches the rows here.
        DataAdapter3 = New OleDb.OleDbDataAdapter("SELECT * FROM tblUsers WHERE UserID<>'SUP';", DATAconnection)
        tblUser = New DataSet
        DataAdapter3.Fill(tblUser, "tblUsers")

        For Each someRow In tblUser.Tables("tblUsers").Rows

            intCount = intCount + 1

            NewRecord = "INSERT INTO tblUsers ([UserId], [FirstName], [LastName], [MiddleInit]"
            NewRecord = NewRecord & ", [Password], [Authority]) VALUES ("

            CMD = New OleDb.OleDbCommand()
            CMD.Connection = Main.conn

            Importx = ""
            Importx = NixApos(someRow.Item("UserId"))
            NewRecord = NewRecord & "?"
            CMD.Parameters.AddWithValue("?", Importx)

            Importx = ""
            Importx = NixApos(someRow.Item("FirstName"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            Importx = ""
            Importx = NixApos(someRow.Item("LastName"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            Importx = ""
            Importx = NixApos(someRow.Item("MiddleInit"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            Importx = ""
            Importx = NixApos(someRow.Item("Password"))
            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            ' Authority comes from two YES/NO text flags, with Supervisor taking priority.
            ' Supervisor "YES" gives HIGH; otherwise Manager "YES" gives MEDIUM; otherwise the
            ' result is LOW.
            If someRow.Item("Supervisor") = "YES" Then
                Importx = "HIGH"
            Else
                If someRow.Item("Manager") = "YES" Then
                    Importx = "MEDIUM"
                Else
                    Importx = "LOW"
                End If
            End If

            NewRecord = NewRecord & ", ?"
            CMD.Parameters.AddWithValue("?", Importx)

            NewRecord = NewRecord & "); "

            CMD.CommandText = NewRecord
            CMD.ExecuteNonQuery()

            pgbUsers.Value = intCount
            pgbUsers.Refresh()
            lblUserCount.Text = intCount.ToString & " of " & intUserCount
            lblUserCount.Refresh()

        Next someRow

        ' After all inserts, every target tblLog row with a null Image1 to Image4 gets the path of
        ' Log\BLANK.jpg under Main.strPathLocal, including rows this import did not add. The path
        ' is embedded in the SQL as a quoted literal.
        NewRecord = "UPDATE tblLog SET tblLog.Image1 = '" & Main.strPathLocal & "Log\BLANK.jpg' WHERE (((tblLog.Image1) Is Null));"
        CMD = New OleDb.OleDbCommand(NewRecord, Main.conn)
        CMD.ExecuteNonQuery()
        NewRecord = "UPDATE tblLog SET tblLog.Image2 = '" & Main.strPathLocal & "Log\BLANK.jpg' WHERE (((tblLog.Image2) Is Null));"
        CMD = New OleDb.OleDbCommand(NewRecord, Main.conn)
        CMD.ExecuteNonQuery()
        NewRecord = "UPDATE tblLog SET tblLog.Image3 = '" & Main.strPathLocal & "Log\BLANK.jpg' WHERE (((tblLog.Image3) Is Null));"
        CMD = New OleDb.OleDbCommand(NewRecord, Main.conn)
        CMD.ExecuteNonQuery()
        NewRecord = "UPDATE tblLog SET tblLog.Image4 = '" & Main.strPathLocal & "Log\BLANK.jpg' WHERE (((tblLog.Image4) Is Null));"
        CMD = New OleDb.OleDbCommand(NewRecord, Main.conn)
        CMD.ExecuteNonQuery()

        ' The source connection is closed only here. The message box appears even if the error
        ' handler skipped some rows.
        DATAconnection.Close()
        DATAconnection.Dispose()

        MsgBox(Main.TranslateText("Your data has been imported."), MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, "MILT 3.0")

        Exit Sub

L0:
        Resume Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ImportMILT()
    End Sub

    ''' <summary>
    ''' Returns the string with every apostrophe replaced by a backtick; for example, "a'b'c"
    ''' becomes "a`b`c" after two passes of the loop. Each pass finds the first remaining apostrophe
    ''' with InStr and overwrites it in place with the Mid statement. The loop stops when InStr
    ''' returns 0, and an error inside the function returns "".
    ''' </summary>
    Function NixApos(ByVal strString As String) As String

        'remove apostrophe
        On Error GoTo L0

        Dim iLoc As Long
        Dim blnNeedToCheck As Boolean

        blnNeedToCheck = True

        While blnNeedToCheck
            iLoc = InStr(1, strString, "'", CompareMethod.Text)

            If iLoc = 0 Then
                blnNeedToCheck = False
            Else
                Mid(strString, iLoc, 1) = "`"
            End If
        End While

        NixApos = strString

        Exit Function

L0:
        NixApos = ""
    End Function

    ''' <summary>
    ''' Opens the help file under Main.strEXEPath at the import wizard's topic.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "ImportWizard.htm")
    End Sub

End Class
