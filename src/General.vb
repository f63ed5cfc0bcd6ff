' Holds the application-wide state the rest of the program shares: one SqlConnection and its
' connection string, the signed-in user, the company ID, date formats and the selected report. It
' also holds helpers that read the company_profile table through that shared connection. None of
' the helpers opens or closes g_sqlConn. SqlDataAdapter.Fill opens and closes a closed connection
' itself, but ReadImageFromDB calls ExecuteReader directly, so the connection must already be open
' when it runs. getCompanyLogo reads a logo ID and passes it to ReadImageFromDB for the bytes.
' Errors in the lookups become Nothing or an empty string instead of exceptions.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Module General
#Region "Global Declaration"

#Region "Print Options Selection"
    <System.Reflection.Obfuscation(Exclude:=True)> _
    Public Enum ReportName
        ''' <summary>
        ''' Zero is the default for an unassigned ReportName, so g_clsSelectedReportName reads as
        ''' NotDefine until a report is chosen.
        ''' </summary>
        NotDefine = 0
        DailyStockReport = 1
        ItemDaysInStore = 2
        CurrentInventoryList = 3
        InventoryHist = 4
    End Enum

    ''' <summary>
    ''' Report screens set this to say which report to print; it starts as NotDefine.
    ''' </summary>
    Public g_clsSelectedReportName As ReportName
#End Region

    Private m_packagemodule As String
    Public Property PackageModule() As String
        Get
            Return m_packagemodule
        End Get
        Set(ByVal Value As String)
            m_packagemodule = Value
        End Set
    End Property

    Public g_sqlConnString As String = "Data Source=Localhost; Initial Catalog=eStock;User ID=eStock;Password=<password>;"
    Public g_sqlConn As New SqlConnection
    Public g_username As String = ""
    Public g_personname As String = ""
    Public g_companyID As Integer = 1
    Public g_dateConst As String = "yyyy/MM/dd"
    ''' <summary>
    ''' Built once, when the module initialises, from g_dateConst's value at that moment, giving
    ''' "yyyy/MM/dd HH:mm:ss". Changing g_dateConst later does not update it.
    ''' </summary>
    Public g_datetimeconst As String = g_dateConst & " HH:mm:ss"
    ''' <summary>
    ''' CommandTimeout is in seconds, so 1200 is 20 minutes. LookupCompanyProfile and the clsReport
    ''' queries apply it, all but LookupCustomerByCode; the other General queries keep the default.
    ''' </summary>
    Public g_ConstCommandTimeOut As Integer = 1200
    Public g_allowedDecimal As Integer = 3
 
    Public g_IsReportQueryThrowException As Boolean = False 'this should be false for release
    Public g_strSelectedReportTitle As String = ""

    'Print Options
    Public g_AllUserApplicationData As String = Application.StartupPath
    ''' <summary>
    ''' Both paths start as the folder of the running executable.
    ''' </summary>
    Public g_ApplicationData As String = Application.StartupPath

#End Region

