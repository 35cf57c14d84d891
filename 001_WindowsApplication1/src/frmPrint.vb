' Lets the user pick a printer, paper source, paper size and, for labels whose name contains
' "Thermal", a thermal type for the label selected in Main, and set how many label and log images
' to print. Load reads the label's saved settings from tblLabelDef, fills the controls, applies
' the theme colours and enables printing by workflow mode and rights. Changing a quantity updates
' the total, which in turn updates the sheet count. Print and Preview check the selections, write
' them back to the same row and close. The caller learns the outcome from the public flags, and
' blnFixedLog has to be set before the form loads to take effect.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows.Forms

Public Class frmPrint
    ''' <summary>
    ''' Load sets blnPrint, blnPreview and blnSubmit to False, and at most one of them becomes True
    ''' before a button closes the form. Closing through the title button leaves all three False.
    ''' </summary>
    Public blnPrint As Boolean
    Public blnPreview As Boolean
    Public blnSubmit As Boolean
    Public blnPrintFromSubmit As Boolean
    Public blnMultiPrint As Boolean
    Public blnFixedLog As Boolean
    ''' <summary>
    ''' Filled from the label row's AlignLabelLeft and AlignLabelTop columns during Load.
    ''' </summary>
    Public intPrintLeftMargin As Integer
    Public intPrintTopMargin As Integer
    Public strLabelFileName As String

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    ''' <summary>
    ''' Reports client-area hit tests as caption hits, so the window can be dragged by pressing
    ''' anywhere on its client area.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' The base handler must run first so that m.Result holds the real hit-test code
                ' before it is replaced.
                If CInt(m.Result) = HTCLIENT Then m.Result = New IntPtr(HTCAPTION)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    ''' <summary>
    ''' This is also the CancelButton, so Esc closes the form without setting any result flag.
    ''' </summary>
    Private Sub btntitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        blnPrint = False
        Me.Close()
    End Sub

    Private Sub frmPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form at the cursor position stored in Main, centred vertically on it. For
        ' example, curY 500 and Height 300 give Top 350.
        Me.Top = Main.curY - Me.Height / 2
        Me.Left = Main.curX

        Dim strSQL As String
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim objRow As DataRow

        ' The picture is scaled to fit while it loads, then the mode is switched to Resize after
        ' the loop.
        mdwPrintMenu.AutoScale = WELRONEX.MetaDraw.AutoScaleMode.FitToWindow

        lblLabelName.Text = Main.cboTBLabel.Text

        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        btnPrint.Text = Main.TranslateText(btnPrint.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button4.Text = Main.TranslateText(Button4.Text)
        btnAlign.Text = Main.TranslateText(btnAlign.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        Label4.Text = Main.TranslateText(Label4.Text)
        Label5.Text = Main.TranslateText(Label5.Text)
        Label6.Text = Main.TranslateText(Label6.Text)
        Label7.Text = Main.TranslateText(Label7.Text)
        Label8.Text = Main.TranslateText(Label8.Text)
        Button5.Text = Main.TranslateText(Button5.Text)

        ' The printer list must exist before the saved printer name is assigned below.
        Load_Printers()

        ' Get location of Label
        strSQL = "SELECT * FROM tblLabelDef WHERE Name = ?;"
        da = New OleDbDataAdapter(strSQL, Main.conn)
        ' OleDb binds "?" placeholders by position, so the parameter name is ignored and only the
        ' order counts.
        da.SelectCommand.Parameters.AddWithValue("@Name", Main.cboTBLabel.Text)
        ds = New DataSet 'Fill Dataset with the records from the database
        da.Fill(ds, "tblLabelDef")
        ' Normally one row matches the label name. With no row, the controls keep their designer
        ' values. With several rows, the last one wins.
        For Each objRow In ds.Tables("tblLabelDef").Rows
            strLabelFileName = objRow("FileName")
            ' The preview image is read from Resource\InUse-<FileName>.png under the executable
            ' path.
            mdwPrintMenu.LoadPicture(Main.strEXEPath & "Resource\" & "InUse-" & strLabelFileName & ".png", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.PNG)
            intPrintLeftMargin = objRow("AlignLabelLeft")
            intPrintLeftMargin = objRow("AlignLabelLeft")
            intPrintTopMargin = objRow("AlignLabelTop")

            ' The printer is assigned before paper and size. If this selects a list item and
            ' raises SelectedIndexChanged, Load_Paper refills the paper and size lists before
            ' their saved values are assigned.
            cboPrinter.Text = objRow("Printer")
            cboPaper.Text = objRow("PaperSource")
            cboSize.Text = objRow("Size")
            cboThermalType.Text = objRow("ThermalType")

            ' InStr returns the match position, and any nonzero position counts as True. The
            ' thermal type controls appear only for labels whose name contains "Thermal".
            If InStr(Main.cboTBLabel.Text, "Thermal") Then
                cboThermalType.Visible = True
                Label9.Visible = True
            Else
                cboThermalType.Visible = False
                Label9.Visible = False
            End If
        Next

        mdwPrintMenu.AutoScale = WELRONEX.MetaDraw.AutoScaleMode.Resize
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        mdwPrintMenu.FillColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        btnPrint.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnAlign.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button4.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        tlpPrinter.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' With a fixed log count, the log spinners are locked, and Calc_Total leaves their values
        ' out of the total.
        If blnFixedLog Then
            nudLog1.Enabled = False
            nudLog2.Enabled = False

            nudLog1.Increment = 0
            nudLog2.Increment = 0
        Else
            nudLog1.Enabled = True
            nudLog2.Enabled = True

            nudLog1.Increment = 1
            nudLog2.Increment = 1
        End If

        ' CheckRights results above 1 disable printing. Create and Pre-Check both check the
        ' "Pre-Check" right. Any other mode keeps the designer settings.
        Select Case Main.strMode
            Case "Create"
                If Main.CheckRights("Workflow", "Pre-Check") > 1 Then
                    btnPrint.Enabled = False
                Else
                    btnPrint.Enabled = True
                End If
                tlpWork.Enabled = True
                Button4.Visible = Main.blnStepPrint
                blnPrintFromSubmit = False
            Case "Print"
                If Main.CheckRights("Workflow", "Print") > 1 Then
                    btnPrint.Enabled = False
                Else
                    btnPrint.Enabled = True
                End If
                tlpWork.Enabled = False
                Button4.Visible = False
                blnPrintFromSubmit = True
            Case "Pre-Check"
                If Main.CheckRights("Workflow", "Pre-Check") > 1 Then
                    btnPrint.Enabled = False
                Else
                    btnPrint.Enabled = True
                End If
                tlpWork.Enabled = True
                Button4.Visible = True
                blnPrintFromSubmit = True
        End Select

        ' Setup tooltips
        Dim toolTip1 As New ToolTip()
        toolTip1.SetToolTip(btnPrint, Main.TranslateText("Print this label"))
        toolTip1.SetToolTip(Button2, Main.TranslateText("Preview this label"))
        toolTip1.SetToolTip(Button4, Main.TranslateText("Submit this label for approval/printing"))
        toolTip1.SetToolTip(btnAlign, Main.TranslateText("Set the alignment for this label"))
        toolTip1.SetToolTip(Button5, Main.TranslateText("Display Help for Print Menu"))

        toolTip1.SetToolTip(nudLabel, Main.TranslateText("Number of Labels images (doses) to print"))
        toolTip1.SetToolTip(nudLog1, Main.TranslateText("Number of Log 1 images to print"))
        toolTip1.SetToolTip(nudLog2, Main.TranslateText("Number of Log 2 images to print"))
        toolTip1.SetToolTip(nudTotal, Main.TranslateText("Total number of labels"))
        toolTip1.SetToolTip(nudPages, Main.TranslateText("Total number of sheets"))

        ' Esc acts as the title button and Enter as Print.
        Me.CancelButton = btnTitle
        Me.AcceptButton = btnPrint

        ' Reset on every load, so the flags a caller reads after closing reflect only this showing
        ' of the form.
        blnPrint = False
        blnPreview = False
        blnSubmit = False

        ' If the ShowMe wizard is active then reposition it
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
    ''' Lists every installed printer in the order the system reports them.
    ''' </summary>
    Private Sub Load_Printers()
        Dim i As Integer
        Dim strPrinter As String

        cboPrinter.Items.Clear()

        For i = 0 To Printing.PrinterSettings.InstalledPrinters.Count - 1
            strPrinter = Printing.PrinterSettings.InstalledPrinters(i)
            cboPrinter.Items.Add(strPrinter)
        Next
    End Sub

    ''' <summary>
    ''' Setting PrinterName makes the PrinterSettings report that printer's own sources and sizes.
    ''' Both lists are cleared first so entries from different printers never mix.
    ''' </summary>
    Private Sub Load_Paper()
        Dim printDoc As New PrinterSettings()
        Dim paperSource As PaperSource
        Dim paperSize As PaperSize

        cboPaper.Items.Clear()
        cboSize.Items.Clear()

        printDoc.PrinterName = cboPrinter.Text
        For Each paperSource In printDoc.PaperSources
            cboPaper.Items.Add(paperSource.SourceName)
        Next
        For Each paperSize In printDoc.PaperSizes
            cboSize.Items.Add(paperSize.PaperName)
        Next
    End Sub

    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

    Private Sub nud_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudLabel.GotFocus, nudLog1.GotFocus, nudLog2.GotFocus
        ' Selects every digit of the current value so that typing replaces it. For example, a
        ' value of 12 selects 2 characters.
        CType(sender, NumericUpDown).Select(0, Len(CType(sender, NumericUpDown).Value.ToString))
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudLabel.ValueChanged, nudLog1.ValueChanged, nudLog2.ValueChanged
        Calc_Total()
        SaveLogValues()
    End Sub

    Private Sub SaveLogValues()
    End Sub

    ''' <summary>
    ''' The total is the label count plus both log counts, unless the log count is fixed. For
    ''' example, 10 + 2 + 2 gives 14. Assigning nudTotal.Value raises nudTotal_ValueChanged, which
    ''' recalculates the sheet count. The sum must stay within nudTotal's Minimum and Maximum, or
    ''' NumericUpDown throws.
    ''' </summary>
    Private Sub Calc_Total()
        nudTotal.Enabled = True
        nudPages.Enabled = True

        nudTotal.Value = nudLabel.Value
        If Not blnFixedLog Then
            nudTotal.Value = nudTotal.Value + nudLog1.Value + nudLog2.Value
        End If

        nudTotal.Enabled = False
        nudPages.Enabled = False
    End Sub

    ''' <summary>
    ''' Works out the sheets needed by raising a threshold one page capacity at a time, which
    ''' amounts to rounding total / intQtyPerPage up with a minimum of 1. With 10 per page and 25
    ''' labels, the threshold goes 10, 20, 30, giving 3 pages. A total of 0 still gives 1. The loop
    ''' ends only if Main.intQtyPerPage is positive.
    ''' </summary>
    Private Sub nudTotal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTotal.ValueChanged
        Dim shtPages As Int16
        Dim shtLabels As Int16
        Dim shtThreshold As Int16

        shtLabels = nudTotal.Value
        shtPages = 1
        shtThreshold = Main.intQtyPerPage

        Do Until shtLabels <= shtThreshold
            shtPages = shtPages + 1
            shtThreshold = shtThreshold + Main.intQtyPerPage
        Loop

        nudPages.Value = shtPages
    End Sub


    ''' <summary>
    ''' Writes the chosen printer, paper, size, log counts and thermal type back to the row for the
    ''' current label name. The parameters are added in the same order as the "?" markers, which
    ''' OleDb requires. Main.conn must already be open.
    ''' </summary>
    Private Sub Save_Printer()
        Dim strSQL As String
        Dim cmd As OleDbCommand

        strSQL = "UPDATE tblLabelDef SET "
        strSQL = strSQL & "[Printer] = ?, "
        strSQL = strSQL & "[PaperSource] = ?, "
        strSQL = strSQL & "[Size] = ?, "
        strSQL = strSQL & "[Log1] = ?, "
        strSQL = strSQL & "[Log2] = ?, "
        strSQL = strSQL & "[ThermalType] = ? "
        strSQL = strSQL & "WHERE [Name] = ?;"
        cmd = New OleDbCommand(strSQL, Main.conn)
        cmd.Parameters.AddWithValue("@Printer", cboPrinter.Text)
        cmd.Parameters.AddWithValue("@PaperSource", cboPaper.Text)
        cmd.Parameters.AddWithValue("@Size", cboSize.Text)
        cmd.Parameters.AddWithValue("@Log1", nudLog1.Value)
        cmd.Parameters.AddWithValue("@Log2", nudLog2.Value)
        cmd.Parameters.AddWithValue("@ThermalType", cboThermalType.Text)
        cmd.Parameters.AddWithValue("@Name", Main.cboTBLabel.Text)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' One handler serves all five buttons and chooses the action by the button's Tag. The button
    ''' stays dark while its action runs and turns white afterwards.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click, Button2.Click, btnAlign.Click, Button4.Click, Button5.Click
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Select Case CType(sender, Button).Tag
            Case "Print"
                ' Selections are checked in order: printer, paper, size, then thermal type when it
                ' is visible. The first missing one shows a message and leaves the form open.
                If cboPrinter.SelectedIndex = -1 Then
                    MsgBox(Main.TranslateText("Please select a Printer."), vbOKOnly, "MILT 3.0")
                ElseIf cboPaper.SelectedIndex = -1 Then
                    MsgBox(Main.TranslateText("Please select a Paper Source."), vbOKOnly, "MILT 3.0")
                ElseIf cboSize.SelectedIndex = -1 Then
                    MsgBox(Main.TranslateText("Please select a Paper Size."), vbOKOnly, "MILT 3.0")
                ElseIf cboThermalType.Visible = True AndAlso cboThermalType.SelectedIndex = -1 Then
                    MsgBox(Main.TranslateText("Please select a Thermal Printer Type."), vbOKOnly, "MILT 3.0")
                Else
                    ' Settings are saved only after every check passes, then the result flag is
                    ' set and the form closes.
                    Save_Printer()
                    blnPrint = True
                    Me.Close()
                End If
            Case "Preview"
                If cboPrinter.SelectedIndex = -1 Then
                    MsgBox(Main.TranslateText("Please select a printer."), vbOKOnly, "MILT 3.0")
                ElseIf cboPaper.SelectedIndex = -1 Then
                    MsgBox(Main.TranslateText("Please select a Paper Source."), vbOKOnly, "MILT 3.0")
                ElseIf cboSize.SelectedIndex = -1 Then
                    MsgBox(Main.TranslateText("Please select a Paper Size."), vbOKOnly, "MILT 3.0")
                ElseIf cboThermalType.Visible = True AndAlso cboThermalType.SelectedIndex = -1 Then
                    MsgBox(Main.TranslateText("Please select a Thermal Printer Type."), vbOKOnly, "MILT 3.0")
                Else
                    Save_Printer()
                    blnPreview = True
                    Me.Close()
                End If
            Case "Align"
                ' The form turns partly transparent while the alignment dialog is open modally,
                ' and is restored when the dialog returns.
                Me.Opacity = 0.75
                Me.Refresh()
                frmAlign.ShowDialog()
                Me.Opacity = 1
            Case "Submit"
                ' Submit closes without checking or saving the printer settings.
                blnSubmit = True
                Me.Close()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "PrintMenu.htm")

        End Select
        CType(sender, Button).BackColor = Color.White
    End Sub

    Private Sub btnAlign_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAlign.MouseDown
        ' Records where the button was pressed, in the same Main fields that Load uses to position
        ' a form. MouseDown fires before Click, so the values are current when the alignment
        ' dialog opens.
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y
    End Sub

    Private Sub cboPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrinter.SelectedIndexChanged
        ' Changing the printer reloads that printer's paper sources and sizes.
        Load_Paper()
    End Sub

    Private Sub nudMulti_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

End Class
