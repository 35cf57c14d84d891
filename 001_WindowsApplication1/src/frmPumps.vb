Public Class frmPumps
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ' Make moveable
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                ' The base call must come first so that m.Result holds the default hit-test code.
                MyBase.WndProc(m)
                ' Only hits on the form's own surface are reported as a caption, so dragging the
                ' orange margin moves this borderless form while the buttons still take clicks.
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    ' Close menu if top title bar is clicked
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    ' On Form Load
    Private Sub frmPumps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Initial setup of the form's attributes
        Me.Top = Main.curY
        Me.Left = Main.curX

        ' Set main color scheme of buttons and form
        Button1.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        ' Each colour part must be 0–255, or Color.FromArgb throws.
        Button2.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button3.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        ' Handle settings button availability case rights
        If Main.CheckRights("Rights", "Formulary") > 1 Then
            ' A rights value above 1 disables Settings; 1 or below enables it.
            Button3.Enabled = False
        Else
            Button3.Enabled = True
        End If

        ' Adjust ShowMe top position
        If Main.blnShowMeActive Then
            ' Position, list choice and step are saved before Close so the reopened walkthrough
            ' form can restore them and sit above this menu.
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

    End Sub

    ' Handle all buttons
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button3.Click, Button2.Click, Button1.Click

        ' Set form transparent while another form is open
        Me.Opacity = 0.75
        Me.Refresh()

        ' Set button color to clicked color
        DirectCast(sender, System.Windows.Forms.Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        ' Perform action
        Select Case DirectCast(sender, System.Windows.Forms.Button).Tag
            Case "Verify"
                ' Cleared on every open so a value set elsewhere doesn't carry over.
                frmPumpVerify.blnVerifyFromPrint = False
                ' ShowDialog blocks, so the colour and opacity are restored only after the dialog
                ' closes.
                frmPumpVerify.ShowDialog()
            Case "New"
                frmPumpNew.ShowDialog()
            Case "Settings"
                frmPumpSettings.ShowDialog()
        End Select

        ' Set button color back to original color
        DirectCast(sender, System.Windows.Forms.Button).BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' Set form to non-transparent after other form is closed
        Me.Opacity = 1

    End Sub

    ' Store the mouse pointer location
    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Button3.MouseDown, Button2.MouseDown, Button1.MouseDown

        ' Screen coordinates; Load places the menu at this point.
        Main.curX = Windows.Forms.Cursor.Position.X
        Main.curY = Windows.Forms.Cursor.Position.Y
    End Sub

End Class
