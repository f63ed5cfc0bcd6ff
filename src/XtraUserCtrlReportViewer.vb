' Builds one of three DevExpress reports and shows it in PrintControl when the control loads:
' daily stock, item days in store, or current inventory list. The constructor only stores filter
' values. The Load handler reads the global General.g_clsSelectedReportName to pick a report,
' queries clsReport, fills header labels such as the company and customer address blocks, binds
' the rows and then builds the document. When the chosen main query returns no rows, or the name
' matches no case, it sets g_IsRecordExist to False and shows nothing. SelectDistinct, with
' ColumnEqual as its comparer, counts the distinct product codes for the inventory list's item
' total.
Imports System.Text


Public Class XtraUserCtrlReportViewer

    ''' <summary>
    ''' Passed to LookupCustomerByCode for the days-in-store and inventory-list customer headers.
    ''' The inventory list skips the lookup entirely for "&lt;ALL&gt;" and "&lt;BLANK&gt;".
    ''' </summary>
    Dim m_strCustomerCode As String = ""
    ''' <summary>
    ''' Filter text passed unchanged to GetItemDaysInStore and GetCurrentInventoryList. This control
    ''' never inspects or builds it.
    ''' </summary>
    Dim m_strMasterwhereclause As String = ""
    ''' <summary>
    ''' Filter text passed only to GetStockSummaryReport, which feeds the daily report's in, out,
    ''' correction and net totals.
    ''' </summary>
    Dim m_strDetailwhereclause As String = ""
    ''' <summary>
    ''' Created afresh in each Load. Every query in this control goes through it.
    ''' </summary>
    Dim m_clsReport As clsReport

    Dim m_sqlAdapter As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Starts True. It is set False only when the selected report's main query returns no rows, or
    ''' when the report name has no case in Load. A caller can read it after Load to tell an empty
    ''' result from a shown report. It stays True when the daily summary query returns Nothing or no
    ''' tables, even though no document is built then.
    ''' </summary>
    Public g_IsRecordExist As Boolean = True

    ''' <summary>
    ''' Display text only, printed in the daily report's group label and never used in a query.
    ''' </summary>
    Dim m_strItemGroup As String
    ''' <summary>
    ''' Item group code passed to GetCustomizeDailyReport to filter the daily stock rows.
    ''' </summary>
    Dim m_strItemGroupCode As String
    ''' <summary>
    ''' Report date for the daily stock query and its date label. If the constructor argument is
    ''' omitted it holds Date.MinValue, which is what Nothing means for a Date.
    ''' </summary>
    Dim m_dtStartDate As Date

    ''' <summary>
    ''' Department name used only for the daily report's department label.
    ''' </summary>
    Private m_strUserDepartment As String = String.Empty

