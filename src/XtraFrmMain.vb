Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab
''' <summary>
''' Form for running customized reports. Its tree lists the report titles, its filter panel changes
''' to suit the chosen report, and its Find button builds SQL filter text and hosts the result in a
''' tab of XtraTabControlMain. The chosen report is kept in the shared globals
''' g_strSelectedReportTitle and g_clsSelectedReportName. Tab lookup, filter display and conversion
''' all read those globals. A tab is found again by its text matching the selected title, so running
''' a report a second time replaces the contents of its tab instead of adding another tab.
''' </summary>
Public Class XtraFrmMain

    ' ---------------------------------------
    ' Declaration
    ' ---------------------------------------
    Private m_strDailyStockFilterString As String = ""
    ''' <summary>
    ''' Both Daily Stock filters are cleared and rebuilt on every Daily Stock run in GEN_SQL, then
    ''' handed to the viewer. The daily-stock string holds only the group condition. The summary
    ''' string always starts with the day condition on sr_movement.
    ''' </summary>
    Private m_strStockSummaryFilterString As String = ""
    ''' <summary>
    ''' Backing fields for LoginUserName and LoginPersonName. Only the constructors that take a user
    ''' name and a person name fill them; the first constructor leaves them as Nothing.
    ''' </summary>
    Dim username As String
    Dim personname As String
    ' ---------------------------------------
    ' Event 
    Public Event customizeReportClose(ByVal sender As Object, ByVal e As EventArgs)
    ' ---------------------------------------
    ' Property
    Public Property LoginPersonName() As String
        Get
            LoginPersonName = personname
        End Get
        Set(ByVal value As String)
            personname = value
        End Set
    End Property
    Public Property LoginUserName() As String
        Get
            LoginUserName = username
        End Get
        Set(ByVal value As String)
            username = value
        End Set
    End Property
    ' ---------------------------------------
    ' Private Function
    ' ---------------------------------------
    Private Sub GetCustomizeReportName()
        ' Rebuilds the report tree from the first table returned by LookupCustomizeReports. The
        ' node list is cleared first, so node index i matches row i in the loop. With no rows the
        ' tree stays empty and the selection globals keep their earlier values.
        Dim clsReport As clsReport = New clsReport
        Dim dsCustomizeReportTitle As New DataSet
        Dim dtCustomizeReportTitle As DataTable
        Dim i As Integer
        dsCustomizeReportTitle = clsReport.LookupCustomizeReports()
        tvReport.Nodes.Clear()
        dtCustomizeReportTitle = dsCustomizeReportTitle.Tables(0)
        For i = 0 To dtCustomizeReportTitle.Rows.Count - 1
            tvReport.Nodes.Add(dtCustomizeReportTitle.Rows(i).Item("report_title").ToString)
            ' The Tag holds report_name, not the title, and it is the Tag that
            ' ConvertReportTitleToReportName later receives. So report_name values must equal the
            ' fixed strings matched there, such as "Daily Stock".
            tvReport.Nodes(i).Tag = dtCustomizeReportTitle.Rows(i).Item("report_name").ToString
            tvReport.Nodes(i).ImageIndex = 0
            ' The first row is preselected into the globals so that Find has a report to run
            ' before any node is clicked. CustomizeFilterDisplay is not called here, so the filter
            ' items stay hidden until a node is picked.
            If i = 0 Then
                g_strSelectedReportTitle = tvReport.Nodes(i).Text.Trim
                g_clsSelectedReportName = ConvertReportTitleToReportName(tvReport.Nodes(i).Tag)
            End If
        Next
        dtCustomizeReportTitle = Nothing
        tvReport.Focus()
    End Sub

    ''' <summary>
    ''' Loads the department lookup. It runs only on the first Enter into the editor, because
    ''' GridLooKupDepartment_Enter checks for a missing DataSource.
    ''' </summary>
    Private Sub GetUserDepartment()
        Dim clsReport As clsReport = New clsReport
        Dim dsDepartment As New DataSet
        Dim row As DataRow
        dsDepartment = clsReport.LookupUserDepartment(g_companyID, "")
        row = dsDepartment.Tables(0).NewRow
        ' A blank row inserted at the top lets the user choose no department. GEN_SQL then passes
        ' String.Empty as the department.
        row("department") = ""
        dsDepartment.Tables(0).Rows.InsertAt(row, 0)
        GridLooKupDepartment.EditValue = ""
        GridLooKupDepartment.Properties.View.Columns.Clear()
        GridLooKupDepartment.Properties.DataSource = dsDepartment.Tables(0)
        GridLooKupDepartment.Properties.DisplayMember = "department"
        ' The display and value members are the same column, so EditValue is the department text
        ' itself.
        GridLooKupDepartment.Properties.ValueMember = "department"
    End Sub

    ''' <summary>
    ''' Loads the item-group lookup on the first Enter into gLKGroup. It shows Description and
    ''' stores Code, so GEN_SQL filters on the code while gLKGroup.Text shows the description.
    ''' </summary>
    Private Sub GetItemGroup()
        Dim clsReport As clsReport = New clsReport
        Dim dsGroup As New DataSet
        Dim row As DataRow
        dsGroup = clsReport.LookupItemGroup(g_companyID, "")
        row = dsGroup.Tables(0).NewRow
        ' The blank first row shows empty text. VerifyData treats a group with empty text as
        ' missing, so choosing this row blocks a Daily Stock run.
        row("Code") = ""
        row("Description") = ""
        dsGroup.Tables(0).Rows.InsertAt(row, 0)
        gLKGroup.EditValue = ""
        gLKGroup.Properties.View.Columns.Clear()
        gLKGroup.Properties.DataSource = dsGroup.Tables(0)
        gLKGroup.Properties.DisplayMember = "Description"
        gLKGroup.Properties.ValueMember = "Code"
    End Sub

    ''' <summary>
    ''' Maps a report_name string to the ReportName enum by exact string match. Any other string
    ''' gives NotDefine. GEN_SQL has no case for NotDefine and returns -2, which cmdFind_Click
    ''' reports as "report not found".
    ''' </summary>
    Private Function ConvertReportTitleToReportName(ByVal strReportTitle As String) As ReportName
        Select Case strReportTitle
            Case "Daily Stock"
                ConvertReportTitleToReportName = ReportName.DailyStockReport
            Case "Item Days In Store"
                ConvertReportTitleToReportName = ReportName.ItemDaysInStore
            Case "Inventory History"
                ConvertReportTitleToReportName = ReportName.InventoryHist
            Case "Current Inventory List"
                ConvertReportTitleToReportName = ReportName.CurrentInventoryList
            Case Else
                ConvertReportTitleToReportName = ReportName.NotDefine
        End Select
    End Function

    ''' <summary>
    ''' Fills the customer lookup from a copy of LookupCustomerBasic's result. The lookup is bound
    ''' only when the first table has at least one row. Otherwise DataSource stays Nothing, and the
    ''' customer-based reports in GEN_SQL then skip customer filtering entirely.
    ''' </summary>
    Private Sub GetCustomerBasicList()
        Dim cls As clsReport
        Dim ds As DataSet = New DataSet
        cls = New clsReport
        ds = cls.LookupCustomerBasic(g_companyID)
        If Not ds Is Nothing Then
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim d As New DataSet
                    Dim dr1 As DataRow
                    Dim dr2 As DataRow
                    d = ds.Copy
                    dr1 = d.Tables(0).NewRow
                    ' Two marker rows are added at the top: <ALL> at index 0 and <BLANK> at index
                    ' 1. GEN_SQL recognises these display texts and does not treat them as real
                    ' customer names. <ALL> adds no condition, and <BLANK> matches a null or empty
                    ' cust_name.
                    dr1("Customer Code") = "<ALL>"
                    dr1("Customer Name") = "<ALL>"
                    d.Tables(0).Rows.InsertAt(dr1, 0)
                    dr2 = d.Tables(0).NewRow
                    dr2("Customer Code") = "<BLANK>"
                    dr2("Customer Name") = "<BLANK>"
                    d.Tables(0).Rows.InsertAt(dr2, 1)
                    cboCust.EditValue = ""
                    cboCust.Properties.View.Columns.Clear()
                    cboCust.Properties.DataSource = d.Tables(0)
                    cboCust.Properties.DisplayMember = "Customer Name"
                    cboCust.Properties.ValueMember = "Customer Code"
                    ' The result set must contain an id column; it is hidden so that only code and
                    ' name are shown.
                    cboCust.Properties.View.Columns("id").Visible = False
                    cboCust.Properties.NullText = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the filter panel for the chosen report. Every filter item is hidden and the group is
    ''' cleared first. Then only the items that report uses are shown. VerifyData checks only
    ''' visible items, so the visibility chosen here also decides which inputs are required.
    ''' </summary>
    Private Sub CustomizeFilterDisplay(ByVal strReportName As ReportName)
        gLKGroup.Properties.NullText = ""
        gLKGroup.EditValue = Nothing
        lycStartDate.Visibility = Utils.LayoutVisibility.Never
        lycGroup.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItem1.Visibility = Utils.LayoutVisibility.Never
        lycFrom.Visibility = Utils.LayoutVisibility.Never
        lycTo.Visibility = Utils.LayoutVisibility.Never
        lycCust.Visibility = Utils.LayoutVisibility.Never
        updStartDate.EditValue = Now.Date
        Select Case strReportName
            ' Daily Stock needs one day and an item group.
            Case ReportName.DailyStockReport
                updStartDate.EditValue = Now.Date
                lycStartDate.Visibility = Utils.LayoutVisibility.Always
                lycGroup.Visibility = Utils.LayoutVisibility.Always
            ' Item Days In Store uses a from/to date range and a customer.
            Case ReportName.ItemDaysInStore
                lycFrom.Visibility = Utils.LayoutVisibility.Always
                lycTo.Visibility = Utils.LayoutVisibility.Always
                lycCust.Visibility = Utils.LayoutVisibility.Always
            Case ReportName.CurrentInventoryList
                lycCust.Visibility = Utils.LayoutVisibility.Always
                ' Current Inventory List preselects the <ALL> marker row, so by default no
                ' customer condition is added.
                cboCust.EditValue = "<ALL>"
            ' Inventory History shows only the "from" editor, relabelled as a single cut-off date.
            ' Because lycTo stays hidden, VerifyData's range check does not apply to it.
            Case ReportName.InventoryHist
                lycFrom.Visibility = Utils.LayoutVisibility.Always
                lycFrom.Text = "Date:"
                datefrom.EditValue = Now
        End Select
        ' LayoutControlItem4 is made visible for every report, including NotDefine. HideAllControl
        ' is the only place that hides it.
        LayoutControlItem4.Visibility = Utils.LayoutVisibility.Always
    End Sub

    ''' <summary>
    ''' Returns True only when every visible filter has text. On the first failure it shows a
    ''' message, selects the editor and focuses it, then returns False so that cmdFind_Click stops
    ''' before GEN_SQL. The order of checks decides which error appears when several inputs are
    ''' empty.
    ''' </summary>
    Private Function VerifyData() As Boolean
        VerifyData = False
        If lycStartDate.Visibility = Utils.LayoutVisibility.Always Then
            If updStartDate.Text.Trim = String.Empty Then
                XtraMessageBox.Show(My.Resources.MSG_ENTER_DATE, My.Resources.MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
                updStartDate.SelectAll()
                updStartDate.Focus()
                Exit Function
            End If
        End If
        If lycGroup.Visibility = Utils.LayoutVisibility.Always Then
            If gLKGroup.Text.Trim = String.Empty Then
                XtraMessageBox.Show(My.Resources.MSG_ENTER_GROUP, My.Resources.MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
                gLKGroup.SelectAll()
                gLKGroup.Focus()
                Exit Function
            End If
        End If
        ' The range check runs only when both date items are visible, which happens for Item Days
        ' In Store. Either editor being empty fails it, and focus always goes to the "from"
        ' editor.
        If lycFrom.Visibility = Utils.LayoutVisibility.Always And _
            lycTo.Visibility = Utils.LayoutVisibility.Always Then
            If datefrom.Text.Trim = String.Empty Or _
                dateto.Text.Trim = String.Empty Then

                XtraMessageBox.Show(My.Resources.MSG_ENTER_RANGE, My.Resources.MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
                datefrom.SelectAll()
                datefrom.Focus()
                Exit Function
            End If
        End If
        VerifyData = True

    End Function

    ''' <summary>
    ''' Builds the filter for the selected report and shows the result in that report's tab. It
    ''' returns 1 when a report is shown and 0 when the viewer found no records; in that case the
    ''' new viewer and its tab are disposed. It returns -1 after an error it has already shown, and
    ''' -2 when no case matches. cmdFind_Click turns 0 and -2 into messages.
    ''' </summary>
    Private Function GEN_SQL(ByVal strReportName As ReportName) As Integer

        ' Nothing converts to 0 for an Integer. Any path that leaves without setting a value
        ' therefore reads as "no records".
        GEN_SQL = Nothing
        Try
            '----------------------------------------------------------------------
            ' Daily Stock 
            ' Modified 2013-08-29 = Add department filter
            ' Modified 2013-08-29 = Change UI 
            '----------------------------------------------------------------------
            Select Case strReportName
                Case ReportName.DailyStockReport

                    '----------------------------------------------------------------
                    ' Generate Daily Stock String 
                    '----------------------------------------------------------------

                    m_strDailyStockFilterString = ""
                    ' DATEADD(dd, 0, DATEDIFF(dd, 0, x)) removes the time part of txn_datetime, so
                    ' every movement on the chosen day matches. For example, a movement at 14:30
                    ' on day D compares equal to day D formatted with g_dateConst.
                    m_strStockSummaryFilterString = "(DATEADD(dd, 0, DATEDIFF(dd, 0, sr_movement.txn_datetime))) = '" & Format(CDate(updStartDate.Text.Trim), g_dateConst) & "' "
                    If gLKGroup.Text.Trim <> String.Empty Then
                        ' The daily-stock string has no leading "and" because the group is its
                        ' only condition. The summary string needs " and" because the day
                        ' condition is already there. With group code G1 the summary becomes
                        ' "(...) = '<day>'  and sr_movement.item_group ='G1'".
                        m_strDailyStockFilterString = m_strDailyStockFilterString & " daily_stock.item_group ='" & FixString(gLKGroup.EditValue) & "'"
                        m_strStockSummaryFilterString = m_strStockSummaryFilterString & " and sr_movement.item_group ='" & FixString(gLKGroup.EditValue) & "'"
                    End If

                    Dim department As String = String.Empty
                    ' The department is taken only when the editor shows text. Both the blank row
                    ' and an editor that was never opened give String.Empty.
                    If Not GridLooKupDepartment.Text.Trim = String.Empty Then
                        department = GridLooKupDepartment.EditValue.ToString.Trim
                    End If
                    '----------------------------------------------------------------
                    ' Choose & Add Tab 
                    '----------------------------------------------------------------
                    Dim blnFlagExist = False
                    Dim tabDailyStock = New XtraTabPage

                    ' The existing tab for a report is found by comparing its text with the
                    ' selected title. A new tab gets that text only after the viewer reports
                    ' records.
                    For i As Integer = 0 To XtraTabControlMain.TabPages.Count - 1
                        If XtraTabControlMain.TabPages(i).Text = g_strSelectedReportTitle Then
                            blnFlagExist = True
                            tabDailyStock = XtraTabControlMain.TabPages(i)
                            Exit For
                        End If
                    Next
                    If Not blnFlagExist Then
                        ' The tab is added and selected before g_IsRecordExist is read. That flag
                        ' is read straight after construction, so this code relies on the viewer
                        ' setting it before its constructor returns.
                        Dim DailyStock = New XtraUserCtrlReportViewer("", m_strDailyStockFilterString, m_strStockSummaryFilterString, CDate(Format(CDate(updStartDate.Text.Trim), g_dateConst)), gLKGroup.Text.Trim, gLKGroup.EditValue.ToString.Trim, department)
                        tabDailyStock.Controls.Add(DailyStock)
                        XtraTabControlMain.TabPages.Add(tabDailyStock)
                        XtraTabControlMain.SelectedTabPageIndex = XtraTabControlMain.TabPages.IndexOf(tabDailyStock)
                        ' When there are no records, disposing the new tab also takes it out of
                        ' the tab control, so no empty tab is left behind.
                        If Not DailyStock.g_IsRecordExist Then
                            DailyStock.Dispose()
                            tabDailyStock.Dispose()
                            GEN_SQL = 0
                            Exit Function
                        End If
                        tabDailyStock.Text = g_strSelectedReportTitle
                        DailyStock.Dock = DockStyle.Fill
                    Else
                        ' Rerun of an open report: the old viewers in the tab are disposed and
                        ' cleared before the new viewer is added. The list copy is needed because
                        ' disposing a control removes it from the Controls collection being looped
                        ' over.
                        XtraTabControlMain.SelectedTabPage = tabDailyStock
                        For Each oldReport As Control In tabDailyStock.Controls.Cast(Of Control).ToList
                            oldReport.Dispose()
                        Next
                        tabDailyStock.Controls.Clear()
                        Dim DailyStockNewTab = New XtraUserCtrlReportViewer("", m_strDailyStockFilterString, m_strStockSummaryFilterString, CDate(Format(CDate(updStartDate.Text.Trim), g_dateConst)), gLKGroup.Text.Trim, gLKGroup.EditValue.ToString.Trim, department)
                        tabDailyStock.Controls.Add(DailyStockNewTab)
                        ' An empty result on a rerun disposes the whole existing tab, not just the
                        ' new viewer. A report with no data therefore closes the tab it was shown
                        ' in before.
                        If Not DailyStockNewTab.g_IsRecordExist Then
                            DailyStockNewTab.Dispose()
                            tabDailyStock.Dispose()
                            GEN_SQL = 0
                            Exit Function
                        End If
                        DailyStockNewTab.Dock = DockStyle.Fill
                    End If
                    Return 1


                    '----------------------------------------------------------------
                    ' Inventory History 
                    ' Modified 2013-08-30 = Add date validation (date as single date)
                    '----------------------------------------------------------------
                Case ReportName.InventoryHist
                    Dim sbFilter As StringBuilder = Nothing
                    sbFilter = New Text.StringBuilder
                    If datefrom.Text.Trim <> String.Empty Then
                        ' This is a single cut-off date: movements on or before that day are
                        ' included, and the time part is removed the same way as in Daily Stock.
                        ' An empty date adds no condition, so the full history is loaded.
                        sbFilter.Append(" (SELECT DATEADD(dd, 0, DATEDIFF(dd, 0, sr_movement.txn_datetime ))) <='" & Format(datefrom.DateTime, g_dateConst) & "'")
                    End If

                    ' To initialization tab
                    Dim blnFlagExist = False
                    Dim tabHistory = New XtraTabPage
                    For i As Integer = 0 To XtraTabControlMain.TabPages.Count - 1
                        If XtraTabControlMain.TabPages(i).Text = g_strSelectedReportTitle Then
                            blnFlagExist = True
                            tabHistory = XtraTabControlMain.TabPages(i)
                            Exit For
                        End If
                    Next
                    ' Inventory History uses a grid control and InitReport instead of the report
                    ' viewer. The record count is never checked, so this branch always returns 1,
                    ' even when the grid is empty.
                    If Not blnFlagExist Then
                        Dim historyData As New XtraUserCtrlGridControl
                        tabHistory.Controls.Add(historyData)
                        XtraTabControlMain.TabPages.Add(tabHistory)
                        XtraTabControlMain.SelectedTabPageIndex = XtraTabControlMain.TabPages.IndexOf(tabHistory)
                        tabHistory.Text = g_strSelectedReportTitle
                        historyData.Dock = DockStyle.Fill
                        historyData.InitReport(strReportName, sbFilter.ToString)
                    Else
                        XtraTabControlMain.SelectedTabPage = tabHistory
                        For Each oldReport As Control In tabHistory.Controls.Cast(Of Control).ToList
                            oldReport.Dispose()
                        Next
                        tabHistory.Controls.Clear()
                        Dim newHistoryData As New XtraUserCtrlGridControl
                        tabHistory.Controls.Add(newHistoryData)
                        newHistoryData.Dock = DockStyle.Fill
                        newHistoryData.InitReport(strReportName, sbFilter.ToString)
                    End If
                    sbFilter = Nothing
                    Return 1

                    '----------------------------------------------------------------
                    ' Item Days In Store 
                    '----------------------------------------------------------------
                Case ReportName.ItemDaysInStore
                    Dim sbFilter As StringBuilder = Nothing
                    sbFilter = New Text.StringBuilder

                    If cboCust.Properties.DataSource IsNot Nothing Then
                        ' The customer is resolved through its display text, not its code, so the
                        ' marker rows and real names are told apart by the text shown.
                        Dim displayvalue As String = cboCust.Properties.GetDisplayTextByKeyValue(cboCust.EditValue.ToString).ToString
                        If displayvalue = "<ALL>" Then
                            ' For <ALL> the builder is still empty at this point, so Remove just
                            ' keeps it empty and no customer condition is added.
                            sbFilter.Remove(0, sbFilter.Length)
                        ElseIf displayvalue = "<BLANK>" Then
                            sbFilter.Append(" (sr.cust_name is null or sr.cust_name = '')")
                        ElseIf displayvalue <> String.Empty Then
                            sbFilter.Append(" sr.cust_name = '" & FixString(displayvalue) & "'")
                        Else
                            XtraMessageBox.Show(My.Resources.MSG_NO_CUSTOMER, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            cboCust.Focus()
                            GEN_SQL = -1
                            Exit Function
                        End If
                    End If

                    ' To add date range into sql string
                    If datefrom.Text.Trim <> String.Empty Or dateto.Text.Trim <> String.Empty Then
                        ' " and" is added only when a customer condition was written first, so the
                        ' filter never starts with a dangling operator.
                        If sbFilter.Length > 0 Then sbFilter.Append(" and")
                        sbFilter.Append(" (sr.txn_datetime >= '" & FixString(datefrom.Text.Trim) & "' and sr.txn_datetime <= DATEADD(d,1,'" & FixString(dateto.Text.Trim) & "'))")
                    End If
                    ' To initialization tab
                    Dim blnFlagExist = False
                    Dim tabItemDaysinStore = New XtraTabPage
                    For i As Integer = 0 To XtraTabControlMain.TabPages.Count - 1
                        If XtraTabControlMain.TabPages(i).Text = g_strSelectedReportTitle Then
                            blnFlagExist = True
                            tabItemDaysinStore = XtraTabControlMain.TabPages(i)
                            Exit For
                        End If
                    Next
                    If Not blnFlagExist Then
                        ' The customer code goes to the viewer separately from the filter text.
                        ' The unused Daily Stock arguments are passed as empty strings and
                        ' Nothing.
                        Dim ItemDaysInStore = New XtraUserCtrlReportViewer(cboCust.EditValue.ToString, sbFilter.ToString, "", Nothing, "", "", "")
                        tabItemDaysinStore.Controls.Add(ItemDaysInStore)
                        XtraTabControlMain.TabPages.Add(tabItemDaysinStore)
                        XtraTabControlMain.SelectedTabPageIndex = XtraTabControlMain.TabPages.IndexOf(tabItemDaysinStore)
                        If Not ItemDaysInStore.g_IsRecordExist Then
                            ItemDaysInStore.Dispose()
                            tabItemDaysinStore.Dispose()
                            GEN_SQL = 0
                            Exit Function
                        End If
                        tabItemDaysinStore.Text = g_strSelectedReportTitle
                        ItemDaysInStore.Dock = DockStyle.Fill
                    Else
                        XtraTabControlMain.SelectedTabPage = tabItemDaysinStore
                        For Each oldReport As Control In tabItemDaysinStore.Controls.Cast(Of Control).ToList
                            oldReport.Dispose()
                        Next
                        tabItemDaysinStore.Controls.Clear()
                        Dim ItemDaysInStoreNewTab = New XtraUserCtrlReportViewer(cboCust.EditValue.ToString, sbFilter.ToString, "", Nothing, "", "", "")
                        tabItemDaysinStore.Controls.Add(ItemDaysInStoreNewTab)
                        If Not ItemDaysInStoreNewTab.g_IsRecordExist Then
                            ItemDaysInStoreNewTab.Dispose()
                            tabItemDaysinStore.Dispose()
                            GEN_SQL = 0
                            Exit Function
                        End If
                        ItemDaysInStoreNewTab.Dock = DockStyle.Fill
                    End If
                    sbFilter = Nothing
                    Return 1

                    '----------------------------------------------------------------
                    ' Current Inventory List 
                    '----------------------------------------------------------------
                Case ReportName.CurrentInventoryList
                    Dim sbFilter As StringBuilder = Nothing
                    sbFilter = New Text.StringBuilder

                    If cboCust.Properties.DataSource IsNot Nothing Then
                        ' Unlike Item Days In Store, this uses GetDisplayText on the code string.
                        ' An empty display text falls into the last branch and filters on
                        ' cust_name = ''.
                        Dim displayvalue As String = cboCust.Properties.GetDisplayText(cboCust.EditValue.ToString).ToString
                        If displayvalue = "<ALL>" Then
                            sbFilter.Remove(0, sbFilter.Length)
                        ElseIf displayvalue = "<BLANK>" Then
                            ' Each condition starts with " AND ", so this filter only works when
                            ' appended after conditions that already exist in the viewer's query.
                            sbFilter.Append(" AND (s.cust_name is null or s.cust_name = '')")
                        Else
                            sbFilter.Append(" AND s.cust_name = '" & FixString(displayvalue) & "'")
                        End If

                    End If
                    ' To initialization tab
                    Dim blnFlagExist = False
                    Dim tabCurrentInventory = New XtraTabPage
                    For i As Integer = 0 To XtraTabControlMain.TabPages.Count - 1
                        If XtraTabControlMain.TabPages(i).Text = g_strSelectedReportTitle Then
                            blnFlagExist = True
                            tabCurrentInventory = XtraTabControlMain.TabPages(i)
                            Exit For
                        End If
                    Next
                    If Not blnFlagExist Then
                        Dim CurrentInventory = New XtraUserCtrlReportViewer(cboCust.EditValue.ToString, sbFilter.ToString, "", Nothing, "", "", "")
                        tabCurrentInventory.Controls.Add(CurrentInventory)
                        XtraTabControlMain.TabPages.Add(tabCurrentInventory)
                        XtraTabControlMain.SelectedTabPageIndex = XtraTabControlMain.TabPages.IndexOf(tabCurrentInventory)
                        If Not CurrentInventory.g_IsRecordExist Then
                            CurrentInventory.Dispose()
                            tabCurrentInventory.Dispose()
                            GEN_SQL = 0
                            Exit Function
                        End If
                        tabCurrentInventory.Text = g_strSelectedReportTitle
                        CurrentInventory.Dock = DockStyle.Fill
                    Else
                        XtraTabControlMain.SelectedTabPage = tabCurrentInventory
                        For Each oldReport As Control In tabCurrentInventory.Controls.Cast(Of Control).ToList
                            oldReport.Dispose()
                        Next
                        tabCurrentInventory.Controls.Clear()
                        Dim CurrentInventoryNewTab = New XtraUserCtrlReportViewer(cboCust.EditValue.ToString, sbFilter.ToString, "", Nothing, "", "", "")
                        tabCurrentInventory.Controls.Add(CurrentInventoryNewTab)
                        If Not CurrentInventoryNewTab.g_IsRecordExist Then
                            CurrentInventoryNewTab.Dispose()
                            tabCurrentInventory.Dispose()
                            GEN_SQL = 0
                            Exit Function
                        End If
                        CurrentInventoryNewTab.Dock = DockStyle.Fill
                    End If
                    sbFilter = Nothing
                    Return 1
            End Select
            ' Reached only when no Case matched, which happens for ReportName.NotDefine.
            GEN_SQL = -2
            Exit Function
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The flag tells cmdFind_Click that the error was already shown. Nothing in this form
            ' resets it, so once it is set, later 0 and -2 results show no message.
            g_IsReportQueryThrowException = True
            GEN_SQL = -1
            Exit Function
        End Try
    End Function

    ' ---------------------------------------
    ' Sub
    ' ---------------------------------------

    Private Sub XtraFrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The connection is the shared g_sqlConn opened in the form's Load. It is closed here
        ' before the host is told, through customizeReportClose, that the form has closed.
        If g_sqlConn.State <> ConnectionState.Closed Then
            g_sqlConn.Close()
        End If
        RaiseEvent customizeReportClose(sender, e)
    End Sub

    ''' <summary>
    ''' Each constructor stores the connection string and company id in globals before Load runs.
    ''' Load then uses them to open g_sqlConn, and the lookups use them to filter by company.
    ''' </summary>
    Public Sub New(ByVal dbConnString As String, ByVal intCompanyID As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        g_sqlConnString = dbConnString
        g_companyID = intCompanyID
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal dbConnString As String, ByVal intCompanyID As Integer, ByVal username As String, ByVal personname As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        g_sqlConnString = dbConnString
        g_companyID = intCompanyID
        ' The parameters hide the fields of the same names, so the properties receive the passed
        ' values. The globals get the same values for use outside this form.
        Me.LoginPersonName = personname
        Me.LoginUserName = username
        g_username = username
        g_personname = personname
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal dbConnString As String, ByVal intCompanyID As Integer, ByVal username As String, ByVal personname As String, ByVal g_decimal As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        g_sqlConnString = dbConnString
        g_companyID = intCompanyID
        ' Only this overload sets g_allowedDecimal; the other two constructors leave it unchanged.
        g_allowedDecimal = g_decimal
        Me.LoginPersonName = personname
        Me.LoginUserName = username
        g_username = username
        g_personname = personname
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Hides every filter item, including LayoutControlItem4. CustomizeFilterDisplay does not hide
    ''' LayoutControlItem4, so this is the only place that does. Load calls it, so the panel starts
    ''' empty until a report is picked.
    ''' </summary>
    Private Sub HideAllControl()
        lycStartDate.Visibility = Utils.LayoutVisibility.Never
        lycGroup.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItem1.Visibility = Utils.LayoutVisibility.Never
        lycFrom.Visibility = Utils.LayoutVisibility.Never
        lycTo.Visibility = Utils.LayoutVisibility.Never
        lycCust.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItem4.Visibility = Utils.LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' Opens the shared connection only when it is closed. It then loads the report tree, defaults
    ''' the day editors to today and fills the customer lookup. The group and department lookups
    ''' wait for their first Enter. Any error is shown and the form stays open with whatever loaded
    ''' before the failure.
    ''' </summary>
    Private Sub XtraFrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        HideAllControl()
        Try
            If g_sqlConn.State = ConnectionState.Closed Then
                g_sqlConn = New SqlClient.SqlConnection(g_sqlConnString)
                g_sqlConn.Open()
            End If
            GetCustomizeReportName()
            updStartDate.EditValue = Now.Date
            cboCust.Properties.NullText = ""
            dateto.EditValue = Now.Date
            GetCustomerBasicList()
            If cboCust.Properties.DataSource IsNot Nothing Then
                ' Row 0 is the <ALL> marker row added by GetCustomerBasicList.
                cboCust.Properties.View.FocusedRowHandle = 0
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the visible filters, then runs GEN_SQL for the report held in the globals. Only 0
    ''' and -2 produce a message here. A result of -1 was already reported inside GEN_SQL, and 1
    ''' means the tab is showing.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click

        If Not VerifyData() Then
            Exit Sub
        End If
        Dim iStatus As Integer = GEN_SQL(g_clsSelectedReportName)
        If iStatus = 0 And g_IsReportQueryThrowException = False Then
            XtraMessageBox.Show(My.Resources.MSG_NO_RECORD, My.Resources.MSG_TITLE_INFO, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf iStatus = -2 And g_IsReportQueryThrowException = False Then
            XtraMessageBox.Show(My.Resources.MSG_REPORT_NOT_FOUND, My.Resources.MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub gLKGroup_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gLKGroup.Enter
        ' The lookup is loaded on first entry only. Its DataSource then stays set, so later
        ' entries do not query again.
        If gLKGroup.Properties.DataSource Is Nothing Then GetItemGroup()
    End Sub

    Private Sub GridLooKupDepartment_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLooKupDepartment.Enter
        If GridLooKupDepartment.Properties.DataSource Is Nothing Then GetUserDepartment()
    End Sub

    ''' <summary>
    ''' A node with blank text is ignored. Otherwise the clicked node is selected explicitly, the
    ''' selection globals are updated from its text and Tag, and the filter panel is rebuilt for
    ''' that report.
    ''' </summary>
    Private Sub tvReport_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvReport.NodeMouseClick
        If e.Node Is Nothing Then
            Exit Sub
        End If
        If e.Node.Text.Trim = String.Empty Then
            Exit Sub
        End If
        tvReport.SelectedNode = e.Node
        g_strSelectedReportTitle = e.Node.Text.Trim
        g_clsSelectedReportName = ConvertReportTitleToReportName(e.Node.Tag)
        cmdFind.Focus()
        CustomizeFilterDisplay(g_clsSelectedReportName)
    End Sub

    Private Sub tvReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tvReport.KeyDown
        ' Pressing Enter does the same as a click, but for the node that is already selected.
        If e.KeyCode = Keys.Enter AndAlso tvReport.SelectedNode IsNot Nothing Then
            g_strSelectedReportTitle = tvReport.SelectedNode.Text.Trim
            g_clsSelectedReportName = ConvertReportTitleToReportName(tvReport.SelectedNode.Tag)
            cmdFind.Focus()
            CustomizeFilterDisplay(g_clsSelectedReportName)
        End If
    End Sub

    ''' <summary>
    ''' Closes the selected tab. Disposing the page after removing it also disposes the viewer or
    ''' grid it holds. A later run of that report then creates a new tab, because none has its
    ''' title.
    ''' </summary>
    Private Sub XtraTabControlMain_CloseButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles XtraTabControlMain.CloseButtonClick
        If XtraTabControlMain.SelectedTabPage Is Nothing Then
            Exit Sub
        End If
        Dim closedTab As XtraTabPage = XtraTabControlMain.SelectedTabPage
        XtraTabControlMain.TabPages.Remove(closedTab)
        closedTab.Dispose()
    End Sub

End Class
