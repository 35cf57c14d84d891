' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0) behind System.Data.OleDb, compiled
' into the program where Windows' provider is not at hand (Mono's own OleDb classes throw "not
' implemented" and their finalizers end the process). Each .mdb/.mpd file is a SQLite database kept
' under the Access file's name and opened through Mono.Data.Sqlite; JetSql turns the Jet SQL the
' program writes into SQLite's. Only the members the program calls are here.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Opens the file named by "Data Source=" in a Jet connection string. The Windows path is
    ''' mapped to the local file system (backslashes, drive letter, letter case). A missing file
    ''' fails Open as Jet does; SQLite never creates one here.
    ''' </summary>
    Public Class OleDbConnection
        Implements IDisposable

        Private sqlite As SqliteConnection

        Public Property ConnectionString As String = ""

        Public Sub Open()
            If sqlite IsNot Nothing Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Dim source As String = DataSource(ConnectionString)
            Dim file As String = LocalPath(source)
            If Not IO.File.Exists(file) Then
                Throw New FileNotFoundException("Could not find file '" & source & "'.", source)
            End If
            ' Rollback journal, no pooling: the program copies these files whole while it runs.
            Dim opened As New SqliteConnection("Data Source=" & file & ";Version=3;FailIfMissing=True;Journal Mode=Delete;Pooling=False;Default Timeout=30")
            opened.Open()
            Try
                ' SQLite reads the file lazily; this makes a file that is no database fail here.
                Using probe As New SqliteCommand("SELECT count(*) FROM sqlite_master;", opened)
                    probe.ExecuteScalar()
                End Using
            Catch
                opened.Dispose()
                Throw
            End Try
            sqlite = opened
        End Sub

        ''' <summary>
        ''' Starts a transaction on the open database; the commands given it run inside it.
        ''' </summary>
        Public Function BeginTransaction() As OleDbTransaction
            If sqlite Is Nothing Then
                Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
            End If
            Return New OleDbTransaction(sqlite.BeginTransaction())
        End Function

        Public Sub Close()
            If sqlite IsNot Nothing Then
                sqlite.Dispose()
                sqlite = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Friend ReadOnly Property IsOpen As Boolean
            Get
                Return sqlite IsNot Nothing
            End Get
        End Property

        Friend ReadOnly Property Database As SqliteConnection
            Get
                Return sqlite
            End Get
        End Property

        ''' <summary>
        ''' The value of the Data Source key, e.g. "C:\MILT\MILT30.mdb" from
        ''' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\MILT\MILT30.mdb".
        ''' </summary>
        Private Shared Function DataSource(ByVal connectionString As String) As String
            For Each part As String In If(connectionString, "").Split(";"c)
                Dim equals As Integer = part.IndexOf("="c)
                If equals > 0 AndAlso String.Equals(part.Substring(0, equals).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(equals + 1).Trim().Trim(""""c)
                End If
            Next
            Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
        End Function

        ''' <summary>
        ''' Maps a Windows path to this file system: "\" becomes "/", a drive letter is dropped and
        ''' each part that does not exist as written is looked up without regard to letter case.
        ''' </summary>
        Private Shared Function LocalPath(ByVal windowsPath As String) As String
            Dim p As String = windowsPath.Replace("\"c, "/"c)
            If p.Length >= 2 AndAlso p(1) = ":"c AndAlso Char.IsLetter(p(0)) Then p = p.Substring(2)
            If File.Exists(p) Then Return p
            Dim found As String = If(p.StartsWith("/"), "/", Directory.GetCurrentDirectory())
            For Each part As String In p.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim candidate As String = Path.Combine(found, part)
                If Not File.Exists(candidate) AndAlso Not Directory.Exists(candidate) AndAlso Directory.Exists(found) Then
                    For Each entry As String In Directory.GetFileSystemEntries(found)
                        If String.Equals(Path.GetFileName(entry), part, StringComparison.OrdinalIgnoreCase) Then
                            candidate = entry
                            Exit For
                        End If
                    Next
                End If
                found = candidate
            Next
            Return found
        End Function

    End Class

    Public Class OleDbTransaction

        Friend ReadOnly Database As SqliteTransaction

        Friend Sub New(ByVal database As SqliteTransaction)
            Me.Database = database
        End Sub

        Public Sub Commit()
            Database.Commit()
        End Sub

        Public Sub Rollback()
            Database.Rollback()
        End Sub

    End Class

End Namespace
