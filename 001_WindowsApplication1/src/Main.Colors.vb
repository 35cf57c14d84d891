' Applies a named color theme to the form and routes clicks from its action buttons. ApplyColor
' first calls SetColor, which reads one row of tblColor through the shared connection conn and
' stores six red, green and blue values in class-level fields. ApplyColor then builds a light and
' a dark Color from those fields and assigns them to panels, labels and button hover states. The
' order of these steps matters: the fields must be filled before any FromArgb call reads them.
' ActionButton_Click serves ten buttons; for print-type tags it raises frmPrint.blnPrint, then
' resets the timeout and hands the button to Do_ActionButton.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Net.Mail
Imports System.Drawing
Imports System.Math
Imports System.Drawing.Printing


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The light shade goes to backgrounds and borders, and the dark shade goes to hover colors and
    ''' the tool label panels. Color.FromArgb with three integers throws ArgumentException if any
    ''' value is outside 0 to 255, so every tblColor value must stay in that range.
    ''' </summary>
    Private Sub ApplyColor(ByVal color As String)
        'Set color using color name
        SetColor(color)

        'Light color
        tlpWork.BackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)

        'Dark color for mouse-over
        Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        ' These are the same ten buttons that ActionButton_Click handles; a button added to that
        ' handler would need a line here to get the theme's hover color.
        Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)


        'Tabs
        btnTab1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnTab2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnTab3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnTab4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnTab5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)

        ' Tab borders take the light shade, the same color as tlpWork's background set above.
        btnTab1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTab2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTab3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTab4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTab5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        ' Only btnTab1 gets the light back color here; the other tabs keep whatever back color
        ' they already have.
        btnTab1.BackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)

        btnLabel1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnLabel19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)


        'Toolbox tool labels
        tlpTools1.BackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        ' Each panel gets an independent assignment, so the order of tlpTools8 before tlpTools7
        ' has no effect.
        tlpTools2.BackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        tlpTools3.BackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        tlpTools4.BackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        tlpTools8.BackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        tlpTools7.BackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        ' The status box uses the light shade, unlike the dark tool panels around it.
        txtStatus.BackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)

        'Toolbox buttons
        btnTBtext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        ' Toolbox buttons hover in the light shade, the reverse of the navigation, tab and label
        ' buttons above.
        btnTBbold.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBunderline.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBitalic.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBsave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBdelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBcolor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBbox.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBbarcode.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBimage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBbringforward.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBcenter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBleft.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBright.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBRotate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBsendback.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBlineColor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBfillColor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBexpand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBmulti.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnTBfX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)

        'ShowMe
        lblShowMeTitle.BackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        ' The ShowMe title is dark and its text area light; its three buttons follow the tab
        ' pattern of a dark hover and a light border.
        lblShowMeText.BackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnShowMeNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnShowMeNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnShowMeBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnShowMeBack.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        btnShowMeCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(darkRed, darkGreen, darkBlue)
        btnShowMeCancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)
        pbxShowMe.BackColor = System.Drawing.Color.FromArgb(lightRed, lightGreen, lightBlue)

    End Sub

    ''' <summary>
    ''' Looks up the theme by name and copies its six columns into the class-level color fields that
    ''' ApplyColor reads. Nothing is returned; the fields themselves are the result.
    ''' </summary>
    Private Sub SetColor(ByVal color As String)

        Dim cmd As New OleDbDataAdapter("SELECT * FROM tblColor WHERE Name = ?;", conn)
        ' OleDb binds parameters by the position of each ? placeholder, so "@Name" is only a label
        ' and the order in which parameters are added is what counts. A Nothing color is replaced
        ' by an empty string before it is bound.
        cmd.SelectCommand.Parameters.AddWithValue("@Name", If(color, ""))
        Dim dsColor As New DataSet
        ' Fill opens conn if it is closed and returns it to its prior state afterwards. A query
        ' failure propagates up through ApplyColor before any control has been recolored.
        cmd.Fill(dsColor, "tblColor")

        ' If no row matches, the loop body never runs and the fields keep their previous values,
        ' so the form is repainted with the old theme. If several rows share the name, the last
        ' row read wins.
        For Each myColor As DataRow In dsColor.Tables("tblColor").Rows

            ' For example, a row with LightRed 200, LightGreen 220 and LightBlue 255 makes
            ' tlpWork's background FromArgb(200, 220, 255).
            lightRed = myColor.Item("LightRed")
            lightGreen = myColor.Item("LightGreen")
            lightBlue = myColor.Item("LightBlue")
            darkRed = myColor.Item("DarkRed")
            darkGreen = myColor.Item("DarkGreen")
            darkBlue = myColor.Item("DarkBlue")

        Next

    End Sub

    ''' <summary>
    ''' One handler serves ten buttons; sender identifies which one was clicked. Its Tag decides the
    ''' print flag, and the button itself is passed on to Do_ActionButton.
    ''' </summary>
    Private Sub ActionButton_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Button10.Click, Button9.Click, Button6.Click, Button11.Click, Button4.Click, _
                Button3.Click, Button2.Click, Button1.Click, Button7.Click, Button14.Click

        ' The three conditions use Or rather than OrElse, so all three comparisons are evaluated
        ' even after one matches. Any other tag leaves blnPrint untouched; it is never cleared
        ' here, so an earlier True carries over.
        If CType(sender, Button).Tag = "Print" _
                Or CType(sender, Button).Tag = "Print/Submit" _
                Or CType(sender, Button).Tag = "Pre-Approve" _
                Then
            ' The flag is set before Do_ActionButton is called, so it is already True throughout
            ' that call.
            frmPrint.blnPrint = True
        End If

        ' Every click on these buttons resets the timeout, and it does so before the action runs.
        Call ResetTimeOut()

        'Do the action
        Do_ActionButton(sender)

    End Sub

End Class
