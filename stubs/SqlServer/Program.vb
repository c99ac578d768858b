' The SQL Server stand-in: a TDS front end over PostgreSQL, for tests and local runs.
' Start: dotnet SqlServer.dll [schema.sql] [Dados.sql]   (defaults: src/Database/ObnoLio.sql and
' stubs/SqlServer/Dados.sql, relative to the current folder, i.e. run it from the repository root).
' PostgreSQL: env OBNOLIO_PG (Npgsql connection string). Listens on 127.0.0.1:1433.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Npgsql

Module Program
    Public Pg As NpgsqlDataSource

    Function Main(args As String()) As Integer
        Dim schemaFile = If(args.Length > 0, args(0), "src/Database/ObnoLio.sql")
        Dim dataFile = If(args.Length > 1, args(1), "stubs/SqlServer/Dados.sql")
        Dim cs = Environment.GetEnvironmentVariable("OBNOLIO_PG")
        If String.IsNullOrEmpty(cs) Then cs = "Host=/var/run/postgresql;Username=postgres;Database=obnolio"
        Try
            Dim schemaText = File.ReadAllText(schemaFile)
            Names.Load(schemaText)
            Dim b As New NpgsqlConnectionStringBuilder(cs)
            Dim dbName = If(b.Database, "obnolio")
            ' create the database if it is missing
            Dim admin As New NpgsqlConnectionStringBuilder(cs) With {.Database = "postgres", .Pooling = False}
            Using c As New NpgsqlConnection(admin.ConnectionString)
                c.Open()
                Using q As New NpgsqlCommand("SELECT count(*) FROM pg_database WHERE datname = $1", c)
                    q.Parameters.Add(New NpgsqlParameter With {.Value = dbName})
                    If CLng(q.ExecuteScalar()) = 0 Then
                        Using k As New NpgsqlCommand("CREATE DATABASE """ & dbName.Replace("""", """""") & """", c) : k.ExecuteNonQuery() : End Using
                    End If
                End Using
            End Using
            b.Options = "-c DateStyle=ISO,DMY"
            Pg = NpgsqlDataSource.Create(b.ConnectionString)
            ' an empty database gets the schema and the stand-in data
            Using c = Pg.OpenConnection()
                Dim n As Long
                Using q As New NpgsqlCommand("SELECT count(*) FROM information_schema.tables WHERE table_schema = 'public'", c)
                    n = CLng(q.ExecuteScalar())
                End Using
                If n = 0 Then
                    Using q As New NpgsqlCommand("CREATE EXTENSION IF NOT EXISTS citext", c) : q.ExecuteNonQuery() : End Using
                    For Each stmt In SplitScript(schemaText)
                        Using q As New NpgsqlCommand(Translator.Ddl(stmt), c) : q.ExecuteNonQuery() : End Using
                    Next
                    For Each stmt In SplitScript(File.ReadAllText(dataFile))
                        Using q As New NpgsqlCommand(Translator.Translate(stmt, New List(Of String)), c) : q.ExecuteNonQuery() : End Using
                    Next
                    c.ReloadTypes() ' so that Npgsql knows citext
                End If
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("SqlServer stand-in: start failed: " & ex.Message)
            Return 1
        End Try

        Dim listener As New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Console.Error.WriteLine("SqlServer stand-in: listening on 127.0.0.1:1433")
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim t As New Thread(Sub() Session.Run(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ' Splits a T-SQL script into statements: each starts at a line beginning with CREATE or INSERT;
    ' lines starting with -- and GO lines are skipped.
    Function SplitScript(text As String) As List(Of String)
        Dim result As New List(Of String)
        Dim cur As New Text.StringBuilder
        For Each raw In text.Replace(vbCr, "").Split(vbLf)
            Dim t = raw.Trim()
            If t = "" OrElse t.StartsWith("--") OrElse t.Equals("GO", StringComparison.OrdinalIgnoreCase) Then Continue For
            If (t.StartsWith("CREATE ", StringComparison.OrdinalIgnoreCase) OrElse t.StartsWith("INSERT ", StringComparison.OrdinalIgnoreCase)) AndAlso cur.Length > 0 Then
                result.Add(cur.ToString()) : cur.Clear()
            End If
            cur.AppendLine(raw)
        Next
        If cur.Length > 0 Then result.Add(cur.ToString())
        Return result
    End Function
End Module
