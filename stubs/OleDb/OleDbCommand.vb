' Stand-in for the Jet OLE DB provider's OleDbCommand (see OleDbConnection.vb): runs one Jet SQL
' statement, translated by JetSql, on the connection's SQLite database with its "?" parameters
' bound in order.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' Returns the number of rows changed. A statement SQLite has no use for (ALTER COLUMN)
        ''' changes nothing and returns 0.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer
            Dim sql As String = Prepare("ExecuteNonQuery")
            If sql Is Nothing Then Return 0
            Using cmd As SqliteCommand = Build(sql)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' The first column of the first row, Nothing when there is no row.
        ''' </summary>
        Public Function ExecuteScalar() As Object
            Dim sql As String = Prepare("ExecuteScalar")
            If sql Is Nothing Then Return Nothing
            Using cmd As SqliteCommand = Build(sql)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' The rows are read at once, so an unclosed reader holds no lock on the file.
        ''' </summary>
        Public Function ExecuteReader() As OleDbDataReader
            Dim table As New DataTable
            Fill(table, Prepare("ExecuteReader"))
            Return New OleDbDataReader(table)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Checks the connection is open, as OleDb does, and returns the SQLite text.
        ''' </summary>
        Friend Function Prepare(ByVal method As String) As String
            If Connection Is Nothing OrElse Not Connection.IsOpen Then
                Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
            End If
            Return JetSql.ToSqlite(CommandText)
        End Function

        ''' <summary>
        ''' Fills a DataTable with the statement's rows; the column types follow the declared
        ''' column types (BOOLEAN gives Boolean, DATETIME gives DateTime, INTEGER gives Int64).
        ''' </summary>
        Friend Function Fill(ByVal table As DataTable, ByVal sql As String) As Integer
            Using cmd As SqliteCommand = Build(sql), adapter As New SqliteDataAdapter(cmd)
                Return adapter.Fill(table)
            End Using
        End Function

        Friend Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String, ByVal sql As String) As Integer
            Using cmd As SqliteCommand = Build(sql), adapter As New SqliteDataAdapter(cmd)
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function

        ''' <summary>
        ''' OleDb ignores parameter names: each value is bound, unnamed, to the next "?".
        ''' </summary>
        Private Function Build(ByVal sql As String) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, Connection.Database)
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Database
            For Each parameter As OleDbParameter In Parameters
                Dim bound As New SqliteParameter()
                bound.Value = parameter.SqliteValue()
                cmd.Parameters.Add(bound)
            Next
            Return cmd
        End Function

    End Class

End Namespace
