' Shows a small floating menu of function buttons that insert a function placeholder onto the
' label pattern being edited. On load, the form places itself beside the cursor point stored on
' Main, translates its button captions and applies Main's colour scheme. Clicking a function
' button adds a text object to Main.MetaDraw1 and a matching FieldDef to Main.lstFields, then
' closes the menu. The duplicate checks in that handler read the same lstFields collection.
' Several handlers read or write shared state on Main (curX/curY, the ShowMe fields), which other
' forms also use.
Imports WELRONEX.MetaDraw

Public Class frmFunction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are the Windows hit-test message and two of its result codes, used by WndProc below.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = 1
    Private Const HTCAPTION As Integer = 2

    Private toolTip1 As ToolTip

    ''' <summary>
    ''' The default handler computes the hit-test first. A client-area result is then rewritten as a
    ''' caption hit, so pressing on the form's background drags the window. The buttons are child
    ''' windows with their own hit-testing, so they still receive clicks.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = New System.IntPtr(HTCLIENT) Then m.Result = New System.IntPtr(HTCAPTION)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click

        Me.Close()

    End Sub

    Private Sub frmFunction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        toolTip1 = New ToolTip()   ' Create ToolTip object.

        ' The form's right edge lines up with the stored cursor X. For example, curX = 500 and
        ' Width = 120 give Left = 380, with Top taken directly from curY.
        Me.Top = Main.curY
        Me.Left = Main.curX - Me.Width

        btnPID.Text = Main.TranslateText(btnPID.Text)
        btnHelp.Text = Main.TranslateText(btnHelp.Text)
        btnLID.Text = Main.TranslateText(btnLID.Text)
        btnQTY.Text = Main.TranslateText(btnQTY.Text)
        btnRND.Text = Main.TranslateText(btnRND.Text)
        btnSettings.Text = Main.TranslateText(btnSettings.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        ' The dark colour is both the form background and each button's hover colour, while the
        ' light colour is the resting button face. Hovering over a button therefore makes it blend
        ' into the form.
        Me.BackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnLID.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnLID.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnQTY.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnQTY.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnHelp.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnPID.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnPID.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnRND.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnRND.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnSettings.BackColor = System.Drawing.Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' Set up the ToolTip text
        toolTip1.SetToolTip(btnLID, "Sequential number for each label (starts at 1 for each print job).")
        toolTip1.SetToolTip(btnPID, "Sequential number for each print job (change starting number in Function Settings).")
        toolTip1.SetToolTip(btnQTY, "Quantity of labels printed.")
        toolTip1.SetToolTip(btnRND, "Random number (change number of digits in Function Settings).")
        toolTip1.SetToolTip(btnSettings, "Change setting for fxPID and fxRND Functions.")

        ' When the ShowMe window is active, its position, list selection and step are written to
        ' Main before it is closed and shown again after this form's setup.
        If Main.blnShowMeActive Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1 ' Adjust FOR the additional event(s) on this form!
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

    End Sub

    ''' <summary>
    ''' Releases the ToolTip created in Load. The Nothing check covers a close that happens before
    ''' Load has run.
    ''' </summary>
    Private Sub frmFunction_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If toolTip1 IsNot Nothing Then
            toolTip1.Dispose()
            toolTip1 = Nothing
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' The help path is built by plain string concatenation, so strEXEPath must already end
        ' with a path separator.
        Help.ShowHelp(Me, Main.strEXEPath + "help\MILT30.chm", HelpNavigator.Topic, "functionmenu.htm")
    End Sub

    ''' <summary>
    ''' Stores the screen position of the press on Main before the button's Click handler runs.
    ''' These are the same fields this form's Load reads to place itself.
    ''' </summary>
    Private Sub btn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnLID.MouseDown, btnQTY.MouseDown, _
                                                                                                              btnSettings.MouseDown
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y
    End Sub

    ''' <summary>
    ''' Each button's Tag holds the function name that is inserted. A button without a Tag would
    ''' make ToString throw.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQTY.Click, btnPID.Click, _
                                                                                                  btnRND.Click, btnLID.Click
        Dim strName As String
        Dim strFontName As String
        Dim strSize As String
        Dim FD As FieldDef

        ' Check for duplicate fxLID function (fxLID can only be on a pattern once!)
        If CType(sender, Button).Tag.ToString = "fxLID" Then
            ' Scans every field on the pattern and stops at the first Function field whose Data
            ' matches. In that case nothing is added and the menu stays open.
            For shtField As Short = 0 To Main.lstFields.Count - 1
                With Main.lstFields.Item(shtField)
                    If .Type = "Function" Then
                        If .Data = "fxLID" Then
                            MsgBox("There is already one fxLID function on this pattern." + vbCrLf + vbCrLf + _
                                   "The fxLID function is special and can only appear once on a pattern.", MsgBoxStyle.Critical, "Duplicate fxLID Function")
                            Exit Sub
                        End If
                    End If
                End With
            Next
        End If
        ' Check for duplicate fxDOD function (fxDOD can only be on a pattern once - Added Jun 6, 2006)
        If CType(sender, Button).Tag.ToString = "fxDOD" Then
            For shtField As Short = 0 To Main.lstFields.Count - 1
                With Main.lstFields.Item(shtField)
                    If .Type = "Function" Then
                        If .Data = "fxDOD" Then
                            MsgBox("There is already one fxDOD function on this pattern." + vbCrLf + vbCrLf + _
                                   "The fxDOD function is special and can only appear once on a pattern.", MsgBoxStyle.Critical, "Duplicate fxLID Function")
                            Exit Sub
                        End If
                    End If
                End With
            Next
        End If

        ' Show job specific restriction warning for fxLID if selected to print
        ' and also for fxDOD 'Added Jun 6, 2006
        If CType(sender, Button).Tag.ToString = "fxLID" Or CType(sender, Button).Tag.ToString = "fxDOD" Then
            ' This notice only informs the user and offers no cancel, so the object is added after
            ' it is dismissed.
            MsgBox("Because it is added to each individual label at print time, this function has special properties:" + vbCrLf + vbCrLf + _
                   "  1. It will only respond to some of the formatting commands." + vbCrLf + vbCrLf + _
                   "  2. It can only be moved around inside the Label 1 area.", MsgBoxStyle.Information, "Please Note")
        End If

        ' Get the function name for the selected object (click)
        strName = CType(sender, Button).Tag.ToString
        ' From here on, any runtime error skips the failing statement and the handler carries on.
        ' The FieldDef is therefore still recorded and the form still closes even if a drawing
        ' call fails.
        On Error Resume Next
        ' To ensure it goes on label 1 - Item 27 on the main form (Jun 6, 2006)
        If strName = "fxLID" Or strName = "fxDOD" Then
            ' fxLID and fxDOD start at (27, 27), and every other function starts at (3, 3).
            Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New Point(27, 27))
        Else
            Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New Point(3, 3))
        End If
        ' This applies to the object just added, which the control treats as its current object.
        Main.MetaDraw1.Text = strName

        strFontName = "Courier New"
        strSize = "7"

        ' Set the font and size for the object just added
        Main.MetaDraw1.FontSize = CSng(CInt(strSize))
        Main.MetaDraw1.FontName = strFontName


        ' Create a new definition record for the object just added
        FD = New FieldDef(CInt(Main.MetaDraw1.Current), 0, Main.intSelectedPatternID, "Function", strName, strFontName, CShort(strSize), "Black", "None", _
                          True, False, False, "Left", 27, 27, 39, 51, 0, CShort(Main.MetaDraw1.ObjNumber), 0, 0)

        ' Add the new field def to the collection
        Main.lstFields.Add(FD)

        ' Close the menu
        Me.Close()

    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        ' The settings dialog is modal, so this menu stays open behind it until the dialog closes.
        frmFunctionSettings.ShowDialog()
    End Sub

End Class
