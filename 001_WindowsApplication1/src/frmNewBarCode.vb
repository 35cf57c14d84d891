''' <summary>
''' Opens a small form at Main's current coordinates, coloured from Main's dark and light RGB
''' components, where the user types a bar code name. The save button looks up that title in
''' tblMyBarCodes through Main's shared OleDb connection and warns if it is already used. Enter
''' triggers save and Escape triggers the title button, which closes the form.
''' </summary>
Public Class frmNewBarCode
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmNewBarCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Top = Main.curY
        Left = Main.curX
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Me.btnSaveAs.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Me.btnSaveAs.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Me.txtSaveAs.Text = "Name"
        Me.txtSaveAs.Select()
        Me.txtSaveAs.Focus()
        Me.AcceptButton = Me.btnSaveAs
        Me.CancelButton = Me.btnTitle
    End Sub

    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAs.Click

        Dim dadiQuery As New OleDb.OleDbDataAdapter("SELECT [Title] FROM tblMyBarCodes WHERE [Title]=?;", Main.conn)
        ' OleDb binds parameters by their position among the ? placeholders, not by name, so
        ' "@Title" only labels the single value.
        dadiQuery.SelectCommand.Parameters.AddWithValue("@Title", Me.txtSaveAs.Text)
        Dim dstiQuery As New DataSet
        Dim drNewRow As DataRow
        dadiQuery.Fill(dstiQuery, "tblMyBarCodes")

        ' Any returned row means the title is taken, and Exit Sub on the first row keeps the
        ' warning to one message.
        For Each drNewRow In dstiQuery.Tables("tblMyBarCodes").Rows
            MsgBox("This Bar Code Name is already in use.  Please select another.")
            Exit Sub
        Next
    End Sub

End Class
