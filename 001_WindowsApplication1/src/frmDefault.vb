Public Class frmDefault
    '***************************************************************
    'Dragging the borderfree form with the mouse, from MSDN
    ' When hit testing a form, tell the system you're on the caption.
    ' This makes it appear as though you can drag how you'd do
    '   normally if you had a real titlebar.
    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2

    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                ' The base handler must run first so m.Result holds the real hit-test answer; only
                ' client-area hits become caption hits, which lets the user drag the form from
                ' anywhere inside it.
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then
                    m.Result = New IntPtr(HTCAPTION)
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
    '*****************************************************************

    '*****************************************************************
    ' Determine absolute positioning and assign the location
    '  and the color of the borderless form.
    Private Sub frmDefault_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = Main.curY
        ' Centres the form on Main.curX, e.g. width 466 and curX 600 give Left 367.
        Me.Left = Main.curX - (Me.Width / 2)

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Me.Button4.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        Me.tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Me.lblLabelType.Text = Main.cboTBLabel.Text

        Load_Patterns()

        If Main.blnShowMeActive Then

            ' Position, selected item and step are copied into Main before Close so the tour
            ' window can be shown again with them.
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()

            frmShowMeTop.Show()

        End If
    End Sub

    Private Sub Load_Patterns()
        Dim adapterPattern As New OleDb.OleDbDataAdapter("SELECT * FROM tblPatternDef WHERE LabelID=" & Main.intSelectedLabel & ";", Main.conn)
        Dim dsLabelType As New DataSet
        ' Used when no row is flagged Default; if several are flagged, the last one read is
        ' selected.
        Dim strDefault As String = "Pattern 1"
        lstDefaults.Items.Clear()

        adapterPattern.Fill(dsLabelType, "tblPatternDef")

        For Each dr As DataRow In dsLabelType.Tables("tblPatternDef").Rows
            lstDefaults.Items.Add(dr("Name"))

            If dr("Default") = True Then
                strDefault = dr("Name")
            End If
        Next
        lstDefaults.Text = strDefault
    End Sub
    '*****************************************************************


    Private Sub lstDefaults_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDefaults.DoubleClick
        SetDefault()
    End Sub

    '*****************************************************************
    'The button click procedure emulates what happens with buttons
    ' during mouse click.  I want to have one Sub to handle all 
    ' button actions.  It changes the color of the button tha was 
    ' pressed and simulates a mouse click and un-click.
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click, Button4.Click, Button2.Click
        CType(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        ' The dimmed form and darkened button are painted before the action runs and restored
        ' after it.
        Me.Opacity = 0.75
        Me.Refresh()

        Select Case CType(sender, Button).Tag

            Case "Save"
                SetDefault()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "Network.htm")
        End Select

        Me.Opacity = 1
        CType(sender, Button).BackColor = Color.White

    End Sub
    '*****************************************************************

    Private Sub SetDefault()
        ' The old default is cleared before the new one is set, so at most one row per label is
        ' flagged Default. If the list text names no pattern, the second update matches nothing
        ' and the label is left without a default.
        Dim strSQL As String = "UPDATE tblPatternDef SET [Default]=False WHERE [Default]=True AND [LabelID]=" & Main.intSelectedLabel & ";"
        Dim cmdDefault As OleDb.OleDbCommand
        cmdDefault = New OleDb.OleDbCommand(strSQL, Main.conn)
        cmdDefault.ExecuteNonQuery()

        strSQL = "UPDATE tblPatternDef SET [Default]=True WHERE [LabelID]=" & Main.intSelectedLabel & " AND [Name]=?;"
        cmdDefault = New OleDb.OleDbCommand(strSQL, Main.conn)
        ' OleDb binds parameters by position, so this value fills the single ? and its name is not
        ' matched.
        cmdDefault.Parameters.AddWithValue("@Name", lstDefaults.Text)
        cmdDefault.ExecuteNonQuery()

        Me.Close()
    End Sub
End Class
