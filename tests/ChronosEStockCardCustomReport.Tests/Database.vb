Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>Starts the SQL Server stand-in with the eStock schema and points the module at it.</summary>
Public Class Database
    Implements IDisposable

    Private ReadOnly m_server As Process

    ''' <summary>
    ''' Walks up from the test output folder to the first folder that holds a stubs directory. It
    ''' starts the server from there with the repository's eStock.sql schema and opens the shared
    ''' connection.
    ''' </summary>
    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root)
        End While
        ' Binding to port 0 lets the system pick a free port, and stopping the listener leaves
        ' that port for the server process to take.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim server As String = Path.Combine(root, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServer.dll")
        Dim schema As String = Path.Combine(root, "src", "Database", "eStock.sql")
        m_server = Process.Start(New ProcessStartInfo("dotnet", """" & server & """ " & port & " """ & schema & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the server writes its first line of output, so the connection below is not
        ' opened before then.
        m_server.StandardOutput.ReadLine()
        ' The module's global connection string and connection now point at this server for all
        ' code under test.
        g_sqlConnString = "Data Source=127.0.0.1," & port & ";Initial Catalog=eStock;User ID=sa;Password=none;Pooling=false"
        g_sqlConn = New SqlConnection(g_sqlConnString)
        g_sqlConn.Open()
    End Sub

    ''' <summary>Runs a statement with parameters named @p0, @p1, ... in order; gives the first value it returns.</summary>
    Public Shared Function Run(ByVal sql As String, ParamArray values As Object()) As Object
        If g_sqlConn.State <> ConnectionState.Open Then g_sqlConn.Open()
        Using cmd As New SqlCommand(sql, g_sqlConn)
            For i As Integer = 0 To values.Length - 1
                ' Nothing becomes DBNull, so the parameter is sent as SQL NULL.
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        g_sqlConn.Close()
        m_server.Kill()
    End Sub
End Class

<CollectionDefinition("database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of Database)
End Class
