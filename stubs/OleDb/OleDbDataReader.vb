' Stand-in for the Jet OLE DB provider's OleDbDataReader (see OleDbConnection.vb): walks the rows
' OleDbCommand.ExecuteReader has already read.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader

        Private ReadOnly rows As DataTable
        Private current As Integer = -1

        Friend Sub New(ByVal rows As DataTable)
            Me.rows = rows
        End Sub

        Public Function Read() As Boolean
            current += 1
            Return current < rows.Rows.Count
        End Function

        Public Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Convert.ToInt32(rows.Rows(current)(ordinal))
        End Function

        ''' <summary>
        ''' The rows were read whole, so closing only ends the walk.
        ''' </summary>
        Public Sub Close()
            current = rows.Rows.Count
        End Sub

    End Class

End Namespace
