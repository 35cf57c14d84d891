' Keeps the local database schema and data location in step with newer builds. Each schema patch
' probes tblSettings for one column and alters tables through conn only when that probe fails. The
' relocation routine copies the config and databases into a shared profile folder, re-reads the
' config, then rewrites it with new paths. The arrow-key handler nudges the selected object on
' MetaDraw1 and keeps lstFields in sync with the object it replaces. Both the handler and
' TimeOut_Tick end in ResetTimeOut, which restarts the countdown from lngTimeOut.
Imports System.Data.OleDb
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Patches"

    Private Sub Patch_3004()
        'Patch to 3004 standards.
        On Error GoTo ErrTrap
        ' Loads every settings row and reads SEQ from each row. A missing column raises an error
        ' that jumps to ErrTrap, and that is the only route to the schema changes below.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblSettings ORDER BY ID;", Me.conn)
        Dim cmd As OleDbCommand, strSQL As String, strTest As String
        Dim ds As DataSet, dr As DataRow
        ds = New DataSet
        da.Fill(ds, "tblSettings")
        For Each dr In ds.Tables.Item("tblSettings").Rows
            strTest = dr("SEQ")
        Next
        ' If SEQ exists, nothing changes. If tblSettings has no rows, the loop never reads a
        ' column, so this exit is also taken.
        Exit Sub
ErrTrap:
        On Error GoTo ErrTrapColumn
        strSQL = "ALTER TABLE tblSettings ADD COLUMN SEQ LONG;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        strSQL = "ALTER TABLE tblSettings ADD COLUMN RND LONG;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        strSQL = "ALTER TABLE tblSettings ADD COLUMN MFGDate TEXT;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()

        ' Only the row with ID 1 is seeded, with SEQ 0, RND 4 and MFGDate 'N'. Any other rows keep
        ' empty values in the new columns.
        strSQL = "UPDATE tblSettings SET [SEQ]=0, [RND]=4, [MFGDate]='N' WHERE ID=1;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        Exit Sub
ErrTrapColumn:
        MsgBox("Error updating database to 3004 standards.", MsgBoxStyle.Critical, "3004 Database Update")
    End Sub

    Private Sub Patch_3005()
        'Patch to 3005 standards.
        On Error GoTo ErrTrap
        ' Uses the same probe pattern as Patch_3004, keyed on TimeOutH alone. Every change below,
        ' including those to tblLabelDef and tblLog, runs only while that column is absent.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblSettings ORDER BY ID;", Me.conn)
        Dim cmd As OleDbCommand, strSQL As String, strTest As String
        Dim ds As DataSet, dr As DataRow
        ds = New DataSet
        da.Fill(ds, "tblSettings")
        For Each dr In ds.Tables.Item("tblSettings").Rows
            strTest = dr("TimeOutH")
        Next
        Exit Sub
ErrTrap:
        On Error GoTo ErrTrapColumn
        strSQL = "ALTER TABLE tblSettings ADD COLUMN TimeOutH TEXT;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        strSQL = "ALTER TABLE tblSettings ADD COLUMN TimeOutM TEXT;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        strSQL = "ALTER TABLE tblSettings ADD COLUMN TimeOutL TEXT;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        strSQL = "UPDATE tblSettings SET [TimeOutH]='(None)', [TimeOutM]='(None)', [TimeOutL]='(None)' WHERE ID=1;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()

        strSQL = "ALTER TABLE tblLabelDef ADD COLUMN ThermalType TEXT;"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()

        ' Each of the four image columns in tblLog is redefined as TEXT(100).
        strSQL = "ALTER TABLE tblLog ALTER COLUMN [Image1] TEXT(100);"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        strSQL = "ALTER TABLE tblLog ALTER COLUMN [Image2] TEXT(100);"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        strSQL = "ALTER TABLE tblLog ALTER COLUMN [Image3] TEXT(100);"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()
        strSQL = "ALTER TABLE tblLog ALTER COLUMN [Image4] TEXT(100);"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()


        ' There is no WHERE clause, so ThermalType becomes an empty string on every tblLabelDef
        ' row once the column exists.
        strSQL = "UPDATE tblLabelDef SET [ThermalType]='';"
        cmd = New OleDbCommand(strSQL, Me.conn)
        cmd.ExecuteNonQuery()


        Exit Sub
