''' <summary>
''' A modal-style date dialog: on load it copies the expiry and manufacturing dates from Main into
''' its own pickers, styled with Main's colours. Pressing Button1 writes them back and clears
''' blnCancelPrint, but only when the expiry date does not fall after the manufacturing date.
''' Closing any other way leaves blnCancelPrint True. The window can be dragged from any point.
''' </summary>
Public Class frmExpCheck
    Inherits System.Windows.Forms.Form

    Public blnCancelPrint As Boolean

    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = 1
    Const HTCAPTION As Integer = 2

    'Drag form from anywhere on the screen
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Base processing must run first so m.Result holds the real hit-test answer. Reporting a
        ' client-area hit as the caption lets Windows move the borderless form.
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

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "expcheck.htm")
    End Sub

    Private Sub frmExpCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Centres the form vertically on Main.curY. For example, a height of 200 with curY 500
        ' gives Top 400.
        Me.Top = Main.curY - Me.Height / 2
        Me.Left = Main.curX
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        ' Defaults to cancelled, so only a successful Button1_Click clears it.
        blnCancelPrint = True

        dtpExpDate.CustomFormat = Main.strDateFormat
        dtpMfgDate.CustomFormat = Main.strDateFormat

        dtpExpDate.Value = Main.dtpExpDate.Value
        dtpMfgDate.Value = Main.dtpMfgExp.Value


        ' Saves the ShowMe window's position and list selection into Main and steps its counter
        ' back one before that window is closed and shown again.
        If Main.blnShowMeActive = True Then


            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1

            frmShowMeTop.Close()


            frmShowMeTop.Show()
        End If


    End Sub

   
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Compares year, then month, then day, so the time of day is ignored. A later expiry beeps
        ' and keeps the dialog open; for example, the same month with expiry day 10 and
        ' manufacturing day 5 is rejected.
        If dtpExpDate.Value.Year > dtpMfgDate.Value.Year Then
            Beep()
            Exit Sub
        ElseIf dtpExpDate.Value.Year = dtpMfgDate.Value.Year Then
            If dtpExpDate.Value.Month > dtpMfgDate.Value.Month Then
                Beep()
                Exit Sub
            ElseIf dtpExpDate.Value.Month = dtpMfgDate.Value.Month Then
                If dtpExpDate.Value.Day > dtpMfgDate.Value.Day Then
                    Beep()
                    Exit Sub
                End If
            End If
        End If

        Main.dtpExpDate.Value = dtpExpDate.Value
        Main.dtpMfgExp.Value = dtpMfgDate.Value
        blnCancelPrint = False
        Me.Close()
    End Sub

End Class
