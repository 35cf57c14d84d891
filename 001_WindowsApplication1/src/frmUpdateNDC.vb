Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Replaces the local NDC database (Main.strPathLocal &amp; Main.strNDCFile) with the network copy, as
''' Main.CheckNDC does at start-up, or with an MDNDC.mdb file the user chooses. Main.connNDC_FDA is
''' closed for the copy and opened again on the local file. A chosen file gets today's date in
''' tblNDCDate, so CheckNDC does not replace it with an older network copy.
''' </summary>
Public Class frmUpdateNDC
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' Client-area hits are reported as caption hits, so the borderless form can be dragged from
    ''' anywhere.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmUpdateNDC_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The form is centred vertically on the last point stored in Main.curX and Main.curY;
        ' frmTools's Button_MouseDown stores such a point.
        Me.Top = Main.curY - Me.Height / 2
        Me.Left = Main.curX

        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' Both dates are read before the form is shown, and Network is enabled only when there is
        ' a separate network folder.
        Show_Dates()

        ' While ShowMe runs, its window's position, list entry and step, lowered by one, are kept
        ' in Main before frmShowMeTop is closed and shown again.
        If Main.blnShowMeActive Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()

        Select Case CType(sender, Button).Tag
            Case "Network"
                ' A network copy keeps its own date (blnStamp False), so the local file then shows
                ' the same date as the network file.
                Update_NDC(Main.strPathNet & Main.strNDCFile, False)
            Case "File"
                Dim dlgOpenFile As New OpenFileDialog
                ' Any .mdb file can be chosen; Update_NDC rejects one that has no readable
                ' tblNDCDate.
                dlgOpenFile.Filter = "NDC Database (MDNDC.mdb)|*.mdb"
                dlgOpenFile.InitialDirectory = Main.strPathLocal
                If dlgOpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' A chosen file is stamped with today's date once it has been copied.
                    Update_NDC(dlgOpenFile.FileName, True)
                End If
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "UpdateNDCMenu.htm")
        End Select
        Me.Opacity = 1.0

        CType(sender, Button).BackColor = Color.White
    End Sub

    Private Sub Show_Dates()
        lblLocalDate.Text = Format_NDCDate(Read_NDCDate(Main.strPathLocal & Main.strNDCFile))
        ' With one data folder there is no separate network copy.
        If Main.strPathNet <> Main.strPathLocal Then
            lblNetDate.Text = Format_NDCDate(Read_NDCDate(Main.strPathNet & Main.strNDCFile))
            Button1.Enabled = True
        Else
            lblNetDate.Text = Main.TranslateText("(same as local)")
            Button1.Enabled = False
        End If
    End Sub

    Private Function Format_NDCDate(ByVal datNDC As Date) As String
        ' A Date compared with Nothing tests for the default Date value, so an empty, missing or
        ' unreadable tblNDCDate shows as not found.
        If datNDC = Nothing Then Return Main.TranslateText("(not found)")
        Return Format(datNDC, Main.strDateFormat)
    End Function

    ''' <summary>
    ''' The last tblNDCDate row of an NDC database, as CheckNDC reads it; Nothing when the file is
    ''' missing or is no NDC database.
    ''' </summary>
    Private Function Read_NDCDate(ByVal strFile As String) As Date
        Dim connNDC As New OleDbConnection
        Dim datNDC As Date = Nothing
        ' A missing file gives Nothing without opening a connection.
        If Not File.Exists(strFile) Then Return Nothing
        Try
            connNDC.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFile
            connNDC.Open()
            Dim da As New OleDbDataAdapter("SELECT * FROM tblNDCDate;", connNDC)
            Dim ds As New DataSet
            da.Fill(ds, "tblNDCDate")
            ' The last row wins; with no rows datNDC stays at its default and reads as not found.
            For Each recs As DataRow In ds.Tables("tblNDCDate").Rows
                datNDC = recs.Item("NDCDate")
            Next
        Catch
            ' Any failure, such as a file that will not open, no tblNDCDate table or a null date,
            ' gives the not-found value.
            datNDC = Nothing
        Finally
            ' Runs on every path, including a failed Open; closing a connection that never opened
            ' is allowed.
            connNDC.Close()
        End Try
        Return datNDC
    End Function

    Private Sub Update_NDC(ByVal strSource As String, ByVal blnStamp As Boolean)
        Dim strLocal As String = Main.strPathLocal & Main.strNDCFile
        Dim cmd As OleDbCommand
        Dim blnCopied As Boolean = False

        ' Paths are compared as text with case ignored, so only the same spelling of the local
        ' path is caught here.
        If String.Compare(strSource, strLocal, True) = 0 Then
            MsgBox(Main.TranslateText("This is the local NDC database already."), MsgBoxStyle.Information, "NDC Update")
            Exit Sub
        End If
        ' The source is checked before the shared connection is closed, so a rejected file leaves
        ' the local database and Main.connNDC_FDA untouched.
        If Read_NDCDate(strSource) = Nothing Then
            MsgBox(Main.TranslateText("This file is not an NDC database:") & vbCrLf & vbCrLf & strSource, MsgBoxStyle.Critical, "NDC Update")
            Exit Sub
        End If

        ' The local file is not held open during the overwrite; either way the connection (on the
        ' local NDC database since CheckNDC) is opened again.
        Main.connNDC_FDA.Close()
        Try
            My.Computer.FileSystem.CopyFile(strSource, strLocal, True)
            blnCopied = True
        Catch ex As Exception
            MsgBox(Main.TranslateText("The NDC database could not be copied.") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "NDC Update")
        End Try
        ' The connection is reopened whether or not the copy worked; after a failure it points to
        ' the unchanged local file.
        Main.connNDC_FDA.Open()
        If Not blnCopied Then Exit Sub

        If blnStamp Then
            ' Without a WHERE clause every row gets the new date, so the last row that
            ' Read_NDCDate and CheckNDC read holds it. An empty table gives 0 affected rows, and
            ' then one row is inserted.
            cmd = New OleDbCommand("UPDATE tblNDCDate SET [NDCDate] = ?;", Main.connNDC_FDA)
            cmd.Parameters.AddWithValue("@NDCDate", Today)
            If cmd.ExecuteNonQuery() = 0 Then
                cmd = New OleDbCommand("INSERT INTO tblNDCDate ([NDCDate]) VALUES (?);", Main.connNDC_FDA)
                cmd.Parameters.AddWithValue("@NDCDate", Today)
                cmd.ExecuteNonQuery()
            End If
        End If

        ' The labels are refreshed so the new local date is shown before the message appears.
        Show_Dates()
        MsgBox(Main.TranslateText("The NDC database has been updated."), MsgBoxStyle.Information, "NDC Update")
    End Sub

End Class