#Region "common function"

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a single-quoted SQL literal, for
    ''' example O'Neil becomes O''Neil. Nothing is passed back unchanged rather than raising an
    ''' error.
    ''' </summary>
    Public Function FixString(ByVal SourceString As String) As String

        If SourceString Is Nothing Then
            Return Nothing
        End If

        SourceString = SourceString.Replace("'", "''")
        Return SourceString

    End Function

    ''' <summary>
    ''' Returns every company_profile row in a table named company_profile. Any error returns
    ''' Nothing, so callers must test for Nothing. An empty table still gives a DataSet, with zero
    ''' rows.
    ''' </summary>
    Public Function LookupCompanyProfile() As DataSet
        Dim da As New SqlDataAdapter
        Dim ds As New DataSet

        Try
            da.SelectCommand = New SqlCommand
            da.SelectCommand.Connection = g_sqlConn
            da.SelectCommand.CommandType = CommandType.Text
            da.SelectCommand.CommandTimeout = g_ConstCommandTimeOut

            da.SelectCommand.CommandText = "select * from company_profile"

            da.Fill(ds, "company_profile")

        Catch ex As Exception
            Return Nothing
        Finally
            ' Runs on the error path too, so the adapter is disposed whether the method returns
            ' the DataSet or Nothing.
            da.Dispose()
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Builds a multi-line address block from the first matching row. It returns "" when no row
    ''' matches or when any error occurs.
    ''' </summary>
    Public Function getCompanyInfo(ByVal CompanyID As String) As String

        Dim tmpCompanyInfo As String

        Try

            Dim ds As New DataSet
            Dim da As New SqlDataAdapter

            da.SelectCommand = New SqlCommand
            da.SelectCommand.Connection = g_sqlConn
            da.SelectCommand.CommandType = CommandType.Text
            da.SelectCommand.CommandText = "select company_name, street1, street2, street3, street4, postcode, city, state, country, phone_no, fax_no" & _
                                           " from company_profile" & _
                                           " where id=@id"
            da.SelectCommand.Parameters.AddWithValue("@id", CompanyID)
            da.Fill(ds, "company_info")

            ' Only the first row is read, even if several rows share the id.
            If ds.Tables(0).Rows.Count > 0 Then

                tmpCompanyInfo = ""

                tmpCompanyInfo = ds.Tables(0).Rows(0).Item("company_name").ToString

                ' Each blank street line is skipped, so the block has no empty lines between the
                ' name and the city line.
                If ds.Tables(0).Rows(0).Item("street1").ToString = String.Empty Then
                Else
                    tmpCompanyInfo = tmpCompanyInfo & vbNewLine & ds.Tables(0).Rows(0).Item("street1").ToString
                End If

                If ds.Tables(0).Rows(0).Item("street2").ToString = String.Empty Then
                Else
                    tmpCompanyInfo = tmpCompanyInfo & vbNewLine & ds.Tables(0).Rows(0).Item("street2").ToString
                End If

                If ds.Tables(0).Rows(0).Item("street3").ToString = String.Empty Then
                Else
                    tmpCompanyInfo = tmpCompanyInfo & vbNewLine & ds.Tables(0).Rows(0).Item("street3").ToString
                End If

                If ds.Tables(0).Rows(0).Item("street4").ToString = String.Empty Then
                Else
                    tmpCompanyInfo = tmpCompanyInfo & vbNewLine & ds.Tables(0).Rows(0).Item("street4").ToString
                End If

                ' This line is always added, even when blank. City "Springfield", state "Ohio" and
                ' postcode "45501" give "Springfield Ohio 45501"; if all three are empty, the line
                ' is just two spaces.
                tmpCompanyInfo = tmpCompanyInfo & vbNewLine & ds.Tables(0).Rows(0).Item("city").ToString & " " & ds.Tables(0).Rows(0).Item("state").ToString & " " & ds.Tables(0).Rows(0).Item("postcode").ToString

                tmpCompanyInfo = tmpCompanyInfo & vbNewLine & ds.Tables(0).Rows(0).Item("country").ToString

                ' Phone and fax each get a labelled line only when they have a value.
                If ds.Tables(0).Rows(0).Item("phone_no").ToString = String.Empty Then
                Else
                    tmpCompanyInfo = tmpCompanyInfo & vbNewLine & "Phone No: " & ds.Tables(0).Rows(0).Item("phone_no").ToString
                End If

                If ds.Tables(0).Rows(0).Item("fax_no").ToString = String.Empty Then
                Else
                    tmpCompanyInfo = tmpCompanyInfo & vbNewLine & "Fax No: " & ds.Tables(0).Rows(0).Item("fax_no").ToString
                End If

                Return tmpCompanyInfo

            Else
                Return ""
            End If

        Catch ex As Exception
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' The logo column holds an ID, not image bytes; the ID is converted to Int64 and passed to
    ''' ReadImageFromDB. The result is Nothing when there is no row, the logo is blank, no bytes
    ''' come back, or anything throws, including a non-numeric logo value.
    ''' </summary>
    Public Function getCompanyLogo(ByVal CompanyID As Integer) As System.Drawing.Image

        Dim tmpImage As System.Drawing.Image = Nothing

        Try

            Dim ds As New DataSet
            Dim da As New SqlDataAdapter

            da.SelectCommand = New SqlCommand
            da.SelectCommand.Connection = g_sqlConn
            da.SelectCommand.CommandType = CommandType.Text
            da.SelectCommand.CommandText = "select logo from company_profile where id=" & CompanyID
            da.Fill(ds, "company_logo")

            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows(0).Item("logo").ToString.Trim <> String.Empty Then

                    Dim tmpByteArr() As Byte = ReadImageFromDB(Convert.ToInt64(ds.Tables(0).Rows(0).Item("logo").ToString.Trim))

                    If Not (tmpByteArr Is Nothing) Then
                        'Convert the byte array to an image.
                        Dim MS As New System.IO.MemoryStream(tmpByteArr)
                        ' The MemoryStream is left open, because an Image loaded from a stream
                        ' needs that stream for as long as the image is used.
                        tmpImage = System.Drawing.Image.FromStream(MS)
                        ' Exit Function returns the value assigned to the function name, here the
                        ' loaded image.
                        getCompanyLogo = tmpImage
                        Exit Function
                    End If
                End If
            Else
                Return Nothing
            End If

            ds.Dispose()
            da.Dispose()

        Catch ex As Exception
            Return Nothing
        End Try


    End Function


    ' ******************************************************************
    '   Read Image from Database, single image only or from FileName
    ' ******************************************************************
    Public Function ReadImageFromDB(ByVal ImageID As Int64) As Byte()

        ' Returns the first column of the first row from the ReadImageFile stored procedure, or
        ' Nothing. Exceptions are not caught here, so they pass to the caller.
        Dim bLOB() As Byte = Nothing
        ' An ID of -1 returns Nothing without touching the database.
        If ImageID = -1 Then
            Return bLOB 'Setup into empty data
        Else

            ' *********************************************************************************
            '       Declarations
            ' *********************************************************************************
            Dim da_BLOB As SqlDataAdapter
            Dim Image_cmd As SqlCommand
            Dim image_result As SqlDataReader
            da_BLOB = New SqlDataAdapter
            Image_cmd = New SqlCommand("ReadImageFile", g_sqlConn)
            Image_cmd.CommandType = CommandType.StoredProcedure

            Image_cmd.Parameters.Add("@kFileName", SqlDbType.BigInt)
            Image_cmd.Parameters("@kFileName").Value = ImageID

            da_BLOB.SelectCommand = Image_cmd
            ' Throws if g_sqlConn is not open, because ExecuteReader does not open the connection
            ' itself.
            image_result = Image_cmd.ExecuteReader()

            If image_result.HasRows Then
                image_result.Read()
                ' TryCast gives Nothing when the column is DBNull or is not a byte array, so a
                ' NULL blob comes back as Nothing.
                bLOB = TryCast(image_result.GetValue(0), Byte())
            End If
            ' ******************************************************************
            '                       Dispose & Close
            ' ******************************************************************
            image_result.Close()
            image_result = Nothing

            da_BLOB.Dispose()
            da_BLOB = Nothing

            ReadImageFromDB = bLOB
        End If
    End Function

#End Region

End Module
