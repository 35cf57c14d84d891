''' <summary>
''' Shows a small popup of color swatches and applies the chosen color to whatever the opening
''' button's Tag names: font, line or fill color. On load, the form places itself beside Main's
''' cursor coordinates, translates its captions and takes on Main's dark and light theme colors. A
''' swatch click maps the button's Tag to a Color, writes it to Main.MetaDraw1 and records the color
''' name on matching entries in Main.lstFields, then closes. btnSender must be assigned before the
''' form is shown, because both Load and the click handler read its Tag.
''' </summary>
Public Class frmColor
    ''' <summary>
    ''' Button that opened this menu; its Tag selects the property to set and builds the title text.
    ''' </summary>
    Public btnSender As Button

    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = 1
    Const HTCAPTION As Integer = 2


    ''' <summary>
    ''' Makes the whole form draggable: after default hit testing, a client-area answer is reported
    ''' as caption, so Windows moves the window. The base call must come first so that m.Result
    ''' holds its answer.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg

            Case WM_NCHITTEST

                MyBase.WndProc(m)

                If m.Result = HTCLIENT Then

                    m.Result = HTCAPTION

                End If

            Case Else

                MyBase.WndProc(m)

        End Select

    End Sub

    Private Sub frmColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts the form's top-right corner at Main.curX and Main.curY, so it opens to the left of
        ' that point.
        Top = Main.curY
        Left = Main.curX - Me.Width

        btnBlack.Text = Main.TranslateText(btnBlack.Text)
        btnBlue.Text = Main.TranslateText(btnBlue.Text)
        btnBrown.Text = Main.TranslateText(btnBrown.Text)
        btnCyan.Text = Main.TranslateText(btnCyan.Text)
        btnDarkGray.Text = Main.TranslateText(btnDarkGray.Text)
        btnGray.Text = Main.TranslateText(btnGray.Text)
        btnGreen.Text = Main.TranslateText(btnGreen.Text)
        btnLime.Text = Main.TranslateText(btnLime.Text)
        btnLiteGray.Text = Main.TranslateText(btnLiteGray.Text)
        btnOrange.Text = Main.TranslateText(btnOrange.Text)
        btnPink.Text = Main.TranslateText(btnPink.Text)
        btnPurple.Text = Main.TranslateText(btnPurple.Text)
        btnRed.Text = Main.TranslateText(btnRed.Text)
        btnSilver.Text = Main.TranslateText(btnSilver.Text)
        btnWhite.Text = Main.TranslateText(btnWhite.Text)
        btnYellow.Text = Main.TranslateText(btnYellow.Text)
        Button1.Text = Main.TranslateText(Button1.Text)

        ' For example, a Tag of "Fill Color" gives "Fill Color Menu" before translation.
        btnTitle.Text = Main.TranslateText(btnSender.Tag & " Menu")

        ' The dark theme color fills the form and hover states, and the light one fills the button
        ' faces.
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button1.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' The values are copied into Main before Close so they outlive the closed window and are
        ' available when it reopens.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    ''' <summary>
    ''' The title bar button doubles as a cancel button.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRed.Click, btnBrown.Click, btnPurple.Click, btnBlack.Click, btnBlue.Click, btnGreen.Click, btnYellow.Click, btnPink.Click, btnCyan.Click, btnOrange.Click, btnDarkGray.Click, btnGray.Click, btnLime.Click, btnLiteGray.Click, btnSilver.Click, btnWhite.Click
        Dim selColor As Color
        Dim x As Short

        ' If no Tag matches, selColor keeps its default Color.Empty. The "Dark Gray" and "Light
        ' Gray" swatches use explicit opaque RGB values (64 and 224 per channel) rather than the
        ' framework's colors of those names.
        Select Case CType(sender, Button).Tag
            Case "Pink"
                selColor = Color.Pink
            Case "Red"
                selColor = Color.Red
            Case "Orange"
                selColor = Color.Orange
            Case "Yellow"
                selColor = Color.Yellow
            Case "Purple"
                selColor = Color.Purple
            Case "Brown"
                selColor = Color.Brown
            Case "Blue"
                selColor = Color.Blue
            Case "Cyan"
                selColor = Color.Cyan
            Case "Black"
                selColor = Color.Black
            Case "Gray"
                selColor = Color.Gray
            Case "Silver"
                selColor = Color.Silver
            Case "White"
                selColor = Color.White
            Case "Green"
                selColor = Color.Green
            Case "Lime"
                selColor = Color.Lime
            Case "Dark Gray"
                selColor = Color.FromArgb(255, 64, 64, 64)
            Case "Light Gray"
                selColor = Color.FromArgb(255, 224, 224, 224)
        End Select

        ' Fields are matched by CurrentID against MetaDraw1.Current, and they store the color's
        ' Tag string, not the Color value.
        Select Case btnSender.Tag
            Case "Font Color"
                Main.MetaDraw1.TextColor = selColor
                For x = 0 To (Main.lstFields.Count - 1)
                    If Main.lstFields.Item(x).CurrentID = Main.MetaDraw1.Current Then
                        Main.lstFields.Item(x).FontColor = CStr(CType(sender, Button).Tag)
                        ' A "Control-C" field also recolors every field whose Data equals the
                        ' current ID as text. MetaDraw1.Current moves to each such field so that
                        ' TextColor applies to it, which also changes what later outer iterations
                        ' compare against.
                        If Main.lstFields.Item(x).Type = "Control-C" Then
                            For z As Short = 0 To (Main.lstFields.Count - 1)
                                If Main.lstFields.Item(z).Data = Main.MetaDraw1.Current.ToString Then
                                    Main.lstFields.Item(z).FontColor = CStr(CType(sender, Button).Tag)
                                    Main.MetaDraw1.Current = Main.lstFields.Item(z).CurrentID
                                    Main.MetaDraw1.TextColor = selColor
                                    Main.MetaDraw1.ObjSelected = False
                                End If
                            Next
                        End If
                    End If
                Next
            ' The line and fill cases update only entries that match the current object and have
            ' no linked-field pass.
            Case "Line Color"
                Main.MetaDraw1.LineColor = selColor
                For x = 0 To (Main.lstFields.Count - 1)
                    If Main.lstFields.Item(x).CurrentID = Main.MetaDraw1.Current Then
                        Main.lstFields.Item(x).FontColor = CStr(CType(sender, Button).Tag)
                    End If
                Next
            Case "Fill Color"
                Main.MetaDraw1.FillColor = selColor
                For x = 0 To (Main.lstFields.Count - 1)
                    If Main.lstFields.Item(x).CurrentID = Main.MetaDraw1.Current Then
                        Main.lstFields.Item(x).BackColor = CStr(CType(sender, Button).Tag)
                    End If
                Next
        End Select
        ' The form closes after any swatch, even when btnSender's Tag matches no case.
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The path is joined directly, so strEXEPath needs a trailing separator for the help file
        ' to be found.
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "FontColorMenu.htm")
    End Sub


End Class