#Region "Constructor"
    ''' <summary>
    ''' constructor
    ''' </summary>
    ''' <param name="strcustomercode"></param>
    ''' <param name="strMasterwhereclause"></param>
    ''' <param name="strDetailswhereclause"></param>
    ''' <remarks></remarks>
    Public Sub New(Optional ByVal strcustomercode As String = "", _
                   Optional ByVal strMasterwhereclause As String = "", _
                   Optional ByVal strDetailswhereclause As String = "", _
                   Optional ByVal dtStartDate As Date = Nothing, _
                    Optional ByVal strItemGroup As String = "", _
                   Optional ByVal stritemGroupCode As String = "", _
                   Optional ByVal strUserDepartment As String = "")
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_strItemGroup = strItemGroup
        ' Every argument is optional and is only stored here. No query runs until the Load event,
        ' so values must be supplied at construction to affect the report.
        m_dtStartDate = dtStartDate
        m_strItemGroupCode = stritemGroupCode
        m_strMasterwhereclause = strMasterwhereclause
        m_strDetailwhereclause = strDetailswhereclause

        m_strUserDepartment = strUserDepartment

        ' Used by the days-in-store and inventory headers, which both print "<ALL>" and "<BLANK>"
        ' as they are.
        m_strCustomerCode = strcustomercode
    End Sub
#End Region

#Region "Printing Control"
    ''' <summary>
    ''' Loading the Estockcard Report
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XtraUserCtrlReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs once when the control loads. It picks the report by the global report name, queries
        ' data through clsReport, and fills header labels and bindings. It then hands the report's
        ' printing system to PrintControl and builds the document. Any Return before those last
        ' two steps leaves the viewer without a document.
        m_clsReport = New clsReport
        m_sqlAdapter = New SqlClient.SqlDataAdapter

        ' The report is chosen by this global, not by a constructor argument, so the global must
        ' be set before the control's Load event fires.
        Select Case General.g_clsSelectedReportName

            Case General.ReportName.DailyStockReport

                Dim dsDailystock As New DataSet
                ' Rows for the detail band, filtered by company, report date and item group code.
                dsDailystock = m_clsReport.GetCustomizeDailyReport(General.g_companyID, m_dtStartDate, m_strItemGroupCode)


                ' An empty main query ends the handler here with g_IsRecordExist False, before the
                ' summary query runs.
                If dsDailystock Is Nothing OrElse dsDailystock.Tables.Count = 0 OrElse dsDailystock.Tables(0).Rows.Count = 0 Then
                    g_IsRecordExist = False
                    Return
                End If

                Dim dsSumryLvl As New DataSet

                ' The summary rows carry txn_type, txn_task_code, PCS and MT, which the loop below
                ' turns into labelled figures and totals. This query is filtered by the detail
                ' where clause, not by the date or item group.
                dsSumryLvl = m_clsReport.GetStockSummaryReport(General.g_companyID, m_strDetailwhereclause)

                ' When the summary result is Nothing or has no tables, the handler returns without
                ' building the report.
                If dsSumryLvl IsNot Nothing Then
                    If dsSumryLvl.Tables.Count = 0 Then
                        Return
                    End If

                    Dim DailystockRpt As New XtraReportDailyStock

                    ' m_strItemGroup is only the display name; the code in m_strItemGroupCode is
                    ' what filtered the query.
                    DailystockRpt.lblGroup.Text = m_strItemGroup

                    ' The pattern gives a two-digit day, an abbreviated month name and a
                    ' four-digit year; for example, the fifth of March starts "05 Mar". The month
                    ' name follows the current culture.
                    DailystockRpt.lblDate.Text = Format(m_dtStartDate, "dd MMM yyyy")

                    ' NumberOfTotal supplies the current page as {0} and the page count as {1} to
                    ' each Format string below, so page 3 of 7 shows "Page 3 of 7".
                    DailystockRpt.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
                    DailystockRpt.XrPageInfo1.Format = "Page {0} of {1}"

                    DailystockRpt.XrPageInfoTotal.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
                    ' This one uses only the current page, printing "(3)" on page 3.
                    DailystockRpt.XrPageInfoTotal.Format = "({0})"

                    DailystockRpt.XrPageInfoGrandTotal.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
                    ' This one uses only the page count, so a 7-page report prints "(1 to 7)" on
                    ' every page.
                    DailystockRpt.XrPageInfoGrandTotal.Format = "(1 to {1})"

                    DailystockRpt.DataSource = dsDailystock
                    ' The empty check above read Tables(0), but binding reads the table named
                    ' daily_stock, so the result must contain a table by that name.
                    DailystockRpt.DataMember = dsDailystock.Tables("daily_stock").TableName


                    Dim i As Integer

                    ' These running totals are Doubles despite the int prefix, because PCS and MT
                    ' are summed through CDbl and MT carries fractions. The PD pair collects every
                    ' inbound row and the Desp pair every outbound row. The correction pairs
                    ' collect only rows whose task code has no label of its own.
                    Dim intPDQty As Double = 0
                    Dim intPDMT As Double = 0

                    Dim intDespQty As Double = 0
                    Dim intDespMT As Double = 0

                    Dim intCorrectionInQty As Double = 0
                    Dim intCorrectionInMT As Double = 0
                    Dim intCorrectionOutQty As Double = 0
                    Dim intCorrectionOutMT As Double = 0


                    ' Each summary row is split first by txn_type, upper-cased so that "in" and
                    ' "Adji" count as inbound; any other txn_type, including an empty one, goes to
                    ' the outbound branch. It is then split by txn_task_code. Trace: IN/001 with
                    ' PCS 10 and MT 2.5, IN/009 with 3 and 0.5, and OUT/003 with 4 and 1 give PD
                    ' labels 10 and 2.50, correction-in 3 and 0.50, in subtotal 13 and 3.00, out
                    ' subtotal 4 and 1.00, and net 9 and 2.00.
                    For i = 0 To dsSumryLvl.Tables(0).Rows.Count - 1
                        If dsSumryLvl.Tables(0).Rows(i).Item("txn_type").ToString.ToUpper = "IN" Or dsSumryLvl.Tables(0).Rows(i).Item("txn_type").ToString.ToUpper = "ADJI" Then
                            Select Case dsSumryLvl.Tables(0).Rows(i).Item("txn_task_code").ToString
                                ' Task 001 sets the PD labels from this row alone. If two rows
                                ' carry 001, the labels show the later row's values while the
                                ' totals still add both.
                                Case "001"
                                    DailystockRpt.XrLblPDQty.Text = dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString
                                    DailystockRpt.XrLblPDMT.Text = Format(CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString), "0.00")

                                    ' The empty-text test keeps a DBNull PCS or MT out of the sum,
                                    ' because DBNull.ToString gives an empty string.
                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intPDQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intPDMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If

                                ' Task 002 has its own return-in labels but adds to the same
                                ' inbound subtotal as 001.
                                Case "002"
                                    DailystockRpt.XrLblRtnInQty.Text = dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString
                                    DailystockRpt.XrLblRtnInMT.Text = Format(CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString), "0.00")

                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intPDQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intPDMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If
                                ' Any other inbound task code is counted twice: once in the
                                ' correction-in figures and once in the inbound subtotal. The
                                ' subtotal therefore already includes the correction shown beside
                                ' it.
                                Case Else

                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intCorrectionInQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intCorrectionInMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intPDQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If


                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intPDMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If

                            End Select
                        Else
                            ' Outbound rows mirror the inbound side. Codes 003, 004 and 005 each
                            ' set their own labels, and every outbound row, whatever its code,
                            ' adds to the Desp subtotal.
                            Select Case dsSumryLvl.Tables(0).Rows(i).Item("txn_task_code").ToString
                                Case "003"
                                    DailystockRpt.XrLblDespQty.Text = dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString
                                    DailystockRpt.XrLblDespMT.Text = Format(CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString), "0.00")

                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intDespQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intDespMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If
                                Case "004"
                                    DailystockRpt.XrLblRtnOutQty.Text = dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString
                                    DailystockRpt.XrLblRtnOutMT.Text = Format(CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString), "0.00")

                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intDespQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intDespMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If

                                Case "005"
                                    DailystockRpt.XrLblSampleQty.Text = dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString
                                    DailystockRpt.XrLblSampleMT.Text = Format(CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString), "0.00")

                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intDespQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intDespMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If

                                ' Other outbound codes go to correction-out and also into the
                                ' outbound subtotal, as on the inbound side.
                                Case Else
                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intCorrectionOutQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intCorrectionOutMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If


                                    If dsSumryLvl.Tables(0).Rows(i).Item("PCS").ToString <> String.Empty Then
                                        intDespQty += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("PCS"))
                                    End If

                                    If dsSumryLvl.Tables(0).Rows(i).Item("MT").ToString <> String.Empty Then
                                        intDespMT += CDbl(dsSumryLvl.Tables(0).Rows(i).Item("MT"))
                                    End If


                            End Select
                        End If
                    Next



                    ' An empty or blank department leaves the label as designed. A name without
                    ' the word "department" gets it appended, so "Stores" prints as "STORES
                    ' DEPARTMENT". A name that already has the word, in any letter case, is only
                    ' upper-cased.
                    If m_strUserDepartment.ToString.Trim <> String.Empty Then
                        If InStr(m_strUserDepartment, "department", CompareMethod.Text) = 0 Then
                            DailystockRpt.XrLabelDepartment.Text = (m_strUserDepartment & " department").ToUpper
                        Else
                            DailystockRpt.XrLabelDepartment.Text = m_strUserDepartment.ToUpper
                        End If
                    End If

                    ' Quantities reach Text through implicit conversion with no fixed decimals, so
                    ' 13 prints as "13" and 12.5 as "12.5". MT values are always formatted to two
                    ' places.
                    DailystockRpt.XrLblCorrectionInQty.Text = intCorrectionInQty
                    DailystockRpt.XrLblCorrectionInMT.Text = Format(intCorrectionInMT, "0.00")
                    DailystockRpt.XrLblCorrectionOutQty.Text = intCorrectionOutQty
                    DailystockRpt.XrLblCorrectionOutMT.Text = Format(intCorrectionOutMT, "0.00")


                    DailystockRpt.XrLblSubTotalInQty.Text = intPDQty
                    DailystockRpt.XrLblSubTotalInMT.Text = Format(intPDMT, "0.00")
                    DailystockRpt.XrLblSubTotalOutQty.Text = intDespQty
                    DailystockRpt.XrLblSubTotalOutMT.Text = Format(intDespMT, "0.00")

                    ' The net figure is the inbound subtotal minus the outbound subtotal; for
                    ' example, 13 in and 4 out print 9. It goes negative when more went out than
                    ' came in.
                    DailystockRpt.XrLblTotalQty.Text = intPDQty - intDespQty
                    DailystockRpt.XrLblTotalMT.Text = Format(intPDMT - intDespMT, "0.00")

                    ' The control is given this report's printing system, and CreateDocument then
                    ' builds the pages into it. Both steps are needed before anything appears in
                    ' the viewer.
                    Me.PrintControl.PrintingSystem = DailystockRpt.PrintingSystem

                    DailystockRpt.CreateDocument()
                End If

            Case General.ReportName.ItemDaysInStore

                Dim dsItemdaysinstore As New DataSet
                dsItemdaysinstore = m_clsReport.GetItemDaysInStore(General.g_companyID, m_strMasterwhereclause)

                ' This emptiness test reads item_days_in_store by name, so the query result must
                ' contain that table; Tables.Count > 0 alone does not ensure it.
                If dsItemdaysinstore Is Nothing OrElse dsItemdaysinstore.Tables.Count = 0 OrElse dsItemdaysinstore.Tables("item_days_in_store").Rows.Count = 0 Then
                    g_IsRecordExist = False
                    Return
                End If

                Dim objXtraReportItemDaysInStore As New XtraReportItemDaysInStore


                ' Each non-empty field of the first profile row goes on its own line. Phone and
                ' fax get a label prefix, and fax comes last with no line break after it. For
                ' example, a row with only a company name and a fax number gives two lines: the
                ' name, then "Fax No:" followed by the number. With no profile row, the logo and
                ' lblCompany keep their designer values.
                Dim dsCompany As DataSet = General.LookupCompanyProfile
                If Not dsCompany Is Nothing AndAlso dsCompany.Tables.Count > 0 AndAlso dsCompany.Tables(0).Rows.Count > 0 Then
                    Dim sbAddress As New StringBuilder
                    objXtraReportItemDaysInStore.picLogo.Image = General.getCompanyLogo(General.g_companyID)
                    If dsCompany.Tables(0).Rows(0).Item("company_name").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("company_name").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("street1").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("street1").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("street2").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("street2").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("street3").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("street3").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("street4").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("street4").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("postcode").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("postcode").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("city").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("city").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("state").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("state").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("country").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("country").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("phone_no").ToString <> String.Empty Then
                        sbAddress.Append("Phone No:" & dsCompany.Tables(0).Rows(0).Item("phone_no").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("fax_no").ToString <> String.Empty Then
                        sbAddress.Append("Fax No:" & dsCompany.Tables(0).Rows(0).Item("fax_no").ToString)
                    End If
                    objXtraReportItemDaysInStore.lblCompany.Text = sbAddress.ToString
                End If

                'get customer info
                Dim dsCustomer As New DataSet
                ' The row check reads Tables(0) but the fields are read from customer_profile, so
                ' the result's first table must have that name. With no row, as for "<ALL>" and
                ' "<BLANK>", lblCustomer shows the code as it is.
                objXtraReportItemDaysInStore.lblCustomer.Text = m_strCustomerCode
                dsCustomer = m_clsReport.LookupCustomerByCode(General.g_companyID, m_strCustomerCode)

                ' Customer lines follow the company layout: cust_name, address1 to address4,
                ' postcode, city, state and country, then labelled phone and fax. Empty fields are
                ' skipped, and this text replaces the plain code set above.
                If Not dsCustomer Is Nothing AndAlso dsCustomer.Tables.Count > 0 AndAlso dsCustomer.Tables(0).Rows.Count > 0 Then
                    Dim sbAddress As New StringBuilder
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("cust_name").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("cust_name").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("address1").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("address1").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("address2").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("address2").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("address3").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("address3").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("address4").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("address4").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("postcode").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("postcode").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("city").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("city").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("state").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("state").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("country").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("country").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("phone_no").ToString <> String.Empty Then
                        sbAddress.Append("Phone No:" & dsCustomer.Tables("customer_profile").Rows(0).Item("phone_no").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("fax_no").ToString <> String.Empty Then
                        sbAddress.Append("Fax No:" & dsCustomer.Tables("customer_profile").Rows(0).Item("fax_no").ToString)
                    End If
                    objXtraReportItemDaysInStore.lblCustomer.Text = sbAddress.ToString
                End If


                objXtraReportItemDaysInStore.XtraPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
                objXtraReportItemDaysInStore.XtraPageInfo.Format = "Page {0} of {1}"

                objXtraReportItemDaysInStore.DataSource = dsItemdaysinstore
                objXtraReportItemDaysInStore.DataMember = dsItemdaysinstore.Tables("item_days_in_store").TableName


                ' Each field is bound by reading Columns(name).ColumnName, so every column named
                ' here must exist in item_days_in_store. A missing name gives Nothing, and reading
                ' ColumnName from it throws. Each binding pairs the dataset with a column name,
                ' while the report's DataMember selects the table.
                objXtraReportItemDaysInStore.item_code.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("Item Code").ColumnName)
                objXtraReportItemDaysInStore.item_desc.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("Item Description").ColumnName)
                objXtraReportItemDaysInStore.serial_no.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("Serial No").ColumnName)
                objXtraReportItemDaysInStore.in_date.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("IN Date").ColumnName)
                objXtraReportItemDaysInStore.out_date.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("OUT Date").ColumnName)
                objXtraReportItemDaysInStore.in_qty.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("IN Qty").ColumnName)
                objXtraReportItemDaysInStore.out_qty.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("OUT Qty").ColumnName)
                objXtraReportItemDaysInStore.days.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("Day(s) in Store").ColumnName)
                objXtraReportItemDaysInStore.available_qty.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("Inventory Balance").ColumnName)
                objXtraReportItemDaysInStore.reserve_col1.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("reserve_col1").ColumnName)
                objXtraReportItemDaysInStore.reserve_col2.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("reserve_col2").ColumnName)
                objXtraReportItemDaysInStore.batch_no.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("Batch No").ColumnName)
                objXtraReportItemDaysInStore.lot_no.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("Lot No").ColumnName)
                objXtraReportItemDaysInStore.our_invoice_no.DataBindings.Add("Text", dsItemdaysinstore, dsItemdaysinstore.Tables("item_days_in_store").Columns("Our Invoice No").ColumnName)
                ' The global person name is printed on the report as given.
                objXtraReportItemDaysInStore.lblUserName.Text = General.g_personname


                Me.PrintControl.PrintingSystem = objXtraReportItemDaysInStore.PrintingSystem
                objXtraReportItemDaysInStore.CreateDocument()


            Case General.ReportName.CurrentInventoryList

                Dim dsCurrentInven As New DataSet
                ' Uses the same master where clause as the days-in-store report; the rows come
                ' back in current_inventory_list.
                dsCurrentInven = m_clsReport.GetCurrentInventoryList(General.g_companyID, m_strMasterwhereclause)

                Dim objXtraReportCurrentInventoryList As New XtraReportCurrentInventoryList
                If dsCurrentInven Is Nothing OrElse dsCurrentInven.Tables.Count = 0 OrElse dsCurrentInven.Tables("current_inventory_list").Rows.Count = 0 Then
                    g_IsRecordExist = False
                    Return
                End If

                'Added subtotal in no of items
                objXtraReportCurrentInventoryList.lblTotal.Text = SelectDistinct(dsCurrentInven.Tables(0).TableName, dsCurrentInven.Tables(0), "Product Code").Rows.Count
                ' Qty and CBM are summed over every row from their text form through implicit
                ' conversion; for example, Qty values 5 and 7.5 sum to 12.5.
                Dim intTotalQty As Double = 0
                Dim intTotalCBM As Double = 0

                For Each dr As DataRow In dsCurrentInven.Tables(0).Rows
                    intTotalQty = intTotalQty + dr.Item("Qty").ToString
                    intTotalCBM = intTotalCBM + dr.Item("CBM").ToString
                Next

                ' The format string is built at run time, so a g_allowedDecimal of 2 gives
                ' "{0:n2}". With that, 1234.5 prints with group separators as 1,234.50 in a
                ' culture that uses those marks.
                objXtraReportCurrentInventoryList.total_qty.Text = String.Format("{0:n" & General.g_allowedDecimal & "}", intTotalQty)
                objXtraReportCurrentInventoryList.total_cbm.Text = String.Format("{0:n" & General.g_allowedDecimal & "}", intTotalCBM)

                'get company profile
                Dim dsCompany As DataSet = General.LookupCompanyProfile

                'change report title for current inventory list
                objXtraReportCurrentInventoryList.lblTitle.Text = "Current Inventory List Report " & Today.ToString(General.g_dateConst)
                objXtraReportCurrentInventoryList.lblTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter

                ' The company header is built the same way as in the days-in-store report.
                If Not dsCompany Is Nothing AndAlso dsCompany.Tables.Count > 0 AndAlso dsCompany.Tables(0).Rows.Count > 0 Then
                    Dim sbAddress As New StringBuilder
                    objXtraReportCurrentInventoryList.picLogo.Image = General.getCompanyLogo(General.g_companyID)
                    If dsCompany.Tables(0).Rows(0).Item("company_name").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("company_name").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("street1").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("street1").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("street2").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("street2").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("street3").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("street3").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("street4").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("street4").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("postcode").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("postcode").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("city").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("city").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("state").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("state").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("country").ToString <> String.Empty Then
                        sbAddress.Append(dsCompany.Tables(0).Rows(0).Item("country").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("phone_no").ToString <> String.Empty Then
                        sbAddress.Append("Phone No:" & dsCompany.Tables(0).Rows(0).Item("phone_no").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCompany.Tables(0).Rows(0).Item("fax_no").ToString <> String.Empty Then
                        sbAddress.Append("Fax No:" & dsCompany.Tables(0).Rows(0).Item("fax_no").ToString)
                    End If
                    objXtraReportCurrentInventoryList.lblCompany.Text = sbAddress.ToString
                End If

                'get customer info

                Dim dsCustomer As New DataSet

                ' "<ALL>" and "<BLANK>" print as they are and skip the lookup. That leaves
                ' dsCustomer an empty DataSet with no tables, so the block below is skipped. Any
                ' other code is looked up. When no row comes back, lblCustName is never set and
                ' keeps its designer text, unlike the days-in-store header, which fills in the
                ' code first.
                Select Case m_strCustomerCode
                    Case "<ALL>"
                        objXtraReportCurrentInventoryList.lblCustName.Text = m_strCustomerCode
                    Case "<BLANK>"
                        objXtraReportCurrentInventoryList.lblCustName.Text = m_strCustomerCode
                    Case Else
                        dsCustomer = m_clsReport.LookupCustomerByCode(General.g_companyID, m_strCustomerCode)
                End Select


                ' The layout matches the days-in-store customer block. Here it runs only for a
                ' real customer code that returned a row.
                If Not dsCustomer Is Nothing AndAlso dsCustomer.Tables.Count > 0 AndAlso dsCustomer.Tables(0).Rows.Count > 0 Then
                    Dim sbAddress As New StringBuilder
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("cust_name").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("cust_name").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("address1").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("address1").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("address2").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("address2").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("address3").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("address3").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("address4").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("address4").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("postcode").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("postcode").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("city").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("city").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("state").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("state").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("country").ToString <> String.Empty Then
                        sbAddress.Append(dsCustomer.Tables("customer_profile").Rows(0).Item("country").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("phone_no").ToString <> String.Empty Then
                        sbAddress.Append("Phone No:" & dsCustomer.Tables("customer_profile").Rows(0).Item("phone_no").ToString)
                        sbAddress.AppendLine()
                    End If
                    If dsCustomer.Tables("customer_profile").Rows(0).Item("fax_no").ToString <> String.Empty Then
                        sbAddress.Append("Fax No:" & dsCustomer.Tables("customer_profile").Rows(0).Item("fax_no").ToString)
                    End If
                    objXtraReportCurrentInventoryList.lblCustName.Text = sbAddress.ToString
                End If

                objXtraReportCurrentInventoryList.XrPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
                objXtraReportCurrentInventoryList.XrPageInfo.Format = "Page {0} of {1}"

                objXtraReportCurrentInventoryList.DataSource = dsCurrentInven
                objXtraReportCurrentInventoryList.DataMember = dsCurrentInven.Tables("current_inventory_list").TableName

                ' As in days-in-store, every column named in these bindings must exist in
                ' current_inventory_list.
                objXtraReportCurrentInventoryList.item_code.DataBindings.Add("Text", dsCurrentInven, dsCurrentInven.Tables("current_inventory_list").Columns("Product Code").ColumnName)
                objXtraReportCurrentInventoryList.item_desc.DataBindings.Add("Text", dsCurrentInven, dsCurrentInven.Tables("current_inventory_list").Columns("Product Description").ColumnName)
                objXtraReportCurrentInventoryList.lot_no.DataBindings.Add("Text", dsCurrentInven, dsCurrentInven.Tables("current_inventory_list").Columns("Lot").ColumnName)
                ' The Qty and CBM bindings use the same run-time format string as the totals, so
                ' rows and totals show the same number of decimals.
                objXtraReportCurrentInventoryList.qty.DataBindings.Add("Text", dsCurrentInven, dsCurrentInven.Tables("current_inventory_list").Columns("Qty").ColumnName, "{0:n" & General.g_allowedDecimal & "}")
                objXtraReportCurrentInventoryList.uom.DataBindings.Add("Text", dsCurrentInven, dsCurrentInven.Tables("current_inventory_list").Columns("UOM").ColumnName)
                objXtraReportCurrentInventoryList.cbm.DataBindings.Add("Text", dsCurrentInven, dsCurrentInven.Tables("current_inventory_list").Columns("CBM").ColumnName, "{0:n" & General.g_allowedDecimal & "}")
                objXtraReportCurrentInventoryList.lct_code.DataBindings.Add("Text", dsCurrentInven, dsCurrentInven.Tables("current_inventory_list").Columns("Location").ColumnName)
                objXtraReportCurrentInventoryList.lblUserName.Text = General.g_personname

                ' Same order as the other reports: attach the printing system first, then build
                ' the document.
                Me.PrintControl.PrintingSystem = objXtraReportCurrentInventoryList.PrintingSystem
                objXtraReportCurrentInventoryList.CreateDocument()


            ' Any report name without a case here shows nothing and reports no records.
            Case Else
                g_IsRecordExist = False

        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Equals compares by runtime type as well as value. Two Strings "A" give True, but an Integer
    ''' 1 and a Long 1 give False. SelectDistinct only compares values from one column, and those
    ''' share the column's type.
    ''' </summary>
    Private Function ColumnEqual(ByVal A As Object, ByVal B As Object) As Boolean
        ' Compares two values to see if they are equal. Also compares DBNULL.Value.
        ' Note: If your DataTable contains object fields, then you must extend this
        ' function to handle them in a meaningful way if you intend to group on them.

        '  both are DBNull.Value
        If A Is DBNull.Value AndAlso B Is DBNull.Value Then
            Return True
        End If
        ' The DBNull cases are settled here, so a DBNull on either side never reaches A.Equals.
        ' One DBNull against a real value is always unequal.
        If A Is DBNull.Value OrElse B Is DBNull.Value Then
            Return False
        End If

        ' Return value. 
        Return (A.Equals(B))
    End Function

    ''' <summary>
    ''' Returns a new one-column table, named TableName, holding each distinct value of FieldName
    ''' once, in ascending order. The column keeps the source column's data type, and the source
    ''' table is only read.
    ''' </summary>
    Public Function SelectDistinct(ByVal TableName As String, _
                                   ByVal SourceTable As DataTable, _
                                   ByVal FieldName As String) As DataTable

        Dim dt As New DataTable(TableName)
        dt.Columns.Add(FieldName, SourceTable.Columns(FieldName).DataType)
        Dim lastValue As Object = Nothing

        Dim dr As DataRow
        ' Select with an empty filter and FieldName as the sort returns every row ordered by that
        ' column. Equal values therefore sit next to each other, so comparing each value with the
        ' previous one is enough. Trace: A, B, A sorts to A, A, B; A and B are added and the
        ' second A is skipped.
        For Each dr In SourceTable.Select("", FieldName)
            ' lastValue is Nothing only before the first row, so the first value is always added.
            ' A DBNull first value sets lastValue to DBNull.Value, not Nothing, and later DBNulls
            ' then match it through ColumnEqual.
            If lastValue Is Nothing OrElse Not (ColumnEqual(lastValue, dr(FieldName))) Then
                lastValue = dr(FieldName)
                dt.Rows.Add(New Object() {lastValue})
            End If
        Next
        ' With an empty source the loop adds nothing, and the returned table has its one column
        ' but no rows.
        Return dt
    End Function
End Class
