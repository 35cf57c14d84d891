''' <summary>
''' Lets the user pick a shape from a borderless palette, adds it to the shared Main.MetaDraw1
''' drawing and records it in Main.lstFields. Each shape button's Tag string selects the shape type.
''' The new object is given default black and yellow styling, and a FieldDef capturing its bounds
''' and number is stored. The palette then closes. On load, the form positions itself next to
''' Main.curX and Main.curY, applies Main's colour scheme and translated captions, and reopens an
''' active show-me guide window.
''' </summary>
Public Class frmShape

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2


    ''' <summary>
    ''' After default processing, a hit test that reports the client area is turned into a caption
    ''' hit. Dragging anywhere on the form's surface therefore moves the window, as a title bar
    ''' would. All other messages pass through unchanged.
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


    'Select a button and create a shape in the layout to be resized and moved by the user
    Private Sub Shape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEllipse.Click, btnLine.Click, btnRectangle.Click, btnRoundedRectangle.Click, btnStar.Click, btnTriangle.Click
        Dim fld As FieldDef

        ' Every shape is placed at 3,3, and only the size arguments differ per type.
        Select Case CType(sender, Button).Tag
            Case "Rectangle"
                Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Rectangle, 3, 3, 100, 50)
            Case "Rounded Rectangle"
                Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.RoundRect, 3, 3, 100, 50)
            Case "Ellipse"
                Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Ellipse, 3, 3, 100, 100)
            Case "Line"
                Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Line, 3, 3, 100, 10)
            Case "Triangle"
                Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Triangle, 3, 3, 100, 100)
            Case "Star"
                Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Star, 3, 3, 100, 100)
        End Select

        Main.MetaDraw1.LineWidth = 1
        Main.MetaDraw1.LineColor = Color.Black
        Main.MetaDraw1.FillColor = Color.Yellow
        ' Bounds and ObjNumber are read back from MetaDraw1 after AddObject, so they describe the
        ' object just added. The colour strings match the LineColor and FillColor set above.
        fld = New FieldDef(Main.MetaDraw1.Current, 0, Main.intSelectedPatternID, "Shape", CType(sender, Button).Tag, "None", 0, "Black", "Yellow", False, False, False, "None", Main.MetaDraw1.ObjTop, Main.MetaDraw1.ObjLeft, Main.MetaDraw1.ObjBottom, Main.MetaDraw1.ObjRight, 0, Main.MetaDraw1.ObjNumber, 0, 0)
        Main.lstFields.Add(fld)
        Close()
    End Sub


    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Close()
    End Sub


    Private Sub frmShape_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Top = Main.curY
        ' The right edge aligns with Main.curX. For example, with curX 500 and Width 120, Left
        ' becomes 380.
        Left = Main.curX - Width

        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)

        BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button1.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' Saves the guide window's position and list selection and steps intStepShowMe back by one
        ' before closing and reshowing that window.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = CShort(frmShowMeTop.cboShowMeList.SelectedIndex)
            Main.intShowMeStep = CShort(Main.intShowMeStep - 1)
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the ShapeMenu.htm topic of the compiled help file found under the program's path.
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", System.Windows.Forms.HelpNavigator.Topic, "ShapeMenu.htm")
    End Sub
End Class
