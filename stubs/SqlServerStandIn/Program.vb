' Stand-in for SQL Server: listens on 127.0.0.1 at the port given on its command line, speaks the
' part of TDS 7.4 that Mono's SqlClient uses (pre-login without encryption, login, SQL batch, RPC
' sp_executesql) and runs every statement, with its parameters, on a SQLite database file.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Mono.Data.Sqlite

Module Program

    ''' <summary>Arguments: port, database file, and a schema file run when the database is new.</summary>
    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServerStandIn.exe <port> <database file> [schema.sql]")
            Return 2
        End If
        Dim port As Integer = Integer.Parse(args(0))
        Dim database As String = Path.GetFullPath(args(1))
        If Not File.Exists(database) AndAlso args.Length > 2 Then
            Using db As New SqliteConnection(Session.ConnectionString(database))
                db.Open()
                Using cmd As SqliteCommand = db.CreateCommand()
                    cmd.CommandText = File.ReadAllText(args(2))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1," & port & " with " & database)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Call New Session(client, database).Run()) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

End Module
