Imports WindowsApplication1

''' <summary>
''' Starts the program as its start command does: a data folder laid out by start.sh, the
''' environment pointing at it, Main shown as the application shows it, and the login answered.
''' </summary>
Public Module App
    ''' <summary>The folder holding MILT30.cfg, the databases, Log\ and Temp\ of the current data folder.</summary>
    Public Data As String

    ''' <summary>Lays out a fresh data folder with the start script and points the program at it.</summary>
    Public Function NewData() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "milt30-tests", Guid.NewGuid().ToString("N"))
        Dim p = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Ui.Top, "start.sh") & """ --layout """ & folder & """") With {.UseShellExecute = False})
        If Not p.WaitForExit(60000) OrElse p.ExitCode <> 0 Then Throw New Exception("start.sh --layout failed")
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", folder)
        Data = Path.Combine(folder, "Application Data", "Zalnotra", "MILT30") & Path.DirectorySeparatorChar
        Return Data
    End Function

    ''' <summary>
    ''' The program's main form, its default instance as the other forms reach it. Default
    ''' instances are kept per thread: read it on the UI thread only (inside Ui.Run).
    ''' </summary>
    Public ReadOnly Property Main As Main
        Get
            Return Global.WindowsApplication1.My.MyProject.Forms.Main
        End Get
    End Property

    ''' <summary>Queues the answer to the login dialog: user and password typed, Login pressed.</summary>
    Public Sub AnswerLogin(ByVal user As String, ByVal password As String)
        Ui.Answer("frmLogin", Sub(f)
                                  Dim login = CType(f, frmLogin)
                                  login.txtUserID.Text = user
                                  login.txtPassword.Text = password
                                  login.Button1.PerformClick()
                              End Sub)
    End Sub

    ''' <summary>
    ''' Starts Main on a fresh data folder (unless one is laid out already) and logs in; with no
    ''' user the login dialog is left to the caller's queued answers.
    ''' </summary>
    Public Function Start(Optional ByVal user As String = "SUP", Optional ByVal password As String = "password") As Main
        If Data Is Nothing Then NewData()
        If user IsNot Nothing Then AnswerLogin(user, password)
        Return Ui.Get(Function()
                          Dim form = Main
                          Try
                              form.Show()
                          Catch ex As ObjectDisposedException When form.IsDisposed
                              ' Main_Load closed the program (Me.Close) before Show was over.
                          End Try
                          Return form
                      End Function)
    End Function

    ''' <summary>Opens the item of the current step's tree whose LabelID is id, as a click on it does.</summary>
    Public Sub Open(ByVal id As Object)
        Ui.Run(Sub() Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find(CStr(id), True)(0))
    End Sub

    ''' <summary>Closes the program and forgets the data folder, so the next Start begins afresh.</summary>
    Public Sub [Stop]()
        ' A login closed without logging in ends the program from frmLogin's timer. It is let run
        ' here, or it would close the main form of the next start.
        Ui.WaitUntil(Function() Ui.Get(Function() Global.WindowsApplication1.My.MyProject.Forms.m_Main Is Nothing OrElse Main.IsDisposed OrElse Not Main.blnCloseMILT),
                     "the program did not end after its login was closed", 10)
        Ui.Run(Sub()
                   If Global.WindowsApplication1.My.MyProject.Forms.m_Main IsNot Nothing AndAlso Not Main.IsDisposed Then Main.Close()
               End Sub)
        Ui.Reset()
        Data = Nothing
    End Sub

    ''' <summary>Runs one statement on a database file of the data folder, values bound to ? in order.</summary>
    Public Sub ExecuteIn(ByVal file As String, ByVal statement As String, ParamArray values() As Object)
        Using db As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Data & file)
            db.Open()
            Using cmd = db.CreateCommand()
                cmd.CommandText = statement
                For Each v In values
                    cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = v})
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Runs one statement on MILT30.mdb of the data folder, values bound to ? in order.</summary>
    Public Sub Execute(ByVal statement As String, ParamArray values() As Object)
        ExecuteIn("MILT30.mdb", statement, values)
    End Sub

    ''' <summary>One value read straight from a database file of the data folder (SQLite underneath).</summary>
    Public Function Scalar(ByVal sql As String, Optional ByVal file As String = "MILT30.mdb") As Object
        Using db As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Data & file)
            db.Open()
            Using cmd = db.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
