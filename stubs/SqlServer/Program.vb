' Stands in for the SQL Server database server: listens on 127.0.0.1 (port 1433, or the first
' argument, or the SQLSERVER_PORT environment variable) for the TDS that System.Data.SqlClient sends,
' and hands each call on to PostgreSQL (the login's database, lower-cased) through Npgsql.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Sub Main(args As String())
        Dim port As Integer = Integer.Parse(If(args.Length > 0, args(0), If(Environment.GetEnvironmentVariable("SQLSERVER_PORT"), "1433")))
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New TdsSession(client)
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

End Module