ErrTrapColumn:
        MsgBox("Error updating database to 3005 standards.", MsgBoxStyle.Critical, "3005 Database Update")
    End Sub

    ''' <summary>
    ''' Moves working files into the shared application-data folder under ALLUSERSPROFILE when the
    ''' config file is not yet there.
    ''' </summary>
    Private Sub Patch_3005_DataLocation()
        'Patch to 3005 standards.
        'Move data to ALLUSERSPROFILE\Application Data\Zalnotra\MILT30\

        Dim strLogsPath As String = Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\"

        ' The copied config file acts as the marker. Once it exists in the shared folder, the
        ' whole move is skipped on later starts.
        If System.IO.File.Exists(strLogsPath & "MILT30.cfg") = True Then
            'It's a true update.  Already been done.
        Else
            'New or update to this version.  Send 'em notice.
            MsgBox("MILT needs to makes some internal adjustments for the new update." & vbNewLine & _
            "This may take several minutes.  Please do not close the program before the Login Menu appears.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)

            'First, create dirs and copy perm files.
            My.Computer.FileSystem.CreateDirectory(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\")
            My.Computer.FileSystem.CreateDirectory(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\Log\")
            My.Computer.FileSystem.CreateDirectory(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\Temp\")
            My.Computer.FileSystem.CreateDirectory(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\Temp\BC\")
            System.IO.File.Copy(strEXEPath & "MILT30.cfg", Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\MILT30.cfg")
            'We need to immediately re-read to get strPath options.
            CFG_Read()
            ' The copies overwrite without dialogs (the UIOption overloads throw under Mono). If
            ' one throws, CFG_Write is never reached.
            My.Computer.FileSystem.CopyFile(strPathLocal & "MILT30.mdb", strLogsPath & "MILT30.mdb", True)
            My.Computer.FileSystem.CopyFile(strPathLocal & "MDNDC.mdb", strLogsPath & "MDNDC.mdb", True)
            My.Computer.FileSystem.CopyFile(strPathLocal & "MILT30.mpd", strLogsPath & "MILT30.mpd", True)
            My.Computer.FileSystem.CopyDirectory(strPathLocal & "Log", strLogsPath & "Log", True)
            ' This must run before strPathLocal changes. If the network path pointed at the same
            ' folder as the local one (compared case-insensitively), it moves along with it, so
            ' both paths stay equal.
            If UCase(strPathNet) = UCase(strPathLocal) Then strPathNet = strLogsPath
            strPathLocal = strLogsPath
            CFG_Write()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Moves the selected drawing object one unit in the arrow's direction by removing it and
    ''' adding a new one.
    ''' </summary>
    Private Sub MetaDraw1_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MetaDraw1.KeyDown
        Dim p As Short, l As Short, t As Short, type As Short
        Dim i As Short
        Dim FieldAsShown As String
        Dim flag As Boolean
        l = 0
        t = 0
        type = 0
        'First check if any editable object is selected.  If not, exit.
        For i = 0 To lstFields.Count - 1
            ' Only DataField fields, Text fields and Function fields other than fxLID can be
            ' nudged; any other selected field ends the handler. If no entry matches
            ' MetaDraw1.Current, the loops below find nothing.
            If lstFields.Item(i).CurrentID = MetaDraw1.Current Then
                flag = False
                If lstFields.Item(i).Type = "DataField" Then flag = True
                If lstFields.Item(i).Type = "Function" Then
                    If lstFields.Item(i).Data = "fxLID" Then
                        flag = False
                    Else
                        flag = True
                    End If
                End If
                If lstFields.Item(i).Type = "Text" Then flag = True
                If Not flag Then Exit Sub
            End If
        Next

        'Get current left/top.
        For i = 0 To lstFields.Count - 1
            If lstFields.Item(i).CurrentID = MetaDraw1.Current Then
                ' The x anchor follows alignment: Left uses Left, Right uses Right, and Center
                ' uses the midpoint. For example, Left 100 and Right 161 give 130.5, which rounds
                ' half-to-even to 130 in the Short; a Right arrow then makes 131.
                Select Case lstFields.Item(i).Align
                    Case "Left"
                        l = lstFields.Item(i).Left
                    Case "Center"
                        l = lstFields.Item(i).Left + (lstFields.Item(i).Right - lstFields.Item(i).Left) / 2
                    Case "Right"
                        l = lstFields.Item(i).Right
                End Select
                t = lstFields.Item(i).Top
                ' Any other key leaves l and t unchanged, but the object is still rebuilt below
                ' and blnPromptSavePattern is still set.
                If e.KeyCode = Keys.Right Then l = l + 1
                If e.KeyCode = Keys.Left Then l = l - 1
                If e.KeyCode = Keys.Down Then t = t + 1
                If e.KeyCode = Keys.Up Then t = t - 1
                blnPromptSavePattern = True
            End If
        Next
        For i = 0 To lstFields.Count - 1
            If lstFields.Item(i).CurrentID = MetaDraw1.Current Then
                FieldAsShown = MetaDraw1.Text
                Dim JB As String
                JB = lstFields.Item(i).Align
                Select Case JB
                    Case "Left"
                        type = 0
                    Case "Right"
                        type = 2
                    Case "Center"
                        type = 1
                End Select
                ' The alignment was saved in JB before removal. The replacement is a plain Text
                ' object placed at the anchor point (l, t).
                MetaDraw1.RemoveObject(WELRONEX.MetaDraw.ObjHandle.Current)
                MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New Point(l, t))
                ' Storing the new ID keeps this entry matched to the drawing object for later key
                ' presses.
                lstFields.Item(i).CurrentID = MetaDraw1.Current
                lstFields.Item(i).Align = JB
                'Put proper ID into list.
                lstFields.Item(i).Top = MetaDraw1.ObjTop
                lstFields.Item(i).Left = MetaDraw1.ObjLeft
                lstFields.Item(i).Bottom = MetaDraw1.ObjBottom
                lstFields.Item(i).Right = MetaDraw1.ObjRight
                ' TextHAlign takes 0 for Left, 1 for Center and 2 for Right, as mapped from JB
                ' above.
                MetaDraw1.TextHAlign = type
                MetaDraw1.Text = FieldAsShown
                MetaDraw1.FontName = lstFields.Item(i).FontName
                MetaDraw1.FontSize = lstFields.Item(i).FontSize
                MetaDraw1.FontBold = lstFields.Item(i).FontBold
                MetaDraw1.FontItalic = lstFields.Item(i).FontItalic
                MetaDraw1.FontUnderline = lstFields.Item(i).FontUnderline
                MetaDraw1.TextColor = GetSystemColor(lstFields.Item(i).FontColor)
                ' Rotation is rebuilt from right turns: 90 needs one, 180 needs two and 270 needs
                ' three. Any other value leaves the text unrotated.
                Select Case lstFields.Item(i).Rotate
                    Case 90
                        MetaDraw1.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                    Case 180
                        MetaDraw1.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                        MetaDraw1.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                    Case 270
                        MetaDraw1.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                        MetaDraw1.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                        MetaDraw1.Action(WELRONEX.MetaDraw.Actions.RotateRight)
                End Select
                Exit For
            End If
        Next
        ' A key press counts as activity, so the inactivity countdown restarts.
        ResetTimeOut()
    End Sub


    ''' <summary>
    ''' Fires after lngTimeOut milliseconds without a reset and then shows the time-out dialog
    ''' modally.
    ''' </summary>
    Private Sub TimeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeOut.Tick
        'If no user activity detected for specified timeout.
        If lngTimeOut = 0 Then
            'Set to "None".
            TimeOut.Stop()
            Exit Sub
        End If
        'Note:  Modeless timer...timeout form must be modal and have ability to logout.
        TimeOut.Stop()
        ' The timer is already stopped, so no further Tick arrives while the modal dialog is open.
        Me.tlpMain.Visible = False
        ' Cleared first, so a value left from an earlier time-out cannot trigger a logout.
        blnLogout = False
        frmTimeOut.ShowDialog()
        If blnLogout = True Then
            Do_ActionButton(Button11)
        End If
        Me.tlpMain.Visible = True
        ' The user logged in after a logout may have no time-out, which keeps the timer off.
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Stopping and then starting the timer makes the countdown begin again from the full
    ''' lngTimeOut, in milliseconds; for example, 300000 gives five minutes.
    ''' </summary>
    Public Sub ResetTimeOut()
        ' Zero means no time-out and leaves the timer stopped, which also avoids an interval below
        ' 1, since a Windows Forms timer rejects one.
        If lngTimeOut = 0 Then
            TimeOut.Stop()
            Exit Sub
        End If
        TimeOut.Stop()
        TimeOut.Interval = lngTimeOut
        TimeOut.Start()
    End Sub

End Class
