' Fills the label and pattern combo boxes from active rows of two definition tables over the
' shared connection conn. The label list reloads but keeps the current text; the pattern list is
' filtered by a label ID, rebuilds dicPatternList as name-to-ID, and selects the Default row.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public Sub Load_cboTBlabel()
        Dim dscboLabel As New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE Active = True ;", conn)
        Dim dsMainForm As New DataSet

        Dim row As DataRow
        Dim term As String
        ' Saved before clearing so the typed text survives the reload.
        term = cboTBLabel.Text
        dscboLabel.Fill(dsMainForm, "tblLabelDef")

        cboTBLabel.Items.Clear()
        For Each row In dsMainForm.Tables("tblLabelDef").Rows
            cboTBLabel.Items.Add(row("Name"))
        Next
        If term <> "" Then cboTBLabel.Text = term
        'End of write data event
    End Sub

    Private Sub Load_cboTBpattern(ByVal SelectedLabel As Int16)
        ' Errors are skipped, so a failed query or duplicate name leaves the lists partly filled.
        On Error Resume Next
        Dim dscbopattern As New OleDb.OleDbDataAdapter("SELECT * FROM tblPatternDef WHERE Active = True AND LabelID =" & SelectedLabel & ";", conn)
        Dim dsMainForm As New DataSet

        Dim row As DataRow

        Call dicPatternList.Clear()
        dscbopattern.Fill(dsMainForm, "tblPatternDef")

        cboTBpattern.Items.Clear()
        For Each row In dsMainForm.Tables("tblPatternDef").Rows
            cboTBpattern.Items.Add(row("Name"))
            dicPatternList.Add(row("Name"), row("ID"))
            ' With several Default rows, the last one read wins.
            If row("Default") = True Then
                cboTBpattern.Text = row("Name")
            End If
        Next

        'End of write data event
    End Sub

End Class
