' Lists the reports from tblReports in a grid and, on a button press, fills dsReport from the
' query held in strReportFilter before handing control to frmReport for printing or previewing.
' Load places the form at Main.curX/curY, translates and colours the controls, then binds the
' list. Other code must set strReportFilter before a Print or Preview click, because Create_Data
' runs it as SQL. Create_Data also sets strReportName from the selected row before frmReport is
' called.
Imports System.Data.OleDb
Public Class frmReportList
    Dim bindingSource1 As New BindingSource()
    Public strReportFilter As String
    Public adpReport As OleDbDataAdapter
    Public dsReport As New DataSet()
    Public strReportName As String
    Private Const WM_NCHITTEST As Integer = 132
    Private Const HTCLIENT As Integer = 1
    Private Const HTCAPTION As Integer = 2
    ''' <summary>
    ''' The base handler runs first so the hit-test result exists. A client-area result is then
    ''' reported as caption, so dragging anywhere inside the form moves the window. All other
    ''' results pass through unchanged.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If CInt(m.Result) = HTCLIENT Then
                    m.Result = HTCAPTION
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        ' Close the form.
        Me.Close()
    End Sub

    Private Sub frmReportList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is centred vertically on Main.curY, with its left edge at Main.curX. For
        ' example, with curY 400 and Height 300, Top becomes 250.
        Me.Top = Main.curY - (Me.Height / 2)
        Me.Left = Main.curX

        ' Translate Button text
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button5.Text = Main.TranslateText(Button5.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        ' Set colours of titlebar, titles and background
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        Load_Reports()

        ' Are we in ShowMe mode
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

    End Sub

    Private Sub Load_Reports()
        Const strQuery As String = _
            "SELECT [Title] AS [Report Name], [FileName] FROM tblReports ORDER BY [Title];"
        Dim dataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strQuery, Main.conn)
        Dim dsReportList As New DataSet

        dataAdapter.Fill(dsReportList, "tblReports")
        ' The grid binds to this separate table, filled from the same query.
        Dim table As DataTable = New DataTable("tblReports")
        dataAdapter.Fill(table)
        bindingSource1.DataSource = table
        dgvList.DataSource = bindingSource1
        dgvList.RowHeadersVisible = False
        dgvList.ColumnHeadersVisible = False
        ' Column 0 is the Title alias, stretched to the grid width. Column 1 is FileName, hidden
        ' but still read by Create_Data.
        dgvList.Columns(0).Width = dgvList.Width
        dgvList.Columns(1).Visible = False
    End Sub


    ''' <summary>
    ''' Actions are chosen by the button's Tag, not its name. The button stays dark while the action
    ''' runs and turns white afterwards.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button5.Click
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Select Case CType(sender, Button).Tag
            Case "Print"
                Create_Data()
                frmReport.ConfigureCrystalReports()
                frmReport.CrystalReportViewer1.PrintReport()
                ' Emptied as frmReport's closing does, so the next report does not repeat these rows.
                dsReport.Clear()

            Case "Preview"
                Create_Data()

                ' This form is dimmed while frmReport runs modally. ShowDialog blocks until that
                ' form closes, and then full opacity is restored.
                Me.Opacity = 0.75
                Me.Refresh()
                frmReport.ShowDialog()
                Me.Opacity = 1


            Case "Import"
                MsgBox("You are enjoying a pre-release Demo of MILT 3.0" & vbCrLf & _
                "This feature will be enabled in the full version.", MsgBoxStyle.OkOnly, "Pre-release Demo MILT 3.0")

            Case "Help"
                ' The help file path is relative to Main.strEXEPath.
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "ReportsMenu.htm")

        End Select
        CType(sender, Button).BackColor = Color.White
    End Sub


    ''' <summary>
    ''' Existing tblLog rows are cleared first, because Fill appends to a table that already exists.
    ''' strReportName comes from the hidden FileName cell of the current grid row.
    ''' </summary>
    Private Sub Create_Data()
        ' Fill the dataset adapter with the Query data
        adpReport = New OleDbDataAdapter(strReportFilter, Main.conn)
        If dsReport.Tables.Contains("tblLog") Then dsReport.Tables("tblLog").Clear()
        adpReport.Fill(dsReport, "tblLog")
        strReportName = dgvList.CurrentRow.Cells(1).Value


    End Sub

End Class
