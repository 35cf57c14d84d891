' A borderless dialog for editing two stored settings, SEQ and RND, from the tblSettings table. On
' load it places itself against Main's click point, applies Main's colours, reopens the show-me
' window on top of it, and then fills two numeric controls from the table. Saving writes both
' values back to the row with ID 1, copies RND into Main.intRND and closes the form. SEQ is shown
' one higher than it is stored, and the save reverses that offset.
Imports System.Data.OleDb

Public Class frmFunctionSettings

    Public blnVerifyFromPrint As Boolean
    'to allow you to move the form even though it has no borders and a label for a titlebar
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' The base handler runs first so only genuine client-area hits are reported as
                ' caption hits, letting a drag anywhere inside the form move it while other areas
                ' keep their result.
                If m.Result = CType(HTCLIENT, IntPtr) Then m.Result = CType(HTCAPTION, IntPtr)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmLGH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'position the form based on the button they clicked on
        Me.Top = Main.curY - Me.Height
        ' The click point becomes the form's bottom-right corner, e.g. curY 500 and Height 200
        ' give Top 300.
        Me.Left = Main.curX - Me.Width

        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Me.Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        'reload the show me form so it is on top of this form
        If Main.blnShowMeActive Then
            ' Position, selection and a step reduced by one are kept in Main because the window is
            ' closed and shown again.
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        'first load our stuff here
        Load_Settings()
    End Sub

    Private Sub Load_Settings()
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim dr As DataRow

        'load the dataset with the table
        da = New OleDbDataAdapter("SELECT * FROM tblSettings ORDER BY ID;", Main.conn)
        da.Fill(ds, "tblSettings")

        'fill in the fields
        For Each dr In ds.Tables("tblSettings").Rows
            ' A stored SEQ of 4 is shown as 5.
            nudLID.Value = CInt(dr.Item("SEQ") + 1)
            nudRND.Value = CInt(dr.Item("RND"))
        Next
    End Sub

    Private Sub Save_Settings()
        Dim str As String = "UPDATE tblSettings SET [SEQ]=?, [RND]=? WHERE ID=1;"
        Dim comm As New OleDbCommand(str, Main.conn)
        ' OleDb binds parameters by position, so this order must match the placeholders; a shown 5
        ' is stored as 4.
        comm.Parameters.AddWithValue("SEQ", nudLID.Value - 1)
        comm.Parameters.AddWithValue("RND", nudRND.Value)
        comm.ExecuteNonQuery()
        ' CShort narrows the control's decimal value for Main.
        Main.intRND = CShort(nudRND.Value)
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "FunctionSettings.htm")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Save_Settings()
        Me.Close()
    End Sub
End Class
