' Stand-in for SQL Server, which can't be had here: a small TDS server on 127.0.0.1 that speaks
' the part of the protocol that the pages' SqlClient uses and hands the real work to SQLite.
' Usage: SqlServer <port> <database file> [SQL files to run first, in order]
Module Program

    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServer <port> <database file> [sql files...]")
            Return 2
        End If
        Dim connectionString As String = New SqliteConnectionStringBuilder With {.DataSource = args(1)}.ToString()
        Using db As New SqliteConnection(connectionString)
            db.Open()
            For Each file In args.Skip(2)
                For Each statement In TSql.Statements(IO.File.ReadAllText(file))
                    Using command = db.CreateCommand()
                        command.CommandText = TSql.Translate(statement)
                        command.ExecuteNonQuery()
                    End Using
                Next
            Next
        End Using

        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & args(0))
        Do
            Dim session As New TdsSession(listener.AcceptTcpClient(), connectionString)
            Dim worker As New Threading.Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

End Module
