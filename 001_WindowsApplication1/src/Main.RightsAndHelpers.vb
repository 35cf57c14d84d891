' Helper routines of the main form that read and write an OLE DB database through the shared
' connection conn, which must be open before CheckRights, Set_Locks, Make_SEQ, Save_SEQ or
' Patch_3003 is called. CheckRights and Set_Locks turn stored rights and lock rows into numeric
' authority codes and enabled controls, keyed by the current user's strUserAuthority column name
' and strCurrentUserID. The Translate functions swap English and French terms both ways when
' strLanguage is "FR", using the same English words the rights, levels and user authorities are
' stored with. Scheduled_Backup copies the database file into a dated file and rotates old copies.
' Patch_3003 adds columns and default values to an older schema when a probe column is missing.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts checked tree nodes into the shared field intMulti, looking at one depth of TreeView1
    ''' chosen by the sort boxes: the third level when cboSort3 is not at index 17, else the second
    ''' level when cboSort2 is not at index 17, else the top level. Checks at other depths are
    ''' ignored. Example: with cboSort3 at 17, cboSort2 elsewhere, and two top nodes whose children
    ''' carry one and two checks, intMulti ends at 3.
    ''' </summary>
    Private Sub Count_Multi()
        ' Reset first because the loops only add; an empty tree leaves it at 0.
        intMulti = 0
        Dim intA As Short
        Dim intB As Short
        Dim intC As Short
        If cboSort3.SelectedIndex <> 17 Then
            For intA = 0 To TreeView1.Nodes.Count - 1
                For intB = 0 To TreeView1.Nodes.Item(intA).Nodes.Count - 1
                    For intC = 0 To TreeView1.Nodes.Item(intA).Nodes.Item(intB).Nodes.Count - 1
                        If TreeView1.Nodes.Item(intA).Nodes.Item(intB).Nodes.Item(intC).Checked = True Then
                            intMulti = intMulti + 1
                        End If
                    Next
                Next
            Next
        ElseIf cboSort2.SelectedIndex <> 17 Then
            For intA = 0 To TreeView1.Nodes.Count - 1
                For intB = 0 To TreeView1.Nodes.Item(intA).Nodes.Count - 1
                    If TreeView1.Nodes.Item(intA).Nodes.Item(intB).Checked = True Then
                        intMulti = intMulti + 1
                    End If
                Next
            Next
        Else
            For intA = 0 To TreeView1.Nodes.Count - 1
                If TreeView1.Nodes.Item(intA).Checked = True Then
                    intMulti = intMulti + 1
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns a numeric authority for the right or step named strRight: 1 for Allowed or Manage, 2
    ''' for Required or Edit, 3 for View, 4 for Denied. strType picks the table, and the word is
    ''' read from the column whose name is held in strUserAuthority, so each user authority has its
    ''' own column. Example: strUserAuthority "MEDIUM" and a matching row whose MEDIUM column holds
    ''' "Edit" gives 2.
    ''' </summary>
    Public Function CheckRights(ByVal strType As String, ByVal strRight As String) As Short
        Dim strDBTable As String
        Dim strAuth As String
        Dim intAuth As Short
        Dim cmdRights As OleDbDataAdapter
        Dim ds As DataSet
        Dim drRow As DataRow

        ' Any strType other than Workflow or Rights reads tblWorkflow; with no matching row, or a
        ' word not listed below, the result stays 4.
        strDBTable = "tblWorkflow"
        strAuth = "Denied"
        intAuth = 4

        Select Case strType
            Case "Workflow"
                strDBTable = "tblWorkflowSteps"
            Case "Rights"
                strDBTable = "tblRights"
        End Select

        ' Only one of three fixed table names is joined into the text; the right's name goes
        ' through the ? placeholder, which OLE DB fills by position rather than by the parameter's
        ' name.
        cmdRights = New OleDbDataAdapter("SELECT * FROM " & strDBTable & " WHERE Name = ?;", conn)
        ' Nothing becomes empty text so the parameter always carries a value.
        cmdRights.SelectCommand.Parameters.AddWithValue("Name", If(strRight, ""))
        ds = New DataSet()
        cmdRights.Fill(ds, "tbl")
        ' If several rows share the name, the last one read decides.
        For Each drRow In ds.Tables("tbl").Rows
            strAuth = CStr(drRow(strUserAuthority))
        Next
        Select Case strAuth
            Case "Allowed"
                intAuth = 1
            Case "Required"
                intAuth = 2
            Case "Denied"
                intAuth = 4
            Case "Manage"
                intAuth = 1
            Case "Edit"
                intAuth = 2
            Case "View"
                intAuth = 3
        End Select

        'Override Always If SUPER
        If strCurrentUserID = "SUP" Then intAuth = 1

        CheckRights = intAuth
    End Function

    ''' <summary>
    ''' Applies tblLocks to the entry controls: each row names a field by its label button, its
    ''' Locked flag shows or hides that field's lock icon, and the matching input is disabled only
    ''' when the field is locked and strUserAuthority is "LOW". Other authorities see the lock icon
    ''' but can still edit. Controls with no row keep their current state.
    ''' </summary>
    Public Sub Set_Locks()
        'Declarations
        Dim cmdLocks As OleDbDataAdapter
        Dim ds As DataSet
        Dim drRow As DataRow
        Dim ready As Boolean

        cmdLocks = New OleDbDataAdapter("SELECT * FROM tblLocks;", conn)
        ds = New DataSet()

        cmdLocks.Fill(ds, "tbl")

        For Each drRow In ds.Tables("tbl").Rows
            ' ready is recomputed for every row, so one row's result never carries into the next.
            If strUserAuthority = "LOW" Then
                If drRow("Locked") = True Then
                    ready = False
                Else
                    ready = True
                End If
            Else
                ready = True
            End If
            ' Labels 16 and 17 have no case here, and rows naming any other field outside this
            ' list change nothing.
            Select Case drRow("Field")
                Case "btnLabel1" 'Line 1
                    Lock1.Visible = drRow("Locked")
                    txtLine1.Enabled = ready
                Case "btnLabel2" 'Line 2
                    Lock2.Visible = drRow("Locked")
                    txtLine2.Enabled = ready
                Case "btnLabel3" 'Line 3
                    Lock3.Visible = drRow("Locked")
                    txtLine3.Enabled = ready
                Case "btnLabel4" 'Line 4
                    Lock4.Visible = drRow("Locked")
                    txtLine4.Enabled = ready
                Case "btnLabel5" 'Line 5
                    Lock5.Visible = drRow("Locked")
                    txtLine5.Enabled = ready
                Case "btnLabel6" 'Line 6
                    Lock6.Visible = drRow("Locked")
                    txtLine6.Enabled = ready
                Case "btnLabel7" 'Exp Date
                    Lock7.Visible = drRow("Locked")
                    dtpExpDate.Enabled = ready
                Case "btnLabel8" 'Exp Time
                    Lock8.Visible = drRow("Locked")
                    dtpExpTime.Enabled = ready
                Case "btnLabel9" 'Fluid, Admin, Prep
                    Lock9.Visible = drRow("Locked")
                    txtLine9.Enabled = ready
                Case "btnLabel10" 'AF Oh Line
                    Lock10.Visible = drRow("Locked")
                    txtLine10.Enabled = ready
                Case "btnLabel11" 'Low Line 11
                    Lock11.Visible = drRow("Locked")
                    txtLine11.Enabled = ready
                Case "btnLabel12" 'Low Line 12
                    Lock12.Visible = drRow("Locked")
                    txtLine12.Enabled = ready
                Case "btnLabel13" 'Low Line 13
                    Lock13.Visible = drRow("Locked")
                    txtLine13.Enabled = ready
                Case "btnLabel14" 'Mfg & Exp
                    Lock14.Visible = drRow("Locked")
                    dtpMfgExp.Enabled = ready
                Case "btnLabel15"
                    Lock15.Visible = drRow("Locked")
                    cboLine15.Enabled = ready
                Case "btnLabel18" 'Line 18
                    Lock18.Visible = drRow("Locked")
                    txtLine18.Enabled = ready
                Case "btnLabel19" 'Line 19
                    Lock19.Visible = drRow("Locked")
                    txtLine19.Enabled = ready
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Returns the text with every apostrophe turned into a backtick, so it can sit inside a
    ''' single-quoted SQL literal without ending it. Each pass searches again from the start and
    ''' stops once no apostrophe is left; the backtick is not searched for, so there is one pass per
    ''' apostrophe. Example: "O'Neil's" gives "O`Neil`s". Empty text comes back unchanged, and as
    ''' stString is ByVal the caller's variable is not changed.
    ''' </summary>
    Public Function NixApos(ByVal stString As String) As String
        On Error Resume Next
        Dim stNewString As String
        Dim intPos As Long
        Dim KillChars As Boolean
        stNewString = ""
        KillChars = True
        Do While KillChars = True
            intPos = InStr(1, stString, "'")
            If intPos = 0 Then
                KillChars = False
            Else
                ' The Mid statement overwrites one character in place, so the length stays the
                ' same.
                Mid(stString, intPos, 1) = "`"
            End If
        Loop
        stNewString = stString
        NixApos = stNewString
    End Function

    ''' <summary>
    ''' A date as the text of a #...# SQL literal, month first whatever the culture: 3 September
    ''' 2026 14:05 gives "09/03/2026 14:05:00".
    ''' </summary>
    Public Function DateLiteral(ByVal dtDate As Date) As String
        ' The backslashes make the slash and colons literal, so the current culture's date and
        ' time separators are never substituted; HH keeps a 24-hour clock.
        Return dtDate.ToString("MM\/dd\/yyyy HH\:mm\:ss", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Same loop as NixApos, but each period becomes a space and the length is kept: "1.5 mg."
    ''' gives "1 5 mg ".
    ''' </summary>
    Public Function NixPeriod(ByVal stString As String) As String
        On Error Resume Next
        Dim stNewString As String
        Dim intPos As Long
        Dim KillChars As Boolean
        stNewString = ""
        KillChars = True
        Do While KillChars = True
            intPos = InStr(1, stString, ".")
            If intPos = 0 Then
                KillChars = False
            Else
                Mid(stString, intPos, 1) = " "
            End If
        Loop
        stNewString = stString
        NixPeriod = stNewString
    End Function

    ''' <summary>
    ''' Opens one of two web addresses with the system's default handler, chosen only by whether
    ''' strLicense equals one fixed value.
    ''' </summary>
    Private Sub lblAd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAd.Click
        If strLicense = "062964.MLT" Then
            System.Diagnostics.Process.Start("http://www.reseller.example/sc/list.asp?cat=293")
        Else
            System.Diagnostics.Process.Start("http://www.supplier.example")
        End If
    End Sub

    ''' <summary>
    ''' Hover feedback for the label: blue text and a hand cursor on enter, restored to black and
    ''' the default cursor on leave.
    ''' </summary>
    Private Sub lblAd_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAd.MouseEnter
        lblAd.ForeColor = Color.Blue
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblAd_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAd.MouseLeave
        lblAd.ForeColor = Color.Black
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TreeView1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles TreeView1.ItemDrag

    End Sub

    Private Sub TreeView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragEnter

    End Sub

    Private Sub TreeView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragDrop

    End Sub

    ''' <summary>
    ''' Copies the database file into strBackupSchedulePath as a file named with a fixed prefix and
    ''' today's date. It does so only when at least intBackupScheduleDays days have passed since the
    ''' newest such file, and it first deletes the oldest copies so that, with the new one,
    ''' intBackupScheduleKeep remain. strBackupSchedulePath is joined directly to the file name, so
    ''' it needs its trailing separator. Any error, including a missing folder, jumps to L0 and
    ''' shows a message instead of raising.
    ''' </summary>
    Public Sub Scheduled_Backup()

        On Error GoTo L0

        'Declarations
        Dim strBackupFileName As String
        Dim strTime As String
        Dim intTime As Integer
        ' Start value used when the folder holds no backups: the gap to today is then many years,
        ' so the first backup goes ahead unless intBackupScheduleDays exceeds that span.
        Dim intLastBackup As Integer = 20000101
        Dim shtCounter As Short = 0
        Dim shtAmount As Short
        Dim shtKeeping As Short
        Dim strFile As String
        Dim strFiles As String

        'Make sure there is a schedule
        If intBackupScheduleKeep <= 0 Then Exit Sub

        'Get the current time.
        strTime = Format(Now, "yyyyMMdd")
        ' Dates are kept as yyyyMMdd integers; the gap check below turns them back into dates and
        ' counts days.
        intTime = CInt(strTime)

        'Get the available backups
        ' Listed in name order, that is date order (Linux lists a folder in no set order).
        For Each strFiles In System.Linq.Enumerable.OrderBy(My.Computer.FileSystem.GetFiles(strBackupSchedulePath, FileIO.SearchOption.SearchTopLevelOnly, "MILT30-SBU-*.mbu"), Function(f) f)
            ' The name ends in yyyyMMdd followed by ".mbu", 12 characters, so the last 12 and then
            ' the first 8 of those give the date. After the loop intLastBackup holds the newest
            ' date and shtCounter the number of backups.
            strTime = Strings.Right(strFiles, 12)
            strTime = Strings.Left(strTime, 8)
            intLastBackup = CInt(strTime)
            shtCounter = shtCounter + 1
        Next

        'Compare the dates
        If DateDiff(DateInterval.Day, DateTime.ParseExact(CStr(intLastBackup), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture), DateTime.ParseExact(CStr(intTime), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)) < intBackupScheduleDays Then Exit Sub

        'How many do we need to delete
        If shtCounter >= intBackupScheduleKeep Then
            ' Deletes enough that the new copy brings the total to the limit: keeping 5 with 7 on
            ' disk deletes 3, leaving 4 plus today's. Below the limit nothing is deleted.
            shtAmount = shtCounter - intBackupScheduleKeep + 1
            shtKeeping = 0
            'Delete some backups
            For Each strFile In System.Linq.Enumerable.OrderBy(My.Computer.FileSystem.GetFiles(strBackupSchedulePath, FileIO.SearchOption.SearchTopLevelOnly, "MILT30-SBU-*.mbu"), Function(f) f)
                ' Files come in name order again, oldest first, so the first shtAmount of them are
                ' the ones removed.
                shtKeeping = shtKeeping + 1
                If shtKeeping <= shtAmount Then
                    File.Delete(strFile)
                End If
            Next
        End If

        'Save the file
        strBackupFileName = strBackupSchedulePath & "MILT30-SBU-" & Format(Now(), "yyyyMMdd") & ".mbu"
        ' A copy failure raises an error that is handled at L0.
        My.Computer.FileSystem.CopyFile(strPathNet & strDBNet, strBackupFileName, True)

        ' Reached after the copy, which overwrites an existing file of the same date; leaving here
        ' keeps the failure message for the error path only.
        Exit Sub
L0:
        MsgBox("Your scheduled backup failed." & vbNewLine & vbNewLine & "Please verify your settings and that you have rights to the selected directory.", MsgBoxStyle.Critical, "MILT 3.0")
    End Sub

    ''' <summary>
    ''' Clicking the logo sets the form back to a fixed 1125 by 831 size.
    ''' </summary>
    Private Sub pbxLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbxLogo.Click
        Me.Height = 831
        Me.Width = 1125
    End Sub

    ''' <summary>
    ''' Swaps a colour name between English and French when strLanguage is "FR". Both directions sit
    ''' in one Select, so "Red" gives "Rouge" and "Rouge" gives "Red". Unknown names, and every name
    ''' in any other language setting, come back unchanged; Orange is the same in both languages.
    ''' </summary>
    Public Function TranslateColor(ByVal strColor As String) As String
        If strLanguage = "FR" Then
            Select Case strColor
                Case "Blue"
                    TranslateColor = "Bleu"
                Case "Yellow"
                    TranslateColor = "Jaune"
                Case "Orange"
                    TranslateColor = "Orange"
                Case "Purple"
                    TranslateColor = "Pourpre"
                Case "Pink"
                    TranslateColor = "Rose"
                Case "Red"
                    TranslateColor = "Rouge"
                Case "Green"
                    TranslateColor = "Verte"

                Case "Bleu"
                    TranslateColor = "Blue"
                Case "Jaune"
                    TranslateColor = "Yellow"
                Case "Orange"
                    TranslateColor = "Orange"
                Case "Pourpre"
                    TranslateColor = "Purple"
                Case "Rose"
                    TranslateColor = "Pink"
                Case "Rouge"
                    TranslateColor = "Red"
                Case "Verte"
                    TranslateColor = "Green"

                Case Else
                    TranslateColor = strColor
            End Select
        Else
            TranslateColor = strColor
        End If
    End Function

    ''' <summary>
    ''' Same two-way swap for the right words Allowed, Required and Denied that CheckRights reads;
    ''' any other text is returned as is.
    ''' </summary>
    Public Function TranslateRight(ByVal strRight As String) As String
        If strLanguage = "FR" Then
            Select Case strRight
                Case "Allowed"
                    TranslateRight = "Autorisé"
                Case "Required"
                    TranslateRight = "Accord Requis"
                Case "Denied"
                    TranslateRight = "Refusé"

                Case "Autorisé"
                    TranslateRight = "Allowed"
                Case "Accord Requis"
                    TranslateRight = "Required"
                Case "Refusé"
                    TranslateRight = "Denied"

                Case Else
                    TranslateRight = strRight
            End Select
        Else
            TranslateRight = strRight
        End If
    End Function

    ''' <summary>
    ''' Two-way swap of the "(None)" placeholder, the same text Patch_3003 writes into the barcode
    ''' label columns.
    ''' </summary>
    Public Function TranslateNone(ByVal strNone As String) As String
        If strLanguage = "FR" Then
            Select Case strNone
                Case "(None)"
                    TranslateNone = "(Néant)"
                Case "(Néant)"
                    TranslateNone = "(None)"
                Case Else
                    TranslateNone = strNone
            End Select
        Else
            TranslateNone = strNone
        End If
    End Function

    ''' <summary>
    ''' Two-way swap for the level words Manage, Edit and View that CheckRights maps to 1, 2 and 3.
    ''' </summary>
    Public Function TranslateLevel(ByVal strLevel As String) As String
        If strLanguage = "FR" Then
            Select Case strLevel
                Case "Manage"
                    TranslateLevel = "Créer"
                Case "Edit"
                    TranslateLevel = "Modifier"
                Case "View"
                    TranslateLevel = "Visualiser"

                Case "Créer"
                    TranslateLevel = "Manage"
                Case "Modifier"
                    TranslateLevel = "Edit"
                Case "Visualiser"
                    TranslateLevel = "View"

                Case Else
                    TranslateLevel = strLevel
            End Select
        Else
            TranslateLevel = strLevel
        End If
    End Function

    ''' <summary>
    ''' Two-way swap for user authorities; "LOW" is the value Set_Locks tests, and French text
    ''' passed through here gives back that English form.
    ''' </summary>
    Public Function TranslateUserLevel(ByVal strUserLevel As String) As String
        If strLanguage = "FR" Then
            Select Case strUserLevel
                Case "HIGH"
                    TranslateUserLevel = "ÉTENDU"
                Case "MEDIUM"
                    TranslateUserLevel = "STANDARD"
                Case "LOW"
                    TranslateUserLevel = "LIMITÉ"

                Case "ÉTENDU"
                    TranslateUserLevel = "HIGH"
                Case "STANDARD"
                    TranslateUserLevel = "MEDIUM"
                Case "LIMITÉ"
                    TranslateUserLevel = "LOW"

                Case Else
                    TranslateUserLevel = strUserLevel
            End Select
        Else
            TranslateUserLevel = strUserLevel
        End If
    End Function

    ''' <summary>
    ''' Shows the function dialog modally. Only after it closes is the pattern flagged for a save
    ''' prompt, whatever the dialog returned, and the idle timeout restarted.
    ''' </summary>
    Private Sub btnTBfX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBfX.Click
        frmFunction.ShowDialog()
        blnPromptSavePattern = True
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Returns intRND random digits as text, each 0 to 9 from Int(10 * Rnd()), with the + 1 - 1
    ''' cancelling out. For example intRND 4 may give "3071", and zero or less gives empty text.
    ''' </summary>
    Private Function Make_RND() As String
        Dim stGen As String
        Dim shtCount As Short
        stGen = ""
        For shtCount = 1 To intRND
            stGen = stGen & (Int(10 * Rnd()) + 1 - 1)
        Next
        Make_RND = stGen
    End Function

    ''' <summary>
    ''' Returns the next sequence number as text: SEQ of the last settings row by ID plus 1, so a
    ''' stored 41 gives "42"; with no rows it returns "0". Nothing is stored here; Save_SEQ is the
    ''' writer for that column, and it writes row ID 1.
    ''' </summary>
    Private Function Make_SEQ() As String
        Dim cmdSEQ As OleDbDataAdapter
        Dim ds As DataSet
        Dim drRow As DataRow
        Dim strOut As String

        strOut = "0"
        cmdSEQ = New OleDbDataAdapter("SELECT * FROM tblSettings ORDER BY ID;", conn)
        ds = New DataSet
        cmdSEQ.Fill(ds, "tblSettings")
        For Each drRow In ds.Tables("tblSettings").Rows
            strOut = drRow("SEQ") + 1
        Next
        Make_SEQ = strOut
    End Function

    ''' <summary>
    ''' Writes the given number as SEQ of settings row 1. CInt turns the text into a number before
    ''' it is joined into the SQL, so only a number reaches the statement. Under On Error Resume
    ''' Next a non-numeric value or a failed update is silently ignored.
    ''' </summary>
    Private Sub Save_SEQ(ByVal strSQL As String)
        On Error Resume Next

        Dim cmdLabelDef As OleDbCommand

        cmdLabelDef = New OleDbCommand("UPDATE tblSettings SET [SEQ]=" & CInt(strSQL) & " WHERE ID=1;", conn)
        cmdLabelDef.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Debug aid: builds 1000 values from Make_RND, comma separated, and shows them in one message
    ''' box.
    ''' </summary>
    Private Sub Test_RND()
        Dim strTEMP As String
        Dim i As Short

        strTEMP = ""
        For i = 1 To 1000
            strTEMP = strTEMP & Make_RND() & ", "
        Next
        MsgBox(strTEMP, , "DEBUG")
    End Sub

    ''' <summary>
    ''' Upgrades an older schema. Reading MinPassword from tblSettings is the probe: when the column
    ''' exists the read succeeds and the method exits. When it is missing the read raises an error
    ''' that jumps to L0, where the columns are added and filled.
    ''' </summary>
    Private Sub Patch_3003()
        On Error GoTo L0

        'Create new Colums
        Dim strTest As String
        Dim strSQL As String = "ALTER TABLE tblSettings ADD COLUMN MinPassword LONG;"
        Dim cmdLabelDef As OleDbCommand

        'Checking tblSettings for New Column
        Dim daSet As OleDbDataAdapter
        Dim dsSet As DataSet
        Dim drSet As DataRow

        daSet = New OleDbDataAdapter("SELECT * FROM tblSettings ORDER BY ID;", conn)
        dsSet = New DataSet()
        daSet.Fill(dsSet, "tblSettings")
        For Each drSet In dsSet.Tables("tblSettings").Rows
            strTest = drSet("MinPassword")
        Next

        Exit Sub

L0:
        ' Clears the error being handled so the new handler takes effect; without it a failure
        ' inside this block would not reach L1.
        On Error GoTo -1
        On Error GoTo L1

        '**  MILT 3.003  **
        'MILT Variables
        'tblSettings
        'MinPassword
        'MaxPassword
        'ExpireDays
        'Expire
        '******
        strSQL = "ALTER TABLE tblSettings ADD COLUMN MinPassword LONG;"
        ' Each step runs in order, and any failure jumps to L1, skipping the rest; steps already
        ' done stay in the database, as nothing here is in a transaction.
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblSettings ADD COLUMN MaxPassword LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblSettings ADD COLUMN ExpireDays LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblSettings ADD COLUMN Expire BIT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'tblLabelApprove
        'Approved
        strSQL = "ALTER TABLE tblLabelApprove ADD COLUMN Approved BIT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'tblLabelPrint
        'Approved
        strSQL = "ALTER TABLE tblLabelPrint ADD COLUMN Approved BIT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'tblLabelDef
        'Label3Top
        'Label3Bottom
        'Label3Left
        'Label3Right
        'Label4Top
        'Label4Bottom
        'Label4Left
        'Label4Right
        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN Label3Top LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN Label3Bottom LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN Label3Left LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN Label3Right LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN Label4Top LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN Label4Bottom LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN Label4Left LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN Label4Right LONG;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'tblMyBarCodes
        'Label2
        'Label3
        'Label4
        strSQL = "ALTER TABLE tblMyBarCodes ADD COLUMN Label2 TEXT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblMyBarCodes ADD COLUMN Label3 TEXT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblMyBarCodes ADD COLUMN Label4 TEXT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'tblLog
        'RejectedReason
        'RejectedComment
        'Rejected
        'Approved
        strSQL = "ALTER TABLE tblLog ADD COLUMN RejectedReason TEXT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLog ADD COLUMN RejectedComment TEXT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLog ADD COLUMN Rejected BIT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLog ADD COLUMN Approved BIT;"
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'Custom Items
        'tblSettings
        strSQL = "UPDATE tblSettings SET [MinPassword]=3, [MaxPassword]=10, [ExpireDays]=90, [Expire]=FALSE WHERE ID=1;"
        ' Columns are added before these updates so the new fields exist when they are filled;
        ' settings row ID 1 gets the password and expiry defaults.
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'tblLabelDef
        strSQL = "UPDATE tblLabelDef SET [Label3Top]=0, [Label3Bottom]=0, [Label3Left]=0, [Label3Right]=0, [Label4Top]=0, [Label4Bottom]=0, [Label4Left]=0, [Label4Right]=0 WHERE [ID] LIKE '%';"
        ' LIKE '%' on ID matches every row whose ID is not null, so all rows receive zero margins.
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'tblMyBarCodes
        strSQL = "UPDATE tblMyBarCodes SET [Label2]='(None)', [Label3]='(None)', [Label4]='(None)' WHERE [ID] LIKE '%';"
        ' "(None)" is the English placeholder that TranslateNone swaps for display.
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        'tblLog
        strSQL = "UPDATE tblLog SET [Rejected]=FALSE, [Approved]=TRUE WHERE [ID] LIKE '%';"
        ' Existing log rows are marked approved and not rejected.
        cmdLabelDef = New OleDbCommand(strSQL, conn)
        cmdLabelDef.ExecuteNonQuery()

        ' Reached only when every step succeeded; otherwise the message at L1 is shown.
        Exit Sub

L1:
        'Error
        MsgBox("Error updating database to 3003 standards.", MsgBoxStyle.Critical, "3003 Database Update")
    End Sub

End Class
