' Stand-in for SQL Server, which can't be had here. It listens with TDS 7.4 on 127.0.0.1 and hands
' every statement on to SQLite. On its first start it creates the SQLite file from the program's
' T-SQL schema script.
' Usage: SqlServer --db FILE --schema SCRIPT [--port 1433]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.Data.Sqlite

Module Program
    Public ConnectionString As String
    Public BitColumns As New HashSet(Of String)

    Function Main(ByVal args As String()) As Integer
        Dim port As Integer = 1433, dbPath As String = "GarageDATA.db", schema As String = ""
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--db" : dbPath = args(i + 1)
                Case "--schema" : schema = args(i + 1)
            End Select
        Next
        ConnectionString = New SqliteConnectionStringBuilder With {.DataSource = dbPath, .DefaultTimeout = 30}.ToString()
        If Not File.Exists(dbPath) Then CreateDatabase(schema)
        Using db As SqliteConnection = Open()
            For Each table As String In Query(db, "SELECT name FROM sqlite_master WHERE type = 'table'")
                Using cmd As New SqliteCommand("SELECT name, type FROM pragma_table_info(@t)", db)
                    cmd.Parameters.AddWithValue("@t", table)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            ' Bit columns are known only by this set of upper-cased names gathered
                            ' from every table, so TSql.Rewrite treats a name as a bit column in
                            ' any table once one table declares it BIT; SQL Server knows each
                            ' column's type in its own table.
                            If r.GetString(1).ToUpperInvariant() = "BIT" Then BitColumns.Add(r.GetString(0).ToUpperInvariant())
                        End While
                    End Using
                End Using
            Next
        End Using
        ' Only connections from this machine are accepted.
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port & " (" & dbPath & ")")
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Call New Session(client).Run())
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

    Public Function Open() As SqliteConnection
        Dim db As New SqliteConnection(ConnectionString)
        db.Open()
        Using cmd As New SqliteCommand("PRAGMA foreign_keys = ON; PRAGMA busy_timeout = 30000;", db)
            cmd.ExecuteNonQuery()
        End Using
        Return db
    End Function

    Private Function Query(ByVal db As SqliteConnection, ByVal sql As String) As List(Of String)
        Dim list As New List(Of String)
        Using cmd As New SqliteCommand(sql, db), r As SqliteDataReader = cmd.ExecuteReader()
            While r.Read()
                list.Add(r.GetString(0))
            End While
        End Using
        Return list
    End Function

    ''' <summary>Runs the T-SQL schema script, with its first rows, into a new SQLite file.</summary>
    Private Sub CreateDatabase(ByVal schema As String)
        Using db As SqliteConnection = Open()
            Using cmd As New SqliteCommand("PRAGMA journal_mode = WAL", db)
                cmd.ExecuteNonQuery()
            End Using
            Using tran As SqliteTransaction = db.BeginTransaction()
                For Each statement As List(Of Token) In TSql.Split(TSql.Tokenize(File.ReadAllText(schema)))
                    Dim solid As List(Of Token) = statement.FindAll(Function(t) t.Kind <> TokKind.Space)
                    Dim sql As String
                    If solid(0).Upper = "CREATE" AndAlso solid(1).Upper = "TABLE" Then
                        sql = TSql.CreateTable(statement)
                    Else
                        sql = TSql.Rewrite(statement, BitColumns)
                    End If
                    Using cmd As New SqliteCommand(sql, db, tran)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
                tran.Commit()
            End Using
        End Using
    End Sub
End Module
