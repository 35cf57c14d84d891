' Reads the startup configuration, makes sure the database files it names exist, opens the main
' database, then prepares the main form. Main_Load runs the steps in order: CFG_Read loads the
' config values, calling FileExists for each required file. The user can browse for a missing
' file, and each choice is saved at once through CFG_Write. After that come the language file, the
' connection, the settings from tblSettings, the sort lists, the login dialog and finally
' CheckNDC. Paths, file names, settings and the connections live in members shared across the
' partial class, so each step relies on those set by the ones before it.
Imports System.IO
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form is disposed, including after Me.Close on a failed startup.
    ''' Scheduled_Backup is called before the main connection is closed.
    ''' </summary>
    Private Sub Main_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Scheduled_Backup()
        conn.Close()
    End Sub
    ''' <summary>
    ''' Under On Error Resume Next, a failing statement is skipped and the method carries on with
    ''' the next one. Either way it ends with connNDC_FDA opened on the local NDC file.
    ''' </summary>
    Public Sub CheckNDC()
        Dim recs As DataRow
        On Error Resume Next
        ' Starts at 1/1/1900 so that, when network and local folders are the same, no network date
        ' is read and the local date normally counts as current.
        Dim NDCDateNet As Date = #1/1/1900#
        If strPathNet <> strPathLocal Then
            connNDC_FDA.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strPathNet & strNDCFile
            connNDC_FDA.Open()
            Dim da As New OleDb.OleDbDataAdapter("Select * FROM tblNDCDate;", connNDC_FDA)
            Dim ds As New DataSet
            da.Fill(ds, "tblNDCDate")
            ' If tblNDCDate holds several rows, the last row read gives the date.
            For Each recs In ds.Tables("tblNDCDate").Rows
                NDCDateNet = recs.Item("NDCDate")
            Next
            connNDC_FDA.Close()
        End If
        connNDC_FDA.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strPathLocal & strNDCFile
        connNDC_FDA.Open()
        Dim da1 As New OleDb.OleDbDataAdapter("Select * FROM tblNDCDate;", connNDC_FDA)
        Dim ds1 As New DataSet
        da1.Fill(ds1, "tblNDCDate")
        Dim NDCDateLocal As Date
        For Each recs In ds1.Tables("tblNDCDate").Rows
            NDCDateLocal = recs.Item("NDCDate")
        Next
        If NDCDateLocal < NDCDateNet Then
            ' The connection is closed before the overwrite so the local file is not held open. It
            ' is then pointed back at the local copy and reopened.
            connNDC_FDA.Close()
            MsgBox("The Network NDC Database is newer than your Local NDC Database." & vbNewLine & vbNewLine _
                 & "Please choose YES on the next screen to update your machine.", MsgBoxStyle.Information, "NDC Update")
            My.Computer.FileSystem.CopyFile(strPathNet & "MDNDC.mdb", strPathLocal & "MDNDC.mdb", True)
            connNDC_FDA.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strPathLocal & strNDCFile
            connNDC_FDA.Open()
        End If
    End Sub
    ''' <summary>
    ''' Returns the path up to and including the last backslash (or the system's separator), e.g. "C:\MILT\Local.mdb" gives
    ''' "C:\MILT\". Input must contain a backslash, or Strings.Left gets a negative length and
    ''' throws.
    ''' </summary>
    Private Function FindPath(ByVal str As String) As String
        Dim strChar As String
        strChar = Strings.Right(str, 1)
        Do Until strChar = "\" Or strChar = Path.DirectorySeparatorChar
            str = Strings.Left(str, Len(str) - 1)
            strChar = Strings.Right(str, 1)
        Loop
        FindPath = str
    End Function
    ''' <summary>
    ''' Collects characters from the end back to the last backslash or separator, giving the name
    ''' after it: "C:\MILT\Local.mdb" gives "Local.mdb". A string with no separator runs down to
    ''' empty, and then Strings.Left gets length -1 and throws.
    ''' </summary>
    Private Function FindFile(ByVal str As String) As String
        Dim strChar As String
        Dim strFile As String
        Dim strDir As DirectoryInfo
        strFile = ""
        strChar = Strings.Right(str, 1)
        Do While strChar <> "\" And strChar <> Path.DirectorySeparatorChar
            strFile = Strings.Right(str, 1) & strFile
            str = Strings.Left(str, Len(str) - 1)
            strChar = Strings.Right(str, 1)
        Loop
        FindFile = strFile
    End Function
    ''' <summary>
    ''' Keeps prompting until strPath &amp; strFile exists, returning True then and False only if
    ''' the user answers No. Cancelling the browse dialog just repeats the loop. A file that already
    ''' exists returns True without any prompt.
    ''' </summary>
    Public Function FileExists(ByVal strPath As String, ByVal strFile As String, ByVal strType As String) As Boolean
        Dim response As VariantType
        Dim dlgSetLocation As OpenFileDialog
        Dim strChar As String
        Dim strDir As DirectoryInfo
        dlgSetLocation = New OpenFileDialog
        Do Until File.Exists(strPath & strFile)
            response = MsgBox("MILT was unable to open the " & strType & " file:" & vbNewLine _
                              & strPath & strFile & vbNewLine & vbNewLine _
                              & "Common causes for this error are:" & vbNewLine & vbNewLine _
                              & "Cause: Windows User does not have this drive mapped." & vbNewLine _
                              & "Resolution: Open 'My Computer' and verify that you can browse to this file." & vbNewLine & vbNewLine _
                              & "Cause: Windows User does not have READ, WRITE and CREATE permissions in this folder." & vbNewLine _
                              & "Resolution: Contact your System Administrator to verify/repair these permissions." & vbNewLine & vbNewLine _
                              & "Cause: The file is not in this location." & vbNewLine _
                              & "Resolution: Choose YES below to locate this file." & vbNewLine & vbNewLine _
                              & "Do you want to browse for this file?", MsgBoxStyle.YesNo, "File Error")
            If response = vbNo Then
                MsgBox("MILT will now close.  Please call Medi-Dose Support at 800-555-0100 for assistance.", _
                     MsgBoxStyle.OkOnly, "File Error")
                Return False
            End If
            dlgSetLocation.Filter = "MILT Database Files(*.MDB)|*.MDB"
            dlgSetLocation.InitialDirectory = "C:\"
            If dlgSetLocation.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen file is split into name and folder. These replace the parameters, so
                ' the loop's next check tests the new location.
                strFile = FindFile(dlgSetLocation.FileName)
                strPath = FindPath(dlgSetLocation.FileName)
                ' The NDC database has no folder of its own: only its file name is kept, and it is
                ' looked for in the network and local folders.
                Select Case strType
                    Case "Local Database"
                        strDBLocal = strFile
                        strPathLocal = strPath
                    Case "Network Database"
                        strDBNet = strFile
                        strPathNet = strPath
                    Case "NDC Database"
                        strNDCFile = strFile
                End Select
                ' Each accepted choice is written to the config file at once, so it is kept even
                ' if a later check fails.
                CFG_Write()
            End If
        Loop
        Return True
    End Function
    ''' <summary>
    ''' Overwrites the config file with eleven lines. Their order must match the ReadLine order in
    ''' CFG_Read exactly, since the file has no keys.
    ''' </summary>
    Public Sub CFG_Write()
        Using FileWriter As IO.StreamWriter = New IO.StreamWriter(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\MILT30.cfg", False)
            FileWriter.WriteLine(strDBLocal)
            FileWriter.WriteLine(strDBNet)
            FileWriter.WriteLine(strPathLocal)
            FileWriter.WriteLine(strPathNet)
            FileWriter.WriteLine(strNDCFile)
            FileWriter.WriteLine(strLicense)
            FileWriter.WriteLine(strBackupPath)
            FileWriter.WriteLine(strBackupSchedulePath)
            FileWriter.WriteLine(intBackupScheduleDays)
            FileWriter.WriteLine(intBackupScheduleKeep)
            FileWriter.WriteLine(strLanguage)
            FileWriter.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Returns False as soon as any required file is missing and the user declines to browse.
    ''' Main_Load then closes the form.
    ''' </summary>
    Private Function CFG_Read() As Boolean
        strEXEPath = Application.ExecutablePath.ToString
        strEXEPath = FindPath(strEXEPath)
        Using FileReader As IO.StreamReader = New IO.StreamReader(Environ("ALLUSERSPROFILE") & "\Application Data\Zalnotra\MILT30\MILT30.cfg")
            strDBLocal = FileReader.ReadLine()
            strDBNet = FileReader.ReadLine()
            strPathLocal = FileReader.ReadLine()
            strPathNet = FileReader.ReadLine()
            strNDCFile = FileReader.ReadLine()
            strLicense = FileReader.ReadLine()
            strBackupPath = FileReader.ReadLine()
            strBackupSchedulePath = FileReader.ReadLine()
            ' CShort converts the line's text; an empty or non-numeric line throws here, and this
            ' method has no handler.
            intBackupScheduleDays = CShort(FileReader.ReadLine())
            intBackupScheduleKeep = CShort(FileReader.ReadLine())
            strLanguage = FileReader.ReadLine()
            ' Also covers a file that ends early, where ReadLine gives Nothing and Len gives 0.
            If Len(strLanguage) < 2 Then
                strLanguage = "EN"
            End If
            FileReader.Close()
        End Using
        If Len(strBackupSchedulePath) = 0 Then
            strBackupSchedulePath = "C:\Program Files\MILT30\"
        End If
        ' The network database and NDC file are checked only when the network folder differs from
        ' the local one. The local pair is always checked.
        If strPathNet <> strPathLocal Then
            If Not FileExists(strPathNet, strDBNet, "Network Database") Then
                Return False
            End If
            If Not FileExists(strPathNet, strNDCFile, "NDC Database") Then
                Return False
            End If
        End If
        If Not FileExists(strPathLocal, strDBLocal, "Local Database") Then
            Return False
        End If
        ' The NDC file name is checked in the local folder with the same name used for the network
        ' folder.
        If Not FileExists(strPathLocal, strNDCFile, "NDC Database") Then
            Return False
        End If
        Return True
    End Function
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strKey As String
        Dim strData As String
        ' Runs before the config is read.
        Patch_3005_DataLocation()
        If CFG_Read() = False Then
            Me.Close()
            Exit Sub
        End If
        If strLanguage <> "EN" Then
            ' The language file holds alternating lines, a key then its translation, and it sits
            ' beside the executable. A repeated key makes Dictionary.Add throw, and no error
            ' handler is active yet at this point.
            Using Reader As StreamReader = New StreamReader(strEXEPath & strLanguage & ".mlt")
                Dim intLoop As Int16 = 0
                While Reader.EndOfStream = False
                    strKey = Reader.ReadLine()
                    strData = Reader.ReadLine()
                    dicTranslation.Add(strKey, strData)
                    intLoop = intLoop + 2
                End While
                Reader.Close()
            End Using
        End If
        lblLeft.Text = TranslateText(lblLeft.Text)
        lblMiddle.Text = TranslateText(lblMiddle.Text)
        lblRight.Text = TranslateText(lblRight.Text)
        Button1.Text = TranslateText(Button1.Text)
        Button2.Text = TranslateText(Button2.Text)
        Button3.Text = TranslateText(Button3.Text)
        Button4.Text = TranslateText(Button4.Text)
        Button6.Text = TranslateText(Button6.Text)
        Button7.Text = TranslateText(Button7.Text)
        Button9.Text = TranslateText(Button9.Text)
        Button10.Text = TranslateText(Button10.Text)
        Button11.Text = TranslateText(Button11.Text)
        btnTBexpand.Text = TranslateText(btnTBexpand.Text)
        btnTBmulti.Text = TranslateText(btnTBmulti.Text)
        ' A particular license value picks a different banner text, which is not passed through
        ' TranslateText.
        If strLicense = "062964.MLT" Then
            lblAd.Text = "Medi-Dose® / EPS® -- Distributed by SelviNor®" & vbNewLine _
                       & "www.SelviNor.example"
        Else
            lblAd.Text = TranslateText("Think Medi-Dose® and EPS® for all your pharmacy needs!") _
                       & vbNewLine & "www.ZalnoTra.example"
        End If
        On Error GoTo DBError
        ' The main connection always uses the network path and name. When both folders are the
        ' same, this is also the local database.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strPathNet & strDBNet
        conn.Open()
        On Error Resume Next
        Patch_3004()
        Patch_3005()
        ' Stays False unless the query below succeeds, because under Resume Next a failed
        ' assignment is skipped.
        blnVerify = False
        If strLicense = "092992.MLT" Then
            Button14.Image = My.Resources.Favourites
            Button14.Text = TranslateText("Pumps")
            Button14.Tag = "Pumps"
            Dim cmdVerify As New OleDb.OleDbCommand("SELECT VerifyCheck FROM tblPumpSettings WHERE ID=1;", conn)
            blnVerify = cmdVerify.ExecuteScalar
        Else
            Button14.Image = My.Resources.Video_1
            Button14.Text = TranslateText("Training" & vbNewLine & "Movies")
            Button14.Tag = "Demo"
        End If
        strUserAuthority = "HIGH"
        Load_WorkflowSteps()
        ApplyColor("Blue")
        ' Must run before the sort lists and before txtLine18 is filled, since it sets
        ' strDateFormat and strTimeFormat.
        Load_DateTimeFormat()
        strFilter = ""
        intMulti = 0
        MetaDraw1.ScaleUnits = WELRONEX.MetaDraw.ScaleUnits.Inches
        MetaDraw2.ScaleUnits = WELRONEX.MetaDraw.ScaleUnits.Inches
        SetToolTips()
        Load_cboTBlabel()
        Load_LabelNames()
        Load_Sorts()
        Load_ControllType()
        blnSort = False
        cboSort1.SelectedIndex = 0
        cboSort2.SelectedIndex = 1
        ' With one 'Names' row, index 17 of cboSort3 is its "(None)" entry: Load_Sorts adds 17
        ' field names first, at indexes 0 to 16.
        cboSort3.SelectedIndex = 17
        blnSort = True
        Load_TreeView("tblLabel")
        blnFormulary = False
        blnNoChange = False
        txtLine18.Text = Format(Now, strDateFormat & " " & strTimeFormat)
        lblAd.Left = tlpMain.Left + pbxLogo.Width
        lblAd.Top = tlpMain.Top
        lblAd.Height = tlpBanner.Height
        lblAd.Width = tlpBanner.Width
        blnCloseMILT = False
        frmLogin.strLoginMode = "StartUp"
        ' Modal login. If blnCloseMILT comes back True, the connection is closed and loading stops
        ' here without CheckNDC or the timeout reset.
        frmLogin.ShowDialog()
        If blnCloseMILT Then
            conn.Close()
            Exit Sub
        End If
        cboTBLabel.Text = "Medi-Dose Lid Label Laser - MD240/230 Series"
        SelectLabel(cboTBLabel.Text)
        ' The integer 8 is converted to the text "8".
        cboTBsize.Text = 8
        cboTBzoom.Text = "100% (Actual Size)"
        blnPromptSavePattern = False
        CheckNDC()
        ResetTimeOut()
        Exit Sub
' Reached only when conn.Open fails. Shows every config value read, so a wrong path or name can be
' seen, and then closes the form.
DBError:
        MsgBox("MILT was unable to open the database in folder: " & vbNewLine & _
             strPathNet & vbNewLine & vbNewLine & _
             "The most common cause for this error is that your Windows user " & vbNewLine & _
             "does not have READ, WRITE and CREATE permissions in this directory." & vbNewLine & vbNewLine & _
             "For assistance, please contact your System Administrator" & vbNewLine & _
             "or Medi-Dose Support at 800-555-0100." & vbNewLine & vbNewLine & _
             "MILT30.cfg" & vbNewLine & vbNewLine & _
             "Local Database Name: " & strDBLocal & vbNewLine & vbNewLine & _
             "Network Database Name: " & strDBNet & vbNewLine & vbNewLine & _
             "Local Database Path: " & strPathLocal & vbNewLine & vbNewLine & _
             "Network Database Path: " & strPathNet & vbNewLine & vbNewLine & _
             "NDC Database: " & strNDCFile & vbNewLine & vbNewLine & _
             "Backup Path: " & strBackupPath & vbNewLine & vbNewLine & _
             "Scheduled Backup Path: " & strBackupSchedulePath & vbNewLine & vbNewLine & _
             "Scheduled Backup Days: " & intBackupScheduleDays & vbNewLine & vbNewLine & _
             "Scheduled Backup Copies: " & intBackupScheduleKeep & vbNewLine & vbNewLine & _
             "Language: " & strLanguage, MsgBoxStyle.Critical, "Database Error")
        Me.Close()
    End Sub
    Private Sub Load_ControllType()
        cboLine15.Items.Clear()
        cboLine15.Items.Add(TranslateNone("(None)"))
        cboLine15.Items.Add("I")
        cboLine15.Items.Add("II")
        cboLine15.Items.Add("III")
        cboLine15.Items.Add("IV")
        cboLine15.Items.Add("V")
    End Sub
    ''' <summary>
    ''' For any language other than EN, a key missing from dicTranslation throws and the handler
    ''' returns the text unchanged. So untranslated strings fall back to their English form.
    ''' </summary>
    Public Function TranslateText(ByVal strText As String) As String
        On Error GoTo err
        If strLanguage = "EN" Then Return strText
        Return dicTranslation.Item(strText)
err:
        Return strText
    End Function
    ''' <summary>
    ''' If tblSettings has several rows, the last row's values stay. Date_Calc runs after the loop
    ''' because it reads those values.
    ''' </summary>
    Public Sub Load_DateTimeFormat()
        Dim recs As DataRow
        Dim da As New OleDb.OleDbDataAdapter("Select * FROM tblSettings;", conn)
        Dim ds As New DataSet
        da.Fill(ds, "tblSettings")
        Dim DateTimeFormat As Object
        For Each recs In ds.Tables("tblSettings").Rows
            strDateFormat = recs.Item("Date")
            strTimeFormat = recs.Item("Time")
            strDateCalc = recs.Item("DateCalc")
            intDays = recs.Item("Days")
            intMonths = recs.Item("Months")
            intYears = recs.Item("Years")
            ' Only the exact value "Y" turns the manufacture date check on.
            DateTimeFormat = recs.Item("MFGDate")
            If DateTimeFormat = "Y" Then
                blnCheckMFGDate = True
            Else
                blnCheckMFGDate = False
            End If
            ' The HideTime column is assigned straight to Visible for both the time picker and
            ' btnLabel8.
            dtpExpTime.Visible = recs.Item("HideTime")
            btnLabel8.Visible = recs.Item("HideTime")
            dtpExpDate.CustomFormat = strDateFormat
            dtpExpTime.CustomFormat = strTimeFormat
            dtpMfgExp.CustomFormat = strDateFormat
        Next
        Date_Calc()
    End Sub
    ''' <summary>
    ''' Works out the default expiry date from strDateCalc. Any value not listed, and "Off", leave
    ''' the current time, which is still written to the picker.
    ''' </summary>
    Private Sub Date_Calc()
        Dim False_Date As Date
        False_Date = Now
        Select Case strDateCalc
            Case "Today"
                False_Date = Now
            Case "Today Plus"
                ' Days, then months, then years are added. For example, the 10th plus 5 days and 1
                ' month becomes the 15th of the next month. DateAdd clamps to month end, so the
                ' 31st plus one month into a 30-day month gives the 30th.
                False_Date = DateAdd(DateInterval.Day, intDays, False_Date)
                False_Date = DateAdd(DateInterval.Month, intMonths, False_Date)
                False_Date = DateAdd(DateInterval.Year, intYears, False_Date)
            Case "Off"
                dtpExpDate.Checked = False
            ' The date already in the picker stays: the item's saved expiry or the last one.
            Case "Saved", "Last"
                False_Date = dtpExpDate.Value
        End Select
        ' When the date format has no day part, the date is moved back to the 1st of its month.
        ' For the 17th, 1 - 17 = -16 days gives the 1st.
        If InStr(strDateFormat, "d") <> 0 Then
            False_Date = False_Date
        Else
            False_Date = DateAdd(DateInterval.Day, (1 - DatePart(DateInterval.Day, False_Date)), False_Date)
        End If
        dtpExpDate.Value = False_Date
        txtLine18.Text = Format(Now, strDateFormat & " " & strTimeFormat)
    End Sub
    ''' <summary>
    ''' Each 'Names' row adds its 17 field labels (Line1 to Line15, Line18, Line19) to all three
    ''' lists. cboSort2 and cboSort3 then get a "(None)" entry, which cboSort1 never gets. With
    ''' several rows, the labels and "(None)" repeat once per row.
    ''' </summary>
    Public Sub Load_Sorts()
        Dim recs As DataRow
        Dim dscmd As New OleDb.OleDbDataAdapter("Select * FROM tblFields WHERE Type='Names'", conn)
        Dim ds As New DataSet
        dscmd.Fill(ds, "tblFields")
        cboSort1.Items.Clear()
        cboSort2.Items.Clear()
        cboSort3.Items.Clear()
        For Each recs In ds.Tables("tblFields").Rows
            cboSort1.Items.Add(recs.Item("Line1"))
            cboSort2.Items.Add(recs.Item("Line1"))
            cboSort3.Items.Add(recs.Item("Line1"))

            cboSort1.Items.Add(recs.Item("Line2"))
            cboSort2.Items.Add(recs.Item("Line2"))
            cboSort3.Items.Add(recs.Item("Line2"))

            cboSort1.Items.Add(recs.Item("Line3"))
            cboSort2.Items.Add(recs.Item("Line3"))
            cboSort3.Items.Add(recs.Item("Line3"))

            cboSort1.Items.Add(recs.Item("Line4"))
            cboSort2.Items.Add(recs.Item("Line4"))
            cboSort3.Items.Add(recs.Item("Line4"))

            cboSort1.Items.Add(recs.Item("Line5"))
            cboSort2.Items.Add(recs.Item("Line5"))
            cboSort3.Items.Add(recs.Item("Line5"))

            cboSort1.Items.Add(recs.Item("Line6"))
            cboSort2.Items.Add(recs.Item("Line6"))
            cboSort3.Items.Add(recs.Item("Line6"))

            cboSort1.Items.Add(recs.Item("Line7"))
            cboSort2.Items.Add(recs.Item("Line7"))
            cboSort3.Items.Add(recs.Item("Line7"))

            cboSort1.Items.Add(recs.Item("Line8"))
            cboSort2.Items.Add(recs.Item("Line8"))
            cboSort3.Items.Add(recs.Item("Line8"))

            cboSort1.Items.Add(recs.Item("Line9"))
            cboSort2.Items.Add(recs.Item("Line9"))
            cboSort3.Items.Add(recs.Item("Line9"))

            cboSort1.Items.Add(recs.Item("Line10"))
            cboSort2.Items.Add(recs.Item("Line10"))
            cboSort3.Items.Add(recs.Item("Line10"))

            cboSort1.Items.Add(recs.Item("Line11"))
            cboSort2.Items.Add(recs.Item("Line11"))
            cboSort3.Items.Add(recs.Item("Line11"))

            cboSort1.Items.Add(recs.Item("Line12"))
            cboSort2.Items.Add(recs.Item("Line12"))
            cboSort3.Items.Add(recs.Item("Line12"))

            cboSort1.Items.Add(recs.Item("Line13"))
            cboSort2.Items.Add(recs.Item("Line13"))
            cboSort3.Items.Add(recs.Item("Line13"))

            cboSort1.Items.Add(recs.Item("Line14"))
            cboSort2.Items.Add(recs.Item("Line14"))
            cboSort3.Items.Add(recs.Item("Line14"))

            cboSort1.Items.Add(recs.Item("Line15"))
            cboSort2.Items.Add(recs.Item("Line15"))
            cboSort3.Items.Add(recs.Item("Line15"))

            cboSort1.Items.Add(recs.Item("Line18"))
            cboSort2.Items.Add(recs.Item("Line18"))
            cboSort3.Items.Add(recs.Item("Line18"))

            cboSort1.Items.Add(recs.Item("Line19"))
            cboSort2.Items.Add(recs.Item("Line19"))
            cboSort3.Items.Add(recs.Item("Line19"))

            cboSort2.Items.Add(TranslateNone("(None)"))
            cboSort3.Items.Add(TranslateNone("(None)"))

        Next
    End Sub
End Class
