' Stand-in for the Jet OLE DB provider's OleDbDataAdapter (see OleDbConnection.vb): fills a DataSet
' or DataTable from its SelectCommand, opening and closing a closed connection around the fill.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>
        ''' Adds the rows to the table srcTable of dataSet, creating it (with typed columns, even
        ''' for no rows) when it is not there. The query runs again on every call.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim opened As Boolean = Open()
            Try
                Return SelectCommand.Fill(dataSet, srcTable, SelectCommand.Prepare("Fill"))
            Finally
                If opened Then SelectCommand.Connection.Close()
            End Try
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim opened As Boolean = Open()
            Try
                Return SelectCommand.Fill(dataTable, SelectCommand.Prepare("Fill"))
            Finally
                If opened Then SelectCommand.Connection.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Opens a closed connection and says so, so that Fill closes it again.
        ''' </summary>
        Private Function Open() As Boolean
            If SelectCommand Is Nothing Then
                Throw New InvalidOperationException("The SelectCommand property has not been initialized before calling 'Fill'.")
            End If
            If SelectCommand.Connection Is Nothing OrElse SelectCommand.Connection.IsOpen Then Return False
            SelectCommand.Connection.Open()
            Return True
        End Function

    End Class

End Namespace
