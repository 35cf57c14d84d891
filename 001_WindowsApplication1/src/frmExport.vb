' Lets the user export one of three database tables (users, label formulary or label log) to a CSV
' file in a chosen folder. The form is placed and coloured from values on Main, and its text goes
' through Main.TranslateText. Button1 checks the folder and file-name fields, then calls one
' writer selected by the radio buttons. Each writer fills a DataSet through Main.conn and appends
' a header line followed by one quoted line per row. WndProc lets the borderless form be dragged
' from anywhere in its client area.
Imports System.Data.OleDb
Public Class frmExport
    'Windows API Calls
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' Hit-test messages go to the base handler first, so m.Result holds the real hit area before
    ''' it is checked; every other message passes through unchanged.
    ''' </summary>
    Protected Overloads Overrides Sub WndProc(ByRef m As Message)

        Select Case m.Msg
            Case WM_NCHITTEST
                'If in the Client Area when Mouse is down
                'then change message to be in the Caption Area
                'so Mouse actions will Drag Form by Caption
                MyBase.WndProc(m)
                ' Only a client-area result is rewritten, so borders and child controls keep their
                ' own hit results.
                If m.Result = HTCLIENT Then
                    m.Result = HTCAPTION
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    ''' <summary>
    ''' Vertically centres the form on Main.curY, for example curY 400 and Height 200 give Top 300.
    ''' It then translates the captions and applies Main's dark and light RGB components.
    ''' </summary>
    Private Sub frmExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Top of form will be center of Main form
        Me.Top = Main.curY - Me.Height / 2

        'Left of this form should be same as Left of Enter form
        Me.Left = Main.curX

        ' Each caption is passed through Main.TranslateText in place, so the designer text serves
        ' as the lookup key.
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        btnBrowse.Text = Main.TranslateText(btnBrowse.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        'Add colors
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnBrowse.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnBrowse.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
    End Sub
    ''' <summary>
    ''' btnTitle acts as the close control for this captionless form.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim fd As New FolderBrowserDialog
        ' The dialog opens at the folder already typed, if there is one.
        fd.SelectedPath = txt1.Text
        If fd.ShowDialog = DialogResult.OK Then
            ' The trailing backslash matters because the writers build the path as txt1 & txt2 &
            ' ".csv", for example "C:\Out\" & "users" & ".csv".
            txt1.Text = fd.SelectedPath & "\"
        End If

    End Sub

    ''' <summary>
    ''' Both fields must be non-empty before anything is written; on failure a message appears and
    ''' no file is touched.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Len(txt1.Text) = 0 Then
            MsgBox("Please select a folder in the 'Export To' field.", MsgBoxStyle.Critical, "Export To Location Missing")
            Return
        End If
        If Len(txt2.Text) = 0 Then
            MsgBox("Please enter a file name in the 'Export File Name' field.", MsgBoxStyle.Critical, "Export File Name Missing")
            Return
        End If

        ' The radio buttons are checked in order, and only the first checked one runs its writer.
        If rbtUsers.Checked = True Then
            WriteUsers()
        ElseIf rbtFormulary.Checked = True Then
            WriteFormulary()
        ElseIf rbtLog.Checked = True Then
            WriteLog()
        End If

        MsgBox("Export File: " & txt1.Text & txt2.Text & ".csv" & vbCrLf & "has been created successfully.", MsgBoxStyle.OkOnly, "Export Complete")

    End Sub

    ''' <summary>
    ''' Writes tblUsers sorted by UserID. Every field is wrapped in double quotes, but no quote
    ''' inside a field is doubled.
    ''' </summary>
    Private Sub WriteUsers()

        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblUsers ORDER BY UserID;", Main.conn)
        Dim ds As New DataSet

        da.Fill(ds, "tblUsers")

        Dim dr As DataRow
        ' The True argument opens the file in append mode, so exporting to an existing name adds
        ' another header and set of rows after its current contents.
        Using sw As New System.IO.StreamWriter(txt1.Text & txt2.Text & ".csv", True)
            sw.WriteLine("UserID,LastName,FirstName,MiddleInitial,Authority")
            For Each dr In ds.Tables("tblUsers").Rows
                sw.WriteLine("""" & dr.Item("UserId") & """,""" & dr.Item("LastName") & """,""" & dr.Item("FirstName") & """,""" & dr.Item("MiddleInit") & """,""" & dr.Item("Authority") & """")
            Next
            sw.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Writes tblLabel sorted by LabelID. The header uses Main's label button captions, and the 15
    ''' header names match the 15 row fields by position.
    ''' </summary>
    Private Sub WriteFormulary()

        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblLabel ORDER BY LabelID;", Main.conn)
        Dim ds As New DataSet

        da.Fill(ds, "tblLabel")

        Dim s As String
        Dim dr As DataRow
        Using sw As New System.IO.StreamWriter(txt1.Text & txt2.Text & ".csv", True)

            ' The header skips btnLabel7 and 8 because the formulary rows have no expiry date or
            ' time columns. Those captions appear only in the log export.
            s = """LabelID"",""" & Main.btnLabel1.Text & """,""" _
                & Main.btnLabel2.Text & """,""" _
                & Main.btnLabel3.Text & """,""" _
                & Main.btnLabel4.Text & """,""" _
                & Main.btnLabel5.Text & """,""" _
                & Main.btnLabel6.Text & """,""" _
                & Main.btnLabel9.Text & """,""" _
                & Main.btnLabel10.Text & """,""" _
                & Main.btnLabel11.Text & """,""" _
                & Main.btnLabel12.Text & """,""" _
                & Main.btnLabel13.Text & """,""" _
                & Main.btnLabel15.Text & ""","
            ' The closing quote after btnLabel15 plus this text yields
            ' "...","DefaultLabel","DefaultPattern".
            s += """DefaultLabel"",""" & "DefaultPattern"""

            sw.WriteLine(s)

            For Each dr In ds.Tables("tblLabel").Rows
                ' Free-text columns go through CsvField, so embedded quotes cannot end a field
                ' early. LabelId is written as it stands.
                s = """" & dr.Item("LabelId") & """," _
                    & """" & CsvField(dr.Item("Medication")) & """,""" _
                    & CsvField(dr.Item("Line2")) & """,""" _
                    & CsvField(dr.Item("Line3")) & """,""" _
                    & CsvField(dr.Item("Line4")) & """,""" _
                    & CsvField(dr.Item("Line5")) & """,""" _
                    & CsvField(dr.Item("Line6")) & """,""" _
                    & CsvField(dr.Item("Note1")) & """,""" _
                    & CsvField(dr.Item("Note2")) & """,""" _
                    & CsvField(dr.Item("Note3")) & """,""" _
                    & CsvField(dr.Item("Note4")) & """,""" _
                    & CsvField(dr.Item("Note5")) & """,""" _
                    & CsvField(dr.Item("NarcType")) & """,""" _
                    & CsvField(dr.Item("DefaultLabel")) & """,""" _
                    & CsvField(dr.Item("DefaultPattern")) & """"

                sw.WriteLine(s)
            Next
            sw.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Turns a cell value into text fit to sit inside a quoted CSV field.
    ''' </summary>
    Private Function CsvField(ByVal value As Object) As String
        ' Concatenating with "" makes DBNull or Nothing an empty string before quotes are doubled,
        ' for example He said "hi" becomes He said ""hi"".
        Return Replace("" & value, """", """""")
    End Function

    ''' <summary>
    ''' Writes tblLog sorted by LabelID, with 29 header names matching the 29 fields of each row by
    ''' position.
    ''' </summary>
    Private Sub WriteLog()

        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM tblLog ORDER BY LabelID;", Main.conn)
        Dim ds As New DataSet

        da.Fill(ds, "tblLog")

        Dim s As String
        Dim dr As DataRow
        Using sw As New System.IO.StreamWriter(txt1.Text & txt2.Text & ".csv", True)

            ' The header's first cell is "LogID", but the first value on each row comes from the
            ' LabelId column.
            s = """LogID"",""" & Main.btnLabel1.Text & """,""" _
                & Main.btnLabel2.Text & """,""" _
                & Main.btnLabel3.Text & """,""" _
                & Main.btnLabel4.Text & """,""" _
                & Main.btnLabel5.Text & """,""" _
                & Main.btnLabel6.Text & """,""" _
                & Main.btnLabel7.Text & """,""" _
                & Main.btnLabel8.Text & """,""" _
                & Main.btnLabel9.Text & """,""" _
                & Main.btnLabel10.Text & """,""" _
                & Main.btnLabel11.Text & """,""" _
                & Main.btnLabel12.Text & """,""" _
                & Main.btnLabel13.Text & """,""" _
                & Main.btnLabel14.Text & """,""" _
                & Main.btnLabel15.Text & """,""" _
                & Main.btnLabel18.Text & """,""" _
                & Main.btnLabel19.Text & ""","
            s += """Approved"",""" _
                & "Rejected"",""" _
                & "ApprovedRejectedOn"",""" _
                & "ApprovedRejectedBy"",""" _
                & "RejectedReason"",""" _
                & "RejectedComment"",""" _
                & "QtyLabel"",""" _
                & "QtyLog1"",""" _
                & "QtyLog2"",""" _
                & "Label"",""" _
                & "Pattern"""

            sw.WriteLine(s)

            For Each dr In ds.Tables("tblLog").Rows
                ' Dates go through Format with Main's date pattern, and PkgdOn also gets the time
                ' pattern. The other non-text columns are written with default string conversion
                ' and no quote doubling.
                s = """" & dr.Item("LabelId") & """," _
                    & """" & CsvField(dr.Item("Medication")) & """,""" _
                    & CsvField(dr.Item("Line2")) & """,""" _
                    & CsvField(dr.Item("Line3")) & """,""" _
                    & CsvField(dr.Item("Line4")) & """,""" _
                    & CsvField(dr.Item("Line5")) & """,""" _
                    & CsvField(dr.Item("Line6")) & """,""" _
                    & Format(dr.Item("ExpDate"), Main.strDateFormat) & """,""" _
                    & dr.Item("ExpTime") & """,""" _
                    & CsvField(dr.Item("Note1")) & """,""" _
                    & CsvField(dr.Item("Note2")) & """,""" _
                    & CsvField(dr.Item("Note3")) & """,""" _
                    & CsvField(dr.Item("Note4")) & """,""" _
                    & CsvField(dr.Item("Note5")) & """,""" _
                    & dr.Item("MfgExp") & """,""" _
                    & CsvField(dr.Item("NarcType")) & """,""" _
                    & Format(dr.Item("PkgdOn"), Main.strDateFormat & " " & Main.strTimeFormat) & """,""" _
                    & dr.Item("PkgdBy") & """,""" _
                    & dr.Item("Approved") & """,""" _
                    & dr.Item("Rejected") & """,""" _
                    & dr.Item("ApprovedOn") & """,""" _
                    & dr.Item("ApprovedBy") & """,""" _
                    & dr.Item("RejectedReason") & """,""" _
                    & CsvField(dr.Item("RejectedComment")) & """,""" _
                    & dr.Item("QtyLabel") & """,""" _
                    & dr.Item("QtyLog1") & """,""" _
                    & dr.Item("QtyLog2") & """,""" _
                    & CsvField(dr.Item("Label")) & """,""" _
                    & CsvField(dr.Item("Pattern")) & """"

                sw.WriteLine(s)
            Next
            sw.Close()
        End Using

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Opens the compiled help file under Main.strEXEPath at the export page.
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "ExportMenu.htm")
    End Sub

End Class
