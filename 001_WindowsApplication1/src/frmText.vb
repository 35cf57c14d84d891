' Provides a dialog where the user types fixed text and places it on the shared drawing as a text
' object. On load it sits just left of the point in Main.curX/curY, translates its captions, takes
' Main's dark and light colours, and reopens the show-me window if that is active. Saving adds a
' text object to Main.MetaDraw1 with the typed text and the font chosen in Main's combo boxes. It
' then records a FieldDef for that object in Main.lstFields and closes.
Option Strict Off
Option Explicit On
Public Class frmText

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmText_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Top = Main.curY
        ' Subtracting the width puts the form's right edge at curX; for example, curX 800 and
        ' width 300 give Left 500.
        Me.Left = Main.curX - Me.Width

        Me.btnHelp.Text = Main.TranslateText(Me.btnHelp.Text)
        Me.btnTitle.Text = Main.TranslateText(Me.btnTitle.Text)

        'Button Color Changes
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Me.btnSave.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnSave.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Me.btnHelp.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnHelp.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            ' Position, list selection and a step one lower are copied into Main before the
            ' show-me window is closed and shown again.
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        Me.txtText.Text = Main.TranslateText("Enter Text Here")
        txtText.Select()
        txtText.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' If a step fails, for example on a non-numeric size, it is skipped and the field is still
        ' added and the form closed.
        On Error Resume Next

        Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New System.Drawing.Point(3, 3))
        Main.MetaDraw1.Text = Me.txtText.Text 'Replaces Textbox field
        Main.MetaDraw1.FontSize = Main.cboTBsize.Text 'Changes  font size to selected text box combobox
        Main.MetaDraw1.FontName = Main.cboTBfont.Text 'Changes font to selected font in text box combobox
        ' Besides position and object number, the record stores the fixed values Black, None and
        ' Left.
        Dim temp As FieldDef = New FieldDef(Main.MetaDraw1.Current, 0, Main.intSelectedPatternID, "Text", Me.txtText.Text, Main.MetaDraw1.FontName, Main.MetaDraw1.FontSize, "Black", "None", Main.MetaDraw1.FontBold, Main.MetaDraw1.FontItalic, Main.MetaDraw1.FontUnderline, "Left", Main.MetaDraw1.ObjTop, Main.MetaDraw1.ObjLeft, 0, 0, 0, Main.MetaDraw1.ObjNumber, 0, 0)

        Main.lstFields.Add(temp)
        Me.Close() 'Closes the form
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "FixedTextMenu.htm")
    End Sub
End Class
