''' <summary>
''' Popup help menu that opens at the cursor position stored in Main, translates its button captions
''' through Main.TranslateText and colors itself from Main's shared dark and light palette. The form
''' can be dragged by its body because WndProc reports client-area hit-tests as caption hits. Its
''' buttons open the help file, the support and demo pages, the step-by-step guide window
''' frmShowMeTop, or an information box of configuration paths, and most of them then close and
''' dispose the menu. Loading the menu while the guide is active saves the guide's position and
''' selection into Main and then closes and reshows it.
''' </summary>
Public Class frmHelp

    Const WM_NCHITTEST As Int32 = 132
    Const HTCLIENT As Int32 = 1
    Const HTCAPTION As Int32 = 2

    Protected Overrides Sub WndProc(ByRef m As Message)


        ' The base handler runs first so m.Result holds the normal hit-test. Only HTCLIENT is
        ' rewritten, so a press on empty form area (1) becomes a caption press (2) and dragging
        ' moves the window, while borders keep their own results.
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    ''' <summary>
    ''' The title button also closes the menu. Close ends ShowDialog before Dispose, or Mono leaves the
    ''' other windows disabled.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' curX and curY are set elsewhere in Main; they are read here so the menu appears where it
        ' was invoked.
        Top = Main.curY
        Left = Main.curX

        ' The designer caption is passed to TranslateText and replaced with the result.
        btnAbout.Text = Main.TranslateText(btnAbout.Text)
        btnDemoMovies.Text = Main.TranslateText(btnDemoMovies.Text)
        btnDocumentation.Text = Main.TranslateText(btnDocumentation.Text)
        btnShowMe.Text = Main.TranslateText(btnShowMe.Text)
        btnSupport.Text = Main.TranslateText(btnSupport.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        ' The form takes the dark color, and each button is light with a dark hover color, so a
        ' hovered button matches the form background.
        BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        btnAbout.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnAbout.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        btnDemoMovies.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnDemoMovies.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        btnDocumentation.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnDocumentation.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        btnShowMe.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnShowMe.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        btnSupport.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnSupport.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' The guide window's position, selected index and a step counter lowered by one are
        ' written to Main before the window is closed and shown again.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

    End Sub

    Private Sub btnDocumentation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocumentation.Click
        ' strEXEPath is joined directly to "help\", so it must already end with a path separator.
        Help.ShowHelp(Me, Main.strEXEPath + "help\MILT30.chm", HelpNavigator.Topic, "Home.htm")
    End Sub

    Private Sub btnSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupport.Click
        Process.Start("http://www.zalnotra.com/support")
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnShowMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMe.Click
        ' The guide window is placed at the menu's own cursor position, and blnShowMeActive is set
        ' before it is shown.
        Main.xShowMe = Main.curX
        Main.yShowMe = Main.curY
        Main.blnShowMeActive = True
        frmShowMeTop.Show()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnDemoMovies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDemoMovies.Click
        ' The demo page is opened as a file URL built from strEXEPath, which again needs a
        ' trailing separator.
        Process.Start("file:///" + Main.strEXEPath + "Demo/MILT30-Demo-00.htm")
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        ' The integer settings are joined with & rather than +, because + between a string and a
        ' number would try a numeric addition instead of concatenation.
        MsgBox("Release: 3.0.05e" + vbCrLf + vbCrLf + _
        "CFG File: " + Main.strPathLocal + "MILT30.cfg" + vbCrLf + vbCrLf + _
        "Local DB: " + Main.strDBLocal + vbCrLf + vbCrLf + _
        "Network DB: " + Main.strDBNet + vbCrLf + vbCrLf + _
        "Local Path: " + Main.strPathLocal + vbCrLf + vbCrLf + _
        "Network Path: " + Main.strPathNet + vbCrLf + vbCrLf + _
        "NDC DB: " + Main.strNDCFile + vbCrLf + vbCrLf + _
        "ID DB: " + Main.strLicense + vbCrLf + vbCrLf + _
        "Backup Path: " + Main.strBackupPath + vbCrLf + vbCrLf + _
        "Scheduled Path: " + Main.strBackupSchedulePath + vbCrLf + vbCrLf + _
        "Scheduled Days: " & Main.intBackupScheduleDays & vbCrLf + vbCrLf + _
        "Scheduled Copies: " & Main.intBackupScheduleKeep & vbCrLf + vbCrLf + _
        "Language: " & Main.strLanguage, MsgBoxStyle.Information, _
        "About MILT 3.0")

    End Sub
End Class
