' Shows the auto-text entries from tblAutoText as a borderless popup that the user can drag, and
' appends a chosen entry to a caller's text box. In edit mode it only opens frmAutoTextNED to add,
' change or delete entries. Callers set btnSender and blnEditMode before showing the form. Load
' places the form from Main.curX and Main.curY, applies translated captions and theme colours,
' then calls Load_List to fill the tree. Button_MouseDown writes the cursor position into those
' same Main fields.
Option Explicit On

Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Public Class frmAutoText
    Private intHeight, intWidth As Short
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    Dim bindingSource1 As New BindingSource
    ''' <summary>
    ''' The text box that receives the chosen entry; every selection path casts it with CType, so it
    ''' must be a TextBox whenever selection is possible.
    ''' </summary>
    Public btnSender As Object
    ''' <summary>
    ''' When True the Select button is disabled, and double-click and Enter on the tree do nothing,
    ''' leaving only maintenance actions.
    ''' </summary>
    Public blnEditMode As Boolean
    ''' <summary>
    ''' Base processing runs first so its hit-test result can be read; turning a client-area hit
    ''' into a caption hit lets the user drag the borderless form from any empty client area.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result.ToInt32() = HTCLIENT Then m.Result = New IntPtr(HTCAPTION)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
    Private Sub btnTitle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub
    Private Sub frmAutoText_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If blnEditMode Then
            Button1.Enabled = False
            MsgBox(Main.TranslateText("When accessed from the Tools Menu, you can only maintain your list of Auto-Text entries.") & vbCrLf & vbCrLf & _
            Main.TranslateText("To add Auto-Text to a Data Field:") & vbCrLf & vbCrLf & _
            Main.TranslateText("1. With your cursor in that field, press the 'F12' key on your keyboard") & vbCrLf & _
            Main.TranslateText("2. Select the text you want to insert from the list") & vbCrLf & _
            Main.TranslateText("3. Double-Click the text or press the 'Select' button"), _
            MsgBoxStyle.Information, "MILT 3.0")
        Else
            Button1.Enabled = True
        End If
        ' The offsets put the form just below and left of the last recorded cursor point, e.g.
        ' curX=500 and curY=300 give Left=494 and Top=306.
        Me.Top = Main.curY + 6
        Me.Left = Main.curX - 6
        intHeight = Me.Height
        intWidth = Me.Width

        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button6.Text = Main.TranslateText(Button6.Text)
        Button4.Text = Main.TranslateText(Button4.Text)
        Button5.Text = Main.TranslateText(Button5.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button4.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button6.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        ' The Show Me form's position, selected item and step are saved, with the step moved back
        ' by one, before that form is closed and shown again.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        Me.Load_List()
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch in the ORDER BY sequence; an empty table leaves an empty
    ''' tree.
    ''' </summary>
    Public Sub Load_List()
        Dim dataAdapter As New OleDbDataAdapter("SELECT * FROM tblAutoText ORDER BY AutoText;", Main.conn)
        Dim dataSet As DataSet = New DataSet
        dataAdapter.Fill(dataSet, "tblAutoText")

        tvwList.Nodes.Clear()
        ' intx tracks the index of the node just added, which holds because Clear runs first and
        ' Add appends; each node's Name becomes the row's ID, so entries can be found by key.
        Dim intx As Short = 0
        For Each dataRow As DataRow In dataSet.Tables("tblAutoText").Rows
            tvwList.Nodes.Add(dataRow("AutoText"))
            tvwList.Nodes.Item(intx).Name = dataRow("ID")
            intx = intx + 1
        Next dataRow
        ' Gives the tree focus so Enter and arrow keys act on the list at once.
        tvwList.Select()
    End Sub
    Private Sub tvwList_DoubleClick(sender As Object, e As EventArgs) Handles tvwList.DoubleClick
        If blnEditMode = False AndAlso tvwList.SelectedNode IsNot Nothing Then
            ' The entry is appended to the existing text, not substituted for it.
            CType(btnSender, TextBox).Text = CType(btnSender, TextBox).Text & tvwList.SelectedNode.Text
            Me.Close()
        End If
    End Sub
    Private Sub tvwList_KeyDown(sender As Object, e As KeyEventArgs) Handles tvwList.KeyDown
        If blnEditMode = False AndAlso tvwList.SelectedNode IsNot Nothing Then
            ' Only Enter commits a choice; other keys keep the tree's normal navigation.
            If e.KeyCode = Keys.Return Then
                CType(btnSender, TextBox).Text = CType(btnSender, TextBox).Text & tvwList.SelectedNode.Text
                Me.Close()
            End If
        End If
    End Sub
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles Button2.Click, Button5.Click, _
       Button4.Click, Button1.Click, Button6.Click
        ' The pressed button is darkened and the form dimmed while the action runs. ShowDialog
        ' blocks, so the restore at the end waits until the sub-dialog closes.
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Opacity = 0.75
        Me.Refresh()
        ' The action is chosen by Tag, not Text, so translated captions do not affect dispatch.
        Select Case CType(sender, Button).Tag
            Case "Select"
                ' Exit Select with no selection skips straight to restoring opacity and colour.
                If tvwList.SelectedNode Is Nothing Then Exit Select
                CType(btnSender, TextBox).Text = CType(btnSender, TextBox).Text & tvwList.SelectedNode.Text
                Me.Close()
            Case "New"
                ' The default instance of frmAutoTextNED is set up here, and btnAction.Tag tells
                ' it which operation to perform.
                frmAutoTextNED.btnTitle.Text = Main.TranslateText("New Menu")
                frmAutoTextNED.btnAction.Text = Main.TranslateText("Save New")
                frmAutoTextNED.btnAction.Tag = "Save New"
                frmAutoTextNED.txtAutoText.ReadOnly = False
                frmAutoTextNED.txtAutoText.Text = ""
                frmAutoTextNED.ShowDialog()
            Case "Edit"
                If tvwList.SelectedNode Is Nothing Then Exit Select
                frmAutoTextNED.btnTitle.Text = Main.TranslateText("Edit Menu")
                frmAutoTextNED.btnAction.Text = Main.TranslateText("Save")
                frmAutoTextNED.btnAction.Tag = "Save"
                frmAutoTextNED.txtAutoText.ReadOnly = False
                frmAutoTextNED.txtAutoText.Text = tvwList.SelectedNode.Text
                frmAutoTextNED.ShowDialog()
            Case "Delete"
                If tvwList.SelectedNode Is Nothing Then Exit Select
                frmAutoTextNED.btnTitle.Text = Main.TranslateText("Delete Menu")
                frmAutoTextNED.btnAction.Text = Main.TranslateText("Delete")
                frmAutoTextNED.btnAction.Tag = "Delete"
                ' ReadOnly lets the user see the entry that will be deleted without editing it.
                frmAutoTextNED.txtAutoText.ReadOnly = True
                frmAutoTextNED.txtAutoText.Text = tvwList.SelectedNode.Text
                frmAutoTextNED.ShowDialog()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "AutoText.htm")
        End Select
        Me.Opacity = 1
        CType(sender, Button).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Records the screen cursor position when Button4, Button5 or Button6 is pressed; this form's
    ''' Load reads these values to place itself.
    ''' </summary>
    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseDown, Button5.MouseDown, Button6.MouseDown
        Main.curX = MousePosition.X
        Main.curY = MousePosition.Y
    End Sub
End Class
