' Stand-in for SQL Server's query engine: runs T-SQL scripts and statements on an in-memory SQLite
' database after rewriting the T-SQL forms the module sends (TOP n, isnull as ifnull, getdate, DATEADD,
' DATEDIFF, date literals, 0x binary literals, IDENTITY, decimal columns) into SQLite's.
Imports System.Globalization
Imports System.IO

Public Class ResultColumn
    Public Property Name As String
    Public Property Type As Type
End Class

Public Class StatementResult
    Public Property Columns As New List(Of ResultColumn)
    Public Property Rows As New List(Of Object())
    Public Property RecordsAffected As Integer
    Public ReadOnly Property IsQuery As Boolean
        Get
            Return Columns.Count > 0
        End Get
    End Property
End Class

Public Class Engine
    Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.fff"
    Private Shared ReadOnly Day0 As New Date(1900, 1, 1)
    Private Shared ReadOnly DateText As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}(\.\d{1,3})?$")
    Private ReadOnly m_db As SqliteConnection
    Private ReadOnly m_procedures As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New()
        m_db = New SqliteConnection("Data Source=:memory:")
        m_db.Open()
        m_db.CreateFunction(Of String)("getdate", Function() Now.ToString(DateFormat, CultureInfo.InvariantCulture))
        ' The datepart argument is ignored and n is always added as days, so DATEADD(month, 1, d)
        ' gives d plus one day; SQL Server adds n of the named part.
        m_db.CreateFunction(Of String, Object, Object, Object)("dateadd", Function(part As String, n As Object, d As Object) As Object
                                           Dim value As Date? = ToDate(d)
                                           If value Is Nothing OrElse n Is Nothing Then Return Nothing
                                           Return value.Value.AddDays(Convert.ToDouble(n, CultureInfo.InvariantCulture)).ToString(DateFormat, CultureInfo.InvariantCulture)
                                       End Function)
        ' The datepart is ignored here too: the result is always the number of midnights between
        ' the two dates, so DATEDIFF(year, ...) counts days, unlike SQL Server.
        m_db.CreateFunction(Of String, Object, Object, Object)("datediff", Function(part As String, a As Object, b As Object) As Object
                                            Dim first As Date? = ToDate(a), second As Date? = ToDate(b)
                                            If first Is Nothing OrElse second Is Nothing Then Return Nothing
                                            Return CLng((second.Value.Date - first.Value.Date).TotalDays)
                                        End Function)
    End Sub

    ''' <summary>A date from SQLite's value: a stored date text, or a number of days from 1900-01-01 as SQL Server reads 0.</summary>
    Private Shared Function ToDate(ByVal value As Object) As Date?
        If value Is Nothing OrElse value Is DBNull.Value Then Return Nothing
        If TypeOf value Is String Then
            Dim parsed As Date
            If Date.TryParseExact(CStr(value), DateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then Return parsed
            If Date.TryParse(CStr(value), CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then Return parsed
            Return Nothing
        End If
        Return Day0.AddDays(Convert.ToDouble(value, CultureInfo.InvariantCulture))
    End Function

    ''' <summary>Runs a script: batches split by GO; CREATE PROCEDURE keeps its SELECT for later calls.</summary>
    Public Sub RunScript(ByVal path As String)
        Dim script As String = Regex.Replace(File.ReadAllText(path), "--[^\r\n]*", "")
        For Each batch As String In Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            If batch.Trim = "" Then Continue For
            ' Only the body after AS is kept; the parameter list in group 2 is dropped, so
            ' declared defaults are never applied and parameter names are not checked as SQL
            ' Server checks them.
            Dim proc As Match = Regex.Match(batch, "^\s*CREATE\s+PROC(?:EDURE)?\s+(?:\[?dbo\]?\.)?\[?(\w+)\]?(.*?)\bAS\b(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If proc.Success Then
                m_procedures(proc.Groups(1).Value) = proc.Groups(3).Value
            Else
                Execute(batch, New Dictionary(Of String, Object))
            End If
        Next
    End Sub

    Public Function HasProcedure(ByVal name As String) As Boolean
        Return m_procedures.ContainsKey(name)
    End Function

    Public Function CallProcedure(ByVal name As String, ByVal parameters As Dictionary(Of String, Object)) As List(Of StatementResult)
        Return Execute(m_procedures(name), parameters)
    End Function

    ''' <summary>Runs each statement of a batch and returns what each gave.</summary>
    Public Function Execute(ByVal batch As String, ByVal parameters As Dictionary(Of String, Object)) As List(Of StatementResult)
        Dim results As New List(Of StatementResult)
        SyncLock m_db
            For Each statement As String In SplitStatements(batch)
                Using cmd As SqliteCommand = m_db.CreateCommand()
                    cmd.CommandText = Rewrite(statement)
                    For Each p In parameters
                        If cmd.CommandText.IndexOf(p.Key, StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.AddWithValue(p.Key, ToSqlite(p.Value))
                    Next
                    Using reader As SqliteDataReader = cmd.ExecuteReader()
                        results.Add(ReadResult(reader))
                    End Using
                End Using
            Next
        End SyncLock
        Return results
    End Function

    Private Shared Function ToSqlite(ByVal value As Object) As Object
        If value Is Nothing Then Return DBNull.Value
        If TypeOf value Is Date Then Return CDate(value).ToString(DateFormat, CultureInfo.InvariantCulture)
        If TypeOf value Is Decimal Then Return CDbl(value)
        Return value
    End Function

    Private Shared Function ReadResult(ByVal reader As SqliteDataReader) As StatementResult
        Dim result As New StatementResult
        If reader.FieldCount = 0 Then
            result.RecordsAffected = Math.Max(0, reader.RecordsAffected)
            Return result
        End If
        Dim declared(reader.FieldCount - 1) As String
        For i As Integer = 0 To reader.FieldCount - 1
            declared(i) = reader.GetDataTypeName(i).ToUpperInvariant()
            result.Columns.Add(New ResultColumn With {.Name = reader.GetName(i)})
        Next
        While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            For i As Integer = 0 To reader.FieldCount - 1
                row(i) = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
            Next
            result.Rows.Add(row)
        End While
        For i As Integer = 0 To reader.FieldCount - 1
            Dim index As Integer = i
            Dim values = result.Rows.Select(Function(r) r(index)).Where(Function(v) v IsNot Nothing).ToList()
            Dim type As Type = DeclaredType(declared(i))
            If type Is Nothing Then
                ' A computed column takes the type of its values.
                If values.Count = 0 Then
                    type = GetType(String)
                ElseIf values.All(Function(v) TypeOf v Is Long) Then
                    type = If(values.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), GetType(Integer), GetType(Long))
                ElseIf values.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then
                    type = GetType(Double)
                ElseIf values.All(Function(v) TypeOf v Is Byte()) Then
                    type = GetType(Byte())
                ElseIf values.All(Function(v) TypeOf v Is String AndAlso DateText.IsMatch(CStr(v))) Then
                    type = GetType(Date)
                Else
                    type = GetType(String)
                End If
            End If
            result.Columns(i).Type = type
            For Each row As Object() In result.Rows
                row(i) = ConvertTo(row(i), type)
            Next
        Next
        Return result
    End Function

    ''' <summary>The type SQL Server gives a column of the schema's declared type; Nothing for a computed column,
    ''' which SQLite names by its first value's storage class (TEXT, or BLOB for a null; the schema declares neither).</summary>
    Private Shared Function DeclaredType(ByVal name As String) As Type
        If name = "" OrElse name = "BLOB" OrElse name = "TEXT" Then Return Nothing
        If name.StartsWith("BIGINT") Then Return GetType(Long)
        ' BIT comes back as Integer, while SQL Server's bit column reaches SqlClient as a Boolean.
        If name.Contains("INT") OrElse name = "BIT" Then Return GetType(Integer)
        If name.Contains("FLOAT") OrElse name.Contains("REAL") OrElse name.Contains("DEC") OrElse name.Contains("NUMERIC") OrElse name.Contains("MONEY") Then Return GetType(Double)
        If name.Contains("DATE") Then Return GetType(Date)
        If name.Contains("IMAGE") OrElse name.Contains("BINARY") Then Return GetType(Byte())
        Return GetType(String)
    End Function

    Private Shared Function ConvertTo(ByVal value As Object, ByVal type As Type) As Object
        If value Is Nothing Then Return Nothing
        If type Is GetType(Integer) Then Return System.Convert.ToInt32(value, CultureInfo.InvariantCulture)
        If type Is GetType(Long) Then Return System.Convert.ToInt64(value, CultureInfo.InvariantCulture)
        If type Is GetType(Double) Then Return System.Convert.ToDouble(value, CultureInfo.InvariantCulture)
        If type Is GetType(Date) Then Return ToDate(value)
        If type Is GetType(Byte()) Then Return If(TypeOf value Is Byte(), value, Nothing)
        Return System.Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Splits a batch at semicolons outside string literals.</summary>
    Private Shared Function SplitStatements(ByVal batch As String) As List(Of String)
        Dim parts As New List(Of String)
        Dim start As Integer = 0
        Dim quoted As Boolean = False
        For i As Integer = 0 To batch.Length - 1
            If batch(i) = "'"c Then quoted = Not quoted
            If batch(i) = ";"c AndAlso Not quoted Then
                parts.Add(batch.Substring(start, i - start))
                start = i + 1
            End If
        Next
        parts.Add(batch.Substring(start))
        Return parts.Where(Function(p) p.Trim <> "").ToList()
    End Function

    ''' <summary>Rewrites one T-SQL statement into SQLite's forms, keeping SQL Server's meaning.</summary>
    Public Shared Function Rewrite(ByVal sql As String) As String
        ' String literals holding a date (and time) in the module's and the scripts' forms become the
        ' one stored form, so that dates compare and sort as text.
        sql = Regex.Replace(sql, "'(?:(\d{4})[/-](\d{1,2})[/-](\d{1,2})|(\d{1,2})/(\d{1,2})/(\d{4}))(?: (\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,3}))?)?)?'",
                            Function(m)
                                Dim d As Date = If(m.Groups(1).Success,
                                                   New Date(CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value)),
                                                   New Date(CInt(m.Groups(6).Value), CInt(m.Groups(4).Value), CInt(m.Groups(5).Value)))
                                If m.Groups(7).Success Then d = d.Add(New TimeSpan(0, CInt(m.Groups(7).Value), CInt(m.Groups(8).Value), If(m.Groups(9).Success, CInt(m.Groups(9).Value), 0), If(m.Groups(10).Success, CInt(m.Groups(10).Value.PadRight(3, "0"c)), 0)))
                                Return "'" & d.ToString(DateFormat, CultureInfo.InvariantCulture) & "'"
                            End Function)
        sql = Regex.Replace(sql, "\bisnull\s*\(", "ifnull(", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\b(DATEADD|DATEDIFF)\s*\(\s*(\w+)\s*,", "$1('$2',", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\b0x([0-9A-Fa-f]+)\b", "X'$1'")
        ' Seed and increment are dropped: SQLite gives one more than the largest key, so
        ' IDENTITY(100,5) numbers rows 1, 2, 3, and a deleted largest key can be given out again,
        ' which SQL Server's identity does not do by itself.
        sql = Regex.Replace(sql, "\bINT\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)\s+(NOT\s+NULL\s+)?PRIMARY\s+KEY", "INTEGER PRIMARY KEY", RegexOptions.IgnoreCase)
        ' Exact decimals become binary floating point, so sums such as 0.1 + 0.2 need not equal
        ' 0.3 as they do in SQL Server.
        sql = Regex.Replace(sql, "\b(DECIMAL|NUMERIC|MONEY)\b(\s*\(\s*\d+\s*(,\s*\d+\s*)?\))?", "FLOAT", RegexOptions.IgnoreCase)
        ' The declared length is not enforced, so longer text is stored whole where SQL Server
        ' raises a truncation error, and NOCASE folds only ASCII letters, while SQL Server's
        ' case-insensitive collations fold others too.
        sql = Regex.Replace(sql, "\b(N?VARCHAR|N?CHAR)\s*\(\s*(\d+|MAX)\s*\)", "$1($2) COLLATE NOCASE", RegexOptions.IgnoreCase)
        ' TOP n moves to a LIMIT at the end of its own SELECT: before the parenthesis that closes
        ' the subquery, or at the end of the statement.
        Dim top As Match = Regex.Match(sql, "\bTOP\s+(\d+)\b", RegexOptions.IgnoreCase)
        While top.Success
            Dim depth As Integer = 0
            Dim quoted As Boolean = False
            Dim i As Integer = top.Index + top.Length
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c Then quoted = Not quoted
                If Not quoted Then
                    If c = "("c Then depth += 1
                    If c = ")"c Then
                        If depth = 0 Then Exit While
                        depth -= 1
                    End If
                End If
                i += 1
            End While
            sql = sql.Substring(0, i) & " LIMIT " & top.Groups(1).Value & " " & sql.Substring(i)
            sql = sql.Remove(top.Index, top.Length)
            top = Regex.Match(sql, "\bTOP\s+(\d+)\b", RegexOptions.IgnoreCase)
        End While
        Return sql
    End Function
End Class
