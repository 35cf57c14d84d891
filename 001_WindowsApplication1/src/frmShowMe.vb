' Shows a list of titles from tblShowMe where Process = 1 and passes the hidden ID of the chosen
' row to Main.ShowMeOpen, then closes. Position, colours, the database connection and the
' Next/Back actions all come from Main, so Main must have them set before this form loads. A row
' can be opened with the Tag "Select" button, the Enter key or a double-click, and the "Help" tag
' opens a help topic.
Imports System.Data.OleDb
Public Class frmShowMe
    Inherits System.Windows.Forms.Form

    Const WM_NCHITTEST As Integer = &H84I
    Const HTCLIENT As Integer = &H1I
    Const HTCAPTION As Integer = &H2I

    Private bindingSource1 As New BindingSource
    ''' <summary>
    ''' Calls the base handler first so m.Result holds Windows' hit-test answer. Changing HTCLIENT
    ''' to HTCAPTION makes a press anywhere in the client area act like the title bar, so the form
    ''' can be dragged by its body.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then m.Result = HTCAPTION

            Case Else
                MyBase.WndProc(m)
                Exit Select
        End Select
    End Sub
    

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("TEST")
        Select Case DirectCast(sender, Button).Tag
            Case "Select"
                Main.ShowMeOpen(CShort(dgvList.CurrentRow.Cells(1).Value))
                Me.Close()
        End Select
    End Sub

    Private Sub frmShowMe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = Main.curY
        Me.Left = Main.curX

        ' The dark colour is used for the background and all button hover states, and the light
        ' colour for the title button and work panel.
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button4.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        Load_Dictionary()

        ' Enter acts as the select button, and Escape acts as btnTitle, which closes the form.
        AcceptButton = Button1
        CancelButton = btnTitle

        ' When a Show Me session is active, frmShowMeTop's position and selected index are copied
        ' into Main and intShowMeStep is lowered by one before that form is closed and shown
        ' again.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        Dim ShowMeToolTip As New System.Windows.Forms.ToolTip
        ShowMeToolTip.SetToolTip(Me.btnTitle, "Close Show Me Menu")
        ShowMeToolTip.SetToolTip(Me.btnBack, "<< Back")
        ShowMeToolTip.SetToolTip(Me.btnNext, "Next >>")
        ShowMeToolTip.SetToolTip(Me.Button1, "Display the selected Show Me!")
        ShowMeToolTip.SetToolTip(Me.Button5, "Display Help for Show Me Menu")
        ShowMeToolTip.SetToolTip(Me.dgvList, "Choose Show Me to display")
    End Sub

    ''' <summary>
    ''' Next is forwarded to Main's handler only while Main's own button is enabled.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If Main.btnShowMeNext.Enabled = True Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If Main.btnShowMeBack.Enabled = True Then
            ' Passes btnShowMeBack as the sender, so Main's handler tells Back from Next by the
            ' sender.
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

    Private Sub Load_Dictionary()
        ' Column 0 is the visible title and column 1 is the ID that the selection handlers read
        ' with Cells(1).
        Dim strSQL As String = "SELECT [Title] AS [Show Me How To], [ID] FROM tblShowMe WHERE Process = 1 ORDER BY [Title];"
        Dim dadShowMe As New OleDb.OleDbDataAdapter(strSQL, Main.conn)

        Dim dtsShowMe As New DataSet()
        dadShowMe.Fill(dtsShowMe, "tblShowMe")

        Dim dtShowMe As New DataTable("tblShowMe")
        dadShowMe.Fill(dtShowMe)

        ' The grid is bound to the DataTable through bindingSource1.
        bindingSource1.DataSource = dtShowMe
        dgvList.DataSource = bindingSource1

        dgvList.RowHeadersVisible = False
        dgvList.ColumnHeadersVisible = False
        ' The title fills the grid width and the ID column stays hidden.
        dgvList.Columns(0).Width = dgvList.Width
        dgvList.Columns(1).Visible = False
        Return
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, Button1.Click
        Select Case DirectCast(sender, Button).Tag
            Case "Select"
                ' Guards against an empty list. The ID is converted with CShort, so it must fit in
                ' a Short.
                If dgvList.CurrentRow Is Nothing Then Exit Sub
                Main.ShowMeOpen(CShort(dgvList.CurrentRow.Cells(1).Value))
                Me.Close()
            Case "Help"
                ' The help file path is built from Main.strEXEPath.
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "ShowMeMenu.htm")
        End Select
    End Sub

    Private Sub dgvList_CellContentDoubleClick(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvList.CellContentDoubleClick
        ' A double-click on cell content opens the current row directly, without the button.
        Main.ShowMeOpen(CShort(dgvList.CurrentRow.Cells(1).Value))
        Me.Close()
    End Sub

    Private Sub dgvList_KeyDown(ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvList.KeyDown
        ' The Enter key is handled in the grid itself, and only when a row is current.
        If e.KeyCode = Keys.Enter AndAlso dgvList.CurrentRow IsNot Nothing Then
            Main.ShowMeOpen(CShort(dgvList.CurrentRow.Cells(1).Value))
            Me.Close()
        End If
    End Sub
End Class
