' Stand-in for SQL Server: listens on 127.0.0.1 at the port given, builds an in-memory database
' from the T-SQL scripts given (schema, then data) and answers SqlClient over TDS.
' Usage: SqlServer <port> <script.sql> [<script.sql> ...]
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(ByVal args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: SqlServer <port> [script.sql ...]")
            Return 2
        End If
        Dim engine As New Engine()
        For Each script As String In args.Skip(1)
            engine.RunScript(script)
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, engine)
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function
End Module
