' Stand-in for Microsoft SQL Server: listens on 127.0.0.1 and serves each connection on its own thread.
' Usage: SqlServer <port> <database file> <schema.sql>   (the schema runs only when the file does not exist yet)
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 1433)
        SqlSession.Open(If(args.Length > 1, args(1), "renvaren.db"), If(args.Length > 2, args(2), Nothing))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim s As New TdsSession(client)
            Dim th As New Thread(AddressOf s.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Sub
End Module
