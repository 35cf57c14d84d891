Imports System.Data.OleDb
''' <summary>
''' Printer offset of the label stock chosen in frmPrint. Form1 shifts the report margins by
''' frmPrint.intPrintTopMargin / intPrintLeftMargin times 45 twips (1/32 inch); Save keeps the
''' values in tblLabelDef.AlignLabelTop / AlignLabelLeft, which frmPrint reads on load.
''' </summary>
Public Class frmAlign
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    ''' <summary>
    ''' Makes the borderless form draggable from any empty spot.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If CInt(m.Result) = HTCLIENT Then m.Result = New IntPtr(HTCAPTION)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmAlign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Placed like frmPrint, at the point where Align was pressed.
        Me.Top = Main.curY - Me.Height / 2
        Me.Left = Main.curX

        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' The stock is the one frmPrint shows; its offsets are those frmPrint loaded or last saved.
        lblLabelName.Text = frmPrint.lblLabelName.Text
        nudTop.Value = Math.Max(nudTop.Minimum, Math.Min(nudTop.Maximum, frmPrint.intPrintTopMargin))
        nudLeft.Value = Math.Max(nudLeft.Minimum, Math.Min(nudLeft.Maximum, frmPrint.intPrintLeftMargin))

        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Select Case CType(sender, Button).Tag
            Case "Save"
                Save_Align()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "AlignMenu.htm")
        End Select
        CType(sender, Button).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The stock is matched by name, as frmPrint.Save_Printer does. frmPrint takes the new offsets
    ''' at once, so the next print or preview is shifted.
    ''' </summary>
    Private Sub Save_Align()
        Dim cmd As OleDbCommand

        cmd = New OleDbCommand("UPDATE tblLabelDef SET [AlignLabelLeft] = ?, [AlignLabelTop] = ? WHERE [Name] = ?;", Main.conn)
        cmd.Parameters.AddWithValue("@AlignLabelLeft", CInt(nudLeft.Value))
        cmd.Parameters.AddWithValue("@AlignLabelTop", CInt(nudTop.Value))
        cmd.Parameters.AddWithValue("@Name", Main.cboTBLabel.Text)
        cmd.ExecuteNonQuery()

        frmPrint.intPrintLeftMargin = CInt(nudLeft.Value)
        frmPrint.intPrintTopMargin = CInt(nudTop.Value)
        Me.Close()
    End Sub

End Class
