' Stand-in for Microsoft SQL Server (not SQL Server itself): listens on 127.0.0.1 and speaks TDS to
' System.Data.SqlClient, handing every statement on to PostgreSQL.
'   mono SqlServerStandIn.exe [port]                       serve (default port 1433)
'   mono SqlServerStandIn.exe --load FILE [db user pass]   run a T-SQL script (batches split on GO lines)
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text.RegularExpressions

Module Program
    Function Main(args As String()) As Integer
        If args.Length >= 2 AndAlso args(0) = "--load" Then
            Return Load(args(1), If(args.Length > 2, args(2), "RENVALIN"), If(args.Length > 3, args(3), "renvalin"), If(args.Length > 4, args(4), "renvalin"))
        End If
        Dim port = If(args.Length > 0, CInt(args(0)), 1433)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine(Now.ToString("HH:mm:ss") & " SQL Server stand-in listening on 127.0.0.1:" & port & ", PostgreSQL at " & Backend.PgHost & ":" & Backend.PgPort)
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim s As New Session(client)
            Dim th As New Thread(AddressOf s.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    ''' <summary>Runs each GO-separated batch of a script through the same rewriting as the program's SQL.</summary>
    Function Load(file As String, database As String, user As String, password As String) As Integer
        Dim batches = Regex.Split(IO.File.ReadAllText(file), "^[ \t]*GO[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
        Dim failed = 0, ran = 0
        Using db As New Backend(user, password, database)
            For Each b In batches
                If b.Trim() = "" Then Continue For
                db.LastError = Nothing
                db.RunBatch(New TdsWriter(), b)
                ran += 1
                Dim err = db.LastError
                If err IsNot Nothing Then
                    failed += 1
                    Console.Error.WriteLine("batch " & ran & " failed: " & err & vbLf & "  " & b.Trim().Split(ChrW(10))(0))
                End If
            Next
        End Using
        Console.WriteLine("loaded " & file & ": " & ran & " batches, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

End Module
