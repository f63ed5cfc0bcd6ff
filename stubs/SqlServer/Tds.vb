' Stand-in for SQL Server's network side: the TDS 7.4 messages SqlClient sends (PRELOGIN, LOGIN7,
' SQL batch, RPC) read from a socket and answered with the tokens it expects (LOGINACK,
' ENVCHANGE, COLMETADATA, ROW, RETURNSTATUS, DONE, DONEPROC, ERROR). Sign-in is not rebuilt:
' every login is accepted. There is no encryption.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class TdsSession
    Private Const PacketSize As Integer = 4096
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly m_stream As NetworkStream
    Private ReadOnly m_engine As Engine

    Public Sub New(ByVal client As TcpClient, ByVal engine As Engine)
        m_stream = client.GetStream()
        m_engine = engine
    End Sub

    ''' <summary>Answers messages until the client goes away.</summary>
    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim message As Byte() = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Dim reply As New BinaryWriter(New MemoryStream(), Encoding.Unicode)
                Select Case type
                    Case &H12 : WritePrelogin(reply)
                    Case &H10 : WriteLogin(reply)
                    Case &H1 : RunBatch(message, reply)
                    Case &H3 : RunRpc(message, reply)
                    Case &H6 : WriteDone(reply, &HFD, &H20, 0)
                    Case Else : WriteDone(reply, &HFD, 0, 0)
                End Select
                Send(CType(reply.BaseStream, MemoryStream).ToArray())
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            m_stream.Close()
        End Try
    End Sub

    Private Function ReadExactly(ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim read As Integer = 0
        While read < count
            Dim n As Integer = m_stream.Read(buffer, read, count - read)
            If n = 0 Then Return Nothing
            read += n
        End While
        Return buffer
    End Function

    ''' <summary>One message, joined from its packets (the last has the end-of-message bit).</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream()
        Do
            Dim header As Byte() = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim length As Integer = header(2) * 256 + header(3)
            Dim data As Byte() = ReadExactly(length - 8)
            If data Is Nothing Then Return Nothing
            body.Write(data, 0, data.Length)
            If (header(1) And 1) = 1 Then Exit Do
        Loop
        Return body.ToArray()
    End Function

    ''' <summary>Sends a reply split over packets of the packet size.</summary>
    Private Sub Send(ByVal data As Byte())
        Dim offset As Integer = 0
        Dim id As Byte = 1
        Do
            Dim chunk As Integer = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last As Boolean = offset + chunk >= data.Length
            Dim length As Integer = chunk + 8
            Dim header As Byte() = {&H4, If(last, CByte(1), CByte(0)), CByte(length >> 8), CByte(length And &HFF), 0, 0, id, 0}
            m_stream.Write(header, 0, 8)
            m_stream.Write(data, offset, chunk)
            offset += chunk
            id = CByte((id + 1) Mod 256)
            If last Then Exit Do
        Loop
    End Sub

    Private Shared Sub WritePrelogin(ByVal w As BinaryWriter)
        ' Options: VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS; then the data.
        Dim options As Byte()() = {New Byte() {16, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            w.Write(CByte(i))
            w.Write(CByte(offset >> 8)) : w.Write(CByte(offset And &HFF))
            w.Write(CByte(0)) : w.Write(CByte(options(i).Length))
            offset += options(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each o As Byte() In options
            w.Write(o)
        Next
    End Sub

    Private Shared Sub WriteBVarChar(ByVal w As BinaryWriter, ByVal text As String)
        w.Write(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    Private Shared Sub WriteEnvChange(ByVal w As BinaryWriter, ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        w.Write(CByte(&HE3))
        w.Write(CShort(3 + 2 * (newValue.Length + oldValue.Length)))
        w.Write(type)
        WriteBVarChar(w, newValue)
        WriteBVarChar(w, oldValue)
    End Sub

    Private Shared Sub WriteLogin(ByVal w As BinaryWriter)
        ' The database is always given as eStock and the old one as master, whatever LOGIN7 named;
        ' SQL Server changes to the requested database or fails the login.
        WriteEnvChange(w, 1, "eStock", "master")
        ' The packet size is fixed at 4096, both in this ENVCHANGE and in Send, whatever size
        ' LOGIN7 asked for, where SQL Server takes up the client's requested size within its
        ' limits.
        WriteEnvChange(w, 4, PacketSize.ToString(), PacketSize.ToString())
        ' The default collation, which SqlClient writes with its string parameters.
        w.Write(CByte(&HE3))
        w.Write(CShort(1 + 1 + Collation.Length + 1))
        w.Write(CByte(7))
        w.Write(CByte(Collation.Length))
        w.Write(Collation)
        w.Write(CByte(0))
        Dim name As String = "SqlServer stand-in"
        w.Write(CByte(&HAD))
        w.Write(CShort(1 + 4 + 1 + 2 * name.Length + 4))
        w.Write(CByte(1))
        w.Write(New Byte() {&H74, 0, 0, 4})
        WriteBVarChar(w, name)
        w.Write(New Byte() {16, 0, 0, 0})
        WriteDone(w, &HFD, 0, 0)
    End Sub

    Private Shared Sub WriteDone(ByVal w As BinaryWriter, ByVal token As Byte, ByVal status As Short, ByVal count As Long)
        w.Write(token)
        w.Write(status)
        w.Write(CShort(0))
        w.Write(count)
    End Sub

    Private Shared Sub WriteError(ByVal w As BinaryWriter, ByVal message As String)
        Dim server As String = "SqlServer"
        w.Write(CByte(&HAA))
        w.Write(CShort(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * server.Length + 1 + 4))
        w.Write(50000)
        w.Write(CByte(1))
        w.Write(CByte(16))
        w.Write(CShort(message.Length))
        w.Write(Encoding.Unicode.GetBytes(message))
        WriteBVarChar(w, server)
        w.Write(CByte(0))
        w.Write(1)
    End Sub

    ''' <summary>Writes each result: a result set as COLMETADATA and ROWs, then a DONE of the token given.</summary>
    Private Shared Sub WriteResults(ByVal w As BinaryWriter, ByVal results As List(Of StatementResult), ByVal doneToken As Byte, ByVal final As Boolean)
        For i As Integer = 0 To results.Count - 1
            Dim result As StatementResult = results(i)
            If result.IsQuery Then
                w.Write(CByte(&H81))
                w.Write(CShort(result.Columns.Count))
                For Each col As ResultColumn In result.Columns
                    w.Write(0)
                    w.Write(CShort(1))
                    WriteTypeInfo(w, col.Type)
                    WriteBVarChar(w, col.Name)
                Next
                For Each row As Object() In result.Rows
                    w.Write(CByte(&HD1))
                    For c As Integer = 0 To row.Length - 1
                        WriteValue(w, result.Columns(c).Type, row(c))
                    Next
                Next
            End If
            Dim more As Boolean = Not final OrElse i < results.Count - 1
            WriteDone(w, doneToken, CShort(&H10 Or If(more, 1, 0)), If(result.IsQuery, result.Rows.Count, result.RecordsAffected))
        Next
    End Sub

    Private Shared Sub WriteTypeInfo(ByVal w As BinaryWriter, ByVal type As Type)
        If type Is GetType(Integer) Then
            w.Write(New Byte() {&H26, 4})
        ElseIf type Is GetType(Long) Then
            w.Write(New Byte() {&H26, 8})
        ElseIf type Is GetType(Double) Then
            w.Write(New Byte() {&H6D, 8})
        ElseIf type Is GetType(Date) Then
            w.Write(New Byte() {&H6F, 8})
        ElseIf type Is GetType(Byte()) Then
            ' Binary values always go out as varbinary(max), and the Else branch sends every other
            ' type as nvarchar(max), not with the declared type and length SQL Server would
            ' report.
            w.Write(New Byte() {&HA5, &HFF, &HFF})
        Else
            w.Write(New Byte() {&HE7, &HFF, &HFF})
            w.Write(Collation)
        End If
    End Sub

    ' Strings and bytes go as partially length-prefixed values (MAX types), so any length fits.
    Private Shared Sub WritePlp(ByVal w As BinaryWriter, ByVal data As Byte())
        If data Is Nothing Then
            w.Write(ULong.MaxValue)
            Return
        End If
        w.Write(CULng(data.Length))
        If data.Length > 0 Then
            w.Write(data.Length)
            w.Write(data)
        End If
        w.Write(0)
    End Sub

    Private Shared Sub WriteValue(ByVal w As BinaryWriter, ByVal type As Type, ByVal value As Object)
        If type Is GetType(Byte()) Then
            WritePlp(w, CType(value, Byte()))
        ElseIf type Is GetType(String) Then
            WritePlp(w, If(value Is Nothing, Nothing, Encoding.Unicode.GetBytes(CStr(value))))
        ElseIf value Is Nothing Then
            w.Write(CByte(0))
        ElseIf type Is GetType(Integer) Then
            w.Write(CByte(4)) : w.Write(CInt(value))
        ElseIf type Is GetType(Long) Then
            w.Write(CByte(8)) : w.Write(CLng(value))
        ElseIf type Is GetType(Double) Then
            w.Write(CByte(8)) : w.Write(CDbl(value))
        ElseIf type Is GetType(Date) Then
            Dim d As Date = CDate(value)
            w.Write(CByte(8))
            w.Write(CInt((d.Date - New Date(1900, 1, 1)).TotalDays))
            w.Write(CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
        End If
    End Sub

    ''' <summary>Skips ALL_HEADERS at the start of a batch or RPC request.</summary>
    Private Shared Function SkipHeaders(ByVal r As BinaryReader) As BinaryReader
        Dim total As Integer = r.ReadInt32()
        r.ReadBytes(total - 4)
        Return r
    End Function

    Private Sub RunBatch(ByVal message As Byte(), ByVal w As BinaryWriter)
        Dim r As BinaryReader = SkipHeaders(New BinaryReader(New MemoryStream(message)))
        Dim sql As String = Encoding.Unicode.GetString(r.ReadBytes(message.Length - CInt(r.BaseStream.Position)))
        Try
            WriteResults(w, m_engine.Execute(sql, New Dictionary(Of String, Object)), &HFD, True)
        Catch ex As Exception
            WriteError(w, ex.Message)
            WriteDone(w, &HFD, 2, 0)
        End Try
    End Sub

    ''' <summary>A stored procedure by name, or sp_executesql (procedure id 10) with its statement and parameters.</summary>
    Private Sub RunRpc(ByVal message As Byte(), ByVal w As BinaryWriter)
        Dim r As BinaryReader = SkipHeaders(New BinaryReader(New MemoryStream(message), Encoding.Unicode))
        Dim nameLength As Integer = r.ReadUInt16()
        ' Only procedure id 10 is recognised; any other id gets the name ?, which then fails as an
        ' unknown procedure, while SQL Server also runs others such as sp_prepexec.
        Dim name As String = If(nameLength = &HFFFF, If(r.ReadUInt16() = 10, "sp_executesql", "?"), Encoding.Unicode.GetString(r.ReadBytes(2 * nameLength)))
        r.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While r.BaseStream.Position < r.BaseStream.Length
            Dim paramName As String = Encoding.Unicode.GetString(r.ReadBytes(2 * r.ReadByte()))
            ' The status flags are read and dropped, so an output parameter never gets a
            ' RETURNVALUE token back as it would from SQL Server.
            r.ReadByte()
            values.Add(New KeyValuePair(Of String, Object)(paramName, ReadParameter(r)))
        End While
        Try
            ' sp_executesql's first two parameters are the statement and its declarations.
            Dim direct As Boolean = name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase)
            If Not direct AndAlso Not m_engine.HasProcedure(name) Then Throw New InvalidOperationException("Could not find stored procedure '" & name & "'.")
            Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each p In values.Skip(If(direct, 2, 0))
                parameters(p.Key) = p.Value
            Next
            Dim results As List(Of StatementResult) = If(direct, m_engine.Execute(CStr(values(0).Value), parameters), m_engine.CallProcedure(name, parameters))
            WriteResults(w, results, &HFF, False)
            ' RETURNSTATUS is always 0, whatever the procedure would return in SQL Server.
            w.Write(CByte(&H79))
            w.Write(0)
            WriteDone(w, &HFE, 0, 0)
        Catch ex As Exception
            WriteError(w, ex.Message)
            WriteDone(w, &HFE, 2, 0)
        End Try
    End Sub

    Private Shared Function ReadPlp(ByVal r As BinaryReader) As Byte()
        Dim total As ULong = r.ReadUInt64()
        If total = ULong.MaxValue Then Return Nothing
        Dim data As New MemoryStream()
        Do
            Dim chunk As Integer = r.ReadInt32()
            If chunk = 0 Then Exit Do
            data.Write(r.ReadBytes(chunk), 0, chunk)
        Loop
        Return data.ToArray()
    End Function

    ''' <summary>One RPC parameter's value: TYPE_INFO then the value, for the types SqlClient sends.</summary>
    Private Shared Function ReadParameter(ByVal r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6D, &H6F ' INTN, BITN, FLTN, DATETIMN
                r.ReadByte()
                Dim length As Integer = r.ReadByte()
                If length = 0 Then Return Nothing
                Dim data As Byte() = r.ReadBytes(length)
                Select Case type
                    Case &H26 : Return If(length = 8, BitConverter.ToInt64(data, 0), If(length = 4, BitConverter.ToInt32(data, 0), If(length = 2, CLng(BitConverter.ToInt16(data, 0)), CLng(data(0)))))
                    Case &H68 : Return CLng(data(0))
                    Case &H6D : Return If(length = 8, BitConverter.ToDouble(data, 0), CDbl(BitConverter.ToSingle(data, 0)))
                    Case Else : Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(BitConverter.ToInt32(data, 4) / 0.3)
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                r.ReadByte() : r.ReadByte()
                Dim scale As Integer = r.ReadByte()
                Dim length As Integer = r.ReadByte()
                If length = 0 Then Return Nothing
                Dim positive As Boolean = r.ReadByte() = 1
                Dim magnitude As Byte() = r.ReadBytes(length - 1)
                Dim value As Decimal = CDec(New Numerics.BigInteger(magnitude.Concat(New Byte() {0}).ToArray())) / CDec(Math.Pow(10, scale))
                Return If(positive, value, -value)
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' N/VARCHAR, N/CHAR, VARBINARY, BINARY
                Dim maxLength As Integer = r.ReadUInt16()
                Dim text As Boolean = type <> &HA5 AndAlso type <> &HAD
                ' The five collation bytes are skipped, so char and varchar data is always read as
                ' Latin-1 below, whatever code page the collation names, unlike SQL Server.
                If text Then r.ReadBytes(5)
                Dim data As Byte()
                If maxLength = &HFFFF Then
                    data = ReadPlp(r)
                Else
                    Dim length As Integer = r.ReadUInt16()
                    data = If(length = &HFFFF, Nothing, r.ReadBytes(length))
                End If
                If data Is Nothing OrElse Not text Then Return data
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(data), Encoding.Latin1.GetString(data))
            Case Else
                ' Other types, such as uniqueidentifier or datetime2, are refused here though SQL
                ' Server takes them.
                Throw New NotSupportedException("Parameter type 0x" & type.ToString("X2") & " is not supported.")
        End Select
    End Function
End Class
