''' <summary>
''' Shows a borderless-style repair panel at Main's current coordinates, coloured from Main's shared
''' RGB components, that can be dragged by its body. A click on the title button closes it.
''' </summary>
Public Class frmRepair
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' Base processing must run first so m.Result holds the real hit-test answer, and
                ' reporting a client hit as caption lets Windows move the form when it is dragged
                ' anywhere in its client area.
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmRepair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            ' Half the form height is subtracted so the form is vertically centred on curY.
            .Top = Main.curY - (Me.Height \ 2)

            .Left = Main.curX
        End With

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Me.TableLayoutPanel2.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

    End Sub
End Class
