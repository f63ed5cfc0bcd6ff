Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Text
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Layout

''' <summary>
''' Builds and runs read-only SQL against the stock, movement, item and customer tables and hands
''' each result back as a DataSet with one named table for the report and lookup screens. Every
''' query runs on the shared g_sqlConn with g_ConstCommandTimeOut. Errors are never rethrown: each
''' method shows the exception text in an XtraMessageBox and then returns whatever it has.
''' </summary>
Public Class clsReport

#Region " Class Member Declarations "
    ''' <summary>
    ''' Most instance methods assign a new DataSet here, fill it and return it, so the caller gets
    ''' the object built by that call. A later call on the same instance replaces the field but
    ''' leaves earlier returned objects alone.
    ''' </summary>
    Private m_dstemp As DataSet
    ''' <summary>
    ''' Instance methods share this adapter, and most replace it before use and dispose it when
    ''' done. GetCustomizeDailyReport reuses whatever adapter is here at the time and only swaps its
    ''' SelectCommand.
    ''' </summary>
    Private m_sqlAdapter As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Scratch SQL buffer that the text-query methods recreate at the start of each call, so text
    ''' from an earlier query is never carried over.
    ''' </summary>
    Private m_strbuilderSQL As StringBuilder
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

#Region "Get Customize Inventory History Ori"

    ''' <summary>
    ''' Shared method that works only with locals, so it needs no instance. StrFilter is pasted into
    ''' the correlated sr_movement subquery as a bare SQL condition with no leading AND, and it may
    ''' refer to sr_movement columns. It limits which movements count toward each item's balance.
    ''' </summary>
    Public Shared Function GetInventoryHist_ori(ByVal StrFilter As String) As DataSet

        Dim objDs As DataSet = Nothing
        Dim adapter As New SqlClient.SqlDataAdapter
        Dim sql As StringBuilder

        Try
            objDs = New DataSet
            adapter = New SqlClient.SqlDataAdapter

            sql = New StringBuilder

            sql.Append(" select * from (select a.item_code as 'Item', a.item_desc as 'Item Description', a.item_epc as 'Item EPC', a.item_spec as 'Item Specification', a.item_category as 'Item Category', a.item_group as 'Item Group', a.company_id as 'Company ID', ")
            sql.Append(" isnull((select top 1 sr_movement.inv_bal from sr_movement where sr_movement.item_code = a.item_code  ")
            ' The balance comes from the matching movement with the highest txn_no. If no movement
            ' matches StrFilter, ISNULL turns the missing row into 0.
            sql.Append(" and sr_movement.company_id = a.company_id and " & StrFilter & " order by txn_no desc),0) ")
            ' The outer filter keeps only items whose computed balance is above zero. An item
            ' whose latest matching inv_bal is 0, or that has no matching movement, is left out of
            ' the result.
            sql.Append(" as 'Actual Qty' from inventory b inner join item_master a on (b.item_code  = a.item_code and b.company_id = a.company_id and b.uom = a.uom) inner join item_sub c on (c.item_id = a.id) where a.status_id = 1 and a.item_type='INVENTORY') as t1 where t1.[Actual Qty]>0 order by t1.Item; ")

            adapter.SelectCommand = New SqlClient.SqlCommand
            adapter.SelectCommand.Connection = g_sqlConn
            adapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            adapter.SelectCommand.CommandText = sql.ToString()

            ' Rows go into a table named "customize_report". GetInventoryHist and
            ' LookupCustomizeReports use the same name, so callers can read any of them the same
            ' way.
            adapter.Fill(objDs, "customize_report")

            adapter.Dispose()

        Catch ex As Exception
            ' objDs is created before anything that can throw, so a failure still returns a
            ' DataSet (empty or partly filled) rather than Nothing.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return objDs

    End Function

#End Region

#Region "Get Customize Inventory History "

    ''' <summary>
    ''' Same query as GetInventoryHist_ori, with the same StrFilter contract, plus two stock totals.
    ''' As before, StrFilter affects only Actual Qty, never the stock sums.
    ''' </summary>
    Public Shared Function GetInventoryHist(ByVal StrFilter As String) As DataSet

        Dim objDs As DataSet = Nothing
        Dim adapter As New SqlClient.SqlDataAdapter
        Dim sql As StringBuilder

        Try
            objDs = New DataSet
            adapter = New SqlClient.SqlDataAdapter

            sql = New StringBuilder

            sql.Append(" select * from (select a.item_code as 'Item', a.item_desc as 'Item Description', a.item_epc as 'Item EPC', a.item_spec as 'Item Specification', a.item_category as 'Item Category', a.item_group as 'Item Group', a.company_id as 'Company ID', ")
            ' Available Qty is the sum of qty minus reserve_qty over the item's stock rows. For
            ' example, rows (10,2) and (5,0) give 8 + 5 = 13, and an item with no stock rows shows
            ' 0.
            sql.Append(" isnull((select sum(qty-reserve_qty)from stock where stock.company_id = a.company_id and stock.item_code = a.item_code),0) as 'Available Qty',")
            ' Reserved Qty is summed over the same stock rows. For the example above it is 2, so
            ' Available plus Reserved equals the total on-hand qty.
            sql.Append(" isnull((select sum(reserve_qty)from stock where stock.company_id = a.company_id and stock.item_code = a.item_code),0) as 'Reserved Qty',")
            sql.Append(" isnull((select top 1 sr_movement.inv_bal from sr_movement where sr_movement.item_code = a.item_code  ")
            sql.Append(" and sr_movement.company_id = a.company_id and " & StrFilter & " order by txn_no desc),0) ")
            sql.Append(" as 'Actual Qty' from inventory b inner join item_master a on (b.item_code  = a.item_code and b.company_id = a.company_id and b.uom = a.uom) inner join item_sub c on (c.item_id = a.id) where a.status_id = 1 and a.item_type='INVENTORY') as t1 where t1.[Actual Qty]>0 order by t1.Item; ")
            adapter.SelectCommand = New SqlClient.SqlCommand
            adapter.SelectCommand.Connection = g_sqlConn
            adapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            adapter.SelectCommand.CommandText = sql.ToString()

            adapter.Fill(objDs, "customize_report")

            adapter.Dispose()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return objDs

    End Function

#End Region

#Region " Lookup Customize Reports"
    ''' <summary>
    ''' Returns the customize_reports rows with status_id 1, ordered by id. No filter text comes
    ''' from the caller.
    ''' </summary>
    Function LookupCustomizeReports() As DataSet
        Try
            m_dstemp = New DataSet
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            m_strbuilderSQL.Append(" select * from customize_reports where status_id =1 order by id;")

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            m_sqlAdapter.SelectCommand.CommandText = m_strbuilderSQL.ToString()

            m_sqlAdapter.Fill(m_dstemp, "customize_report")

            m_sqlAdapter.Dispose()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return m_dstemp
    End Function
#End Region

#Region " Lookup Customer Basic"
    ''' <summary>
    ''' companyid is an Integer, so it is appended as a number. Only customers with status_id 1 are
    ''' returned, ordered by code, with id kept for later lookups.
    ''' </summary>
    Function LookupCustomerBasic(ByVal companyid As Integer) As DataSet
        Try
            m_dstemp = New DataSet
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            m_strbuilderSQL.Append("select id,cust_code as 'Customer Code', cust_name as 'Customer Name' from customer where company_id=" & companyid & " and status_id = 1 order by cust_code;")

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            m_sqlAdapter.SelectCommand.CommandType = CommandType.Text
            m_sqlAdapter.SelectCommand.CommandText = m_strbuilderSQL.ToString()

            m_sqlAdapter.Fill(m_dstemp, "customer")

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The adapter is disposed in Finally, so it is released on success and on error alike.
            m_sqlAdapter.Dispose()
        End Try

        Return m_dstemp
    End Function
#End Region

#Region " Lookup Customer By Code"
    ''' <summary>
    ''' The companyid argument is not used in the query. The customer is resolved by GetID, which
    ''' filters on the global g_companyID instead.
    ''' </summary>
    Function LookupCustomerByCode(ByVal companyid As Integer, ByVal custcode As String) As DataSet
        Try
            m_dstemp = New DataSet
            ' GetID runs before this method creates its adapter, because GetID reassigns and
            ' disposes m_sqlAdapter. Building the adapter afterwards means Fill runs on a fresh
            ' one.
            Dim customerid As Integer = GetID("customer", custcode)
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandType = CommandType.Text
            ' customerid is -1 when no code matched and 0 when GetID failed or found a NULL. In
            ' either case the query is still sent and normally returns an empty "customer_profile"
            ' table.
            m_sqlAdapter.SelectCommand.CommandText = "select * from customer where id =" & customerid & ";"

            m_sqlAdapter.Fill(m_dstemp, "customer_profile")

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            m_sqlAdapter.Dispose()
        End Try

        Return m_dstemp
    End Function
#End Region

#Region "GetID"

    ''' <summary>
    ''' Resolves a code to its id. Returns the id when a non-NULL value is found and -1 when no row
    ''' comes back. If the first value is NULL or an exception is caught, the function reaches its
    ''' end and returns 0, the Integer default.
    ''' </summary>
    Function GetID(ByVal tablename As String, ByVal value As String) As Integer
        Try
            m_dstemp = New DataSet
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandType = Data.CommandType.Text
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            ' FixString runs on value before it is put inside the quoted literal below.
            value = FixString(value)

            ' Only "customer" is handled. Any other table name leaves the command text empty, so
            ' Fill raises an error that the Catch shows, and the result is 0.
            Select Case tablename
                Case "customer"
                    ' Both sides are upper-cased and the input is trimmed, so " ab12" matches a
                    ' stored "AB12". The company comes from g_companyID, not from the caller.
                    m_strbuilderSQL.Append(" Select id from customer where upper(cust_code)='" & value.Trim.ToUpper & "' and company_id=" & g_companyID & ";")

            End Select

            m_sqlAdapter.SelectCommand.CommandText = m_strbuilderSQL.ToString()

            m_sqlAdapter.Fill(m_dstemp, "id_value")

            ' Fill leaves the table with no rows when nothing matches. This check sends that case
            ' to -1 instead of reading Rows(0).
            If m_dstemp.Tables.Count > 0 AndAlso m_dstemp.Tables(0).Rows.Count > 0 Then
                ' The value is checked against DBNull before CInt, because CInt on a DBNull value
                ' would throw.
                If Not Convert.IsDBNull(m_dstemp.Tables("id_value").Rows(0)(0)) Then
                    Return CInt(m_dstemp.Tables("id_value").Rows(0)(0))
                End If
            Else
                ' The Finally still disposes the adapter and m_dstemp after this Return, because
                ' Finally runs on every exit from the Try.
                Return -1
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            m_sqlAdapter.Dispose()
            m_dstemp.Dispose()
        End Try
    End Function

#End Region

#Region " Lookup Item Group"
    ''' <summary>
    ''' strwhereclause must be a bare SQL condition. It is added after " and ", so a caller passes
    ''' "code like 'A%'" and not "and code like 'A%'".
    ''' </summary>
    Function LookupItemGroup(ByVal company_id As Integer, Optional ByVal strwhereclause As String = "") As DataSet
        Try
            m_dstemp = New DataSet
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            m_strbuilderSQL.Append(" select code as 'Code', description as 'Description' " & _
                                   " from item_group")
            m_strbuilderSQL.Append(" where status_id = 1 And company_id = " & company_id)

            ' An empty clause leaves only the company and active-status filters, and the list ends
            ' in the required order by code.
            If strwhereclause.ToString <> String.Empty Then
                m_strbuilderSQL.Append(" and " & strwhereclause)
            End If
            m_strbuilderSQL.Append(" order by code;")

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            m_sqlAdapter.SelectCommand.CommandText = m_strbuilderSQL.ToString()

            m_sqlAdapter.Fill(m_dstemp, "item_group")

            m_sqlAdapter.Dispose()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return m_dstemp
    End Function
#End Region

#Region " Lookup User Department"
    ''' <summary>
    ''' Returns one row per distinct department for the company, in a table named "user_dept".
    ''' strwhereclause follows the same bare-condition rule as LookupItemGroup.
    ''' </summary>
    Function LookupUserDepartment(ByVal company_id As Integer, Optional ByVal strwhereclause As String = "") As DataSet
        Try
            m_dstemp = New DataSet
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            m_strbuilderSQL.Append(" select distinct (department) as department from um_user ")
            ' NULL departments pass this test while empty strings are dropped, so the distinct
            ' list can contain one NULL row but never a blank one.
            m_strbuilderSQL.Append(" where company_id = " & company_id & " and (department is null or department <> '') ")

            If strwhereclause.ToString <> String.Empty Then
                m_strbuilderSQL.Append(" and " & strwhereclause)
            End If


            m_strbuilderSQL.Append(" order by department;")

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            m_sqlAdapter.SelectCommand.CommandText = m_strbuilderSQL.ToString()

            m_sqlAdapter.Fill(m_dstemp, "user_dept")

            m_sqlAdapter.Dispose()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return m_dstemp
    End Function
#End Region



#Region " Execute Get Customize Daily Stock Report"
    ''' <summary>
    ''' Runs the GET_DAILY_STOCK stored procedure with a reference date, item group and company. The
    ''' values travel as typed parameters instead of being spliced into SQL text.
    ''' </summary>
    Function GetCustomizeDailyReport(ByVal company_id As Integer, ByVal dtStartDate As Date, ByVal ItemGroup As String) As DataSet

        Try
            m_dstemp = New DataSet
            ' Each call attaches a new SqlCommand, so parameters from an earlier call never pile
            ' up on the one being filled.
            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand("GET_DAILY_STOCK", g_sqlConn)
            m_sqlAdapter.SelectCommand.CommandType = Data.CommandType.StoredProcedure
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut

            ' SqlDbType.DateTime passes the full Date value, time part included, as @refDate.
            m_sqlAdapter.SelectCommand.Parameters.Add("@refDate", SqlDbType.DateTime)
            m_sqlAdapter.SelectCommand.Parameters("@refDate").Value = dtStartDate
            m_sqlAdapter.SelectCommand.Parameters.Add("@itemGroup", SqlDbType.NVarChar)
            m_sqlAdapter.SelectCommand.Parameters("@itemGroup").Value = ItemGroup

            m_sqlAdapter.SelectCommand.Parameters.Add("@refCompanyId", SqlDbType.Int)
            m_sqlAdapter.SelectCommand.Parameters("@refCompanyId").Value = company_id

            m_sqlAdapter.Fill(m_dstemp, "daily_stock")

            m_sqlAdapter.Dispose()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return m_dstemp
    End Function
#End Region


#Region " Lookup Stock Summary Report"
    ''' <summary>
    ''' Returns movement totals per transaction type and task code in a table named "stock_summary".
    ''' Inbound types are summed from in_qty and outbound types from out_qty. strwhereclause is a
    ''' bare condition placed in both halves of the union.
    ''' </summary>
    Function GetStockSummaryReport(ByVal company_id As Integer, Optional ByVal strwhereclause As String = "") As DataSet
        Try
            m_dstemp = New DataSet
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            ' MT is pieces times packing.reserve_col13 divided by 1000. For example, 50 pieces
            ' with reserve_col13 = 20 gives 1000 / 1000 = 1. Movements with no matching packing
            ' row add nothing to MT, and a group with no value at all shows 0 through ISNULL.
            m_strbuilderSQL.Append(" select txn_type, txn_task_code, isnull (sum(in_qty),0)  as PCS , isnull(sum(in_qty * packing.reserve_col13)/1000,0) as MT from sr_movement")
            m_strbuilderSQL.Append(" left join Packing on sr_movement.packing = packing.code and sr_movement.company_id = packing.company_id")
            m_strbuilderSQL.Append(" where sr_movement.company_id =" & company_id & " and (txn_type ='IN' or txn_type='ADJI') ")
            If strwhereclause.ToString <> String.Empty Then
                m_strbuilderSQL.Append(" and " & strwhereclause)
            End If
            ' UNION removes duplicate rows, but the two halves select different txn_type values.
            ' Their rows can never be equal, so no inbound row merges with an outbound one.
            m_strbuilderSQL.Append(" group by txn_type, txn_task_code union ")

            ' Outbound half: OUT, PICKING and ADJO are measured from out_qty, and their PCS and MT
            ' are reported as positive numbers like inbound rows.
            m_strbuilderSQL.Append(" select txn_type, txn_task_code, isnull (sum(out_qty),0)  as PCS , isnull(sum(out_qty * packing.reserve_col13)/1000,0) as MT from sr_movement")
            m_strbuilderSQL.Append(" left join Packing on sr_movement.packing = packing.code and sr_movement.company_id = packing.company_id")
            m_strbuilderSQL.Append(" where sr_movement.company_id =" & company_id & " and (txn_type ='OUT' or txn_type='PICKING' or txn_type='ADJO') ")
            If strwhereclause.ToString <> String.Empty Then
                m_strbuilderSQL.Append(" and " & strwhereclause)
            End If

            m_strbuilderSQL.Append(" group by txn_type, txn_task_code;")

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandType = Data.CommandType.Text
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            m_sqlAdapter.SelectCommand.CommandText = m_strbuilderSQL.ToString()

            m_sqlAdapter.Fill(m_dstemp, "stock_summary")

            m_sqlAdapter.Dispose()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return m_dstemp
    End Function
#End Region

#Region " Days In Store"
    ''' <summary>
    ''' Returns movement rows for each serial with the serial's first IN date, last OUT date and
    ''' days in store, in a table named "item_days_in_store". strwhereclause is a bare condition
    ''' appended after " and".
    ''' </summary>
    Function GetItemDaysInStore(ByVal companyid As Integer, ByVal strwhereclause As String) As DataSet
        Try
            m_dstemp = New DataSet
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            m_strbuilderSQL.Append("")

            m_strbuilderSQL.Append(" select sr.item_code as 'Item Code',sr.item_desc as 'Item Description',s.serial_no as 'Serial No',")
            ' IN Date is the IN movement with the lowest txn_no for the serial, shown only when
            ' the group's in_qty total is positive. OUT Date on the next line takes the OUT with
            ' the highest txn_no, shown only when the group's out_qty total is positive.
            m_strbuilderSQL.Append(" case when sum(sr.in_qty) > 0 then (select top 1 txn_datetime from sr_movement")
            m_strbuilderSQL.Append(" where serial_no = s.serial_no and company_id = @companyid and (txn_type = 'IN') order by txn_no asc) end as 'IN Date',")
            m_strbuilderSQL.Append(" case when sum(sr.out_qty) > 0 then (select top 1 txn_datetime from sr_movement where serial_no = s.serial_no and company_id = @companyid and (txn_type = 'OUT') order by txn_no desc) end as 'OUT Date',")
            m_strbuilderSQL.Append(" sum(sr.in_qty) as 'IN Qty',sum(sr.out_qty) as 'OUT Qty',")
            ' Days are counted from the first IN to the last OUT, or to getdate() when there is no
            ' OUT. For example, an IN ten days ago with no OUT gives 10. When no stock row
            ' matched, s.serial_no is NULL, so the subqueries find nothing and the value is NULL.
            m_strbuilderSQL.Append(" (select datediff(day,(select top 1 txn_datetime from sr_movement where serial_no = s.serial_no")
            m_strbuilderSQL.Append(" and company_id = @companyid and (txn_type = 'IN')")
            m_strbuilderSQL.Append(" order by txn_no asc),isnull((select top 1 txn_datetime from sr_movement where serial_no = s.serial_no and company_id = @companyid and (txn_type = 'OUT') order by txn_no desc),getdate()))) as 'Day(s) in Store',")
            m_strbuilderSQL.Append(" sr.stk_bal as 'Inventory Balance',sr.reserve_col1,sr.reserve_col2, sr.batch_no as 'Batch No',sr.lot_no as 'Lot No',sr.our_invoice_no 'Our Invoice No'")
            m_strbuilderSQL.Append(" from sr_movement sr")
            m_strbuilderSQL.Append(" left join stock s")
            m_strbuilderSQL.Append(" on sr.serial_no = s.serial_no and s.company_id = sr.company_id")
            m_strbuilderSQL.Append(" where sr.company_id = @companyid and (sr.txn_type = 'IN' or sr.txn_type = 'OUT') ")

            If strwhereclause <> String.Empty Then
                m_strbuilderSQL.Append(" and")
                m_strbuilderSQL.Append(" " & strwhereclause)
            End If

            ' txn_datetime and txn_no are in the grouping, so most movement rows stay separate
            ' instead of rolling up per serial. The order by serial then txn_no lists each
            ' serial's history in sequence.
            m_strbuilderSQL.Append(" group by sr.item_code,sr.item_desc,s.serial_no,sr.txn_datetime,sr.txn_no,sr.stk_bal,sr.reserve_col1,sr.reserve_col2, sr.batch_no,sr.lot_no,sr.our_invoice_no")
            m_strbuilderSQL.Append(" order by s.serial_no,sr.txn_no asc")

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandType = Data.CommandType.Text
            m_sqlAdapter.SelectCommand.CommandText = m_strbuilderSQL.ToString()
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            ' One typed parameter supplies every @companyid in the text, including those inside
            ' the correlated subqueries.
            m_sqlAdapter.SelectCommand.Parameters.Add("@companyid", SqlDbType.Int).Value = companyid


            m_sqlAdapter.Fill(m_dstemp, "item_days_in_store")

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            m_sqlAdapter.Dispose()
        End Try

        Return m_dstemp
    End Function


#End Region

    ''' <summary>
    ''' Lists stock by product, lot, UOM and location with the quantity converted to CBM, in a table
    ''' named "current_inventory_list". Unlike the other filters here, strwhere is appended as is,
    ''' so the caller must start it with " AND ".
    ''' </summary>
    Function GetCurrentInventoryList(ByVal companyid As Integer, ByVal strwhere As String) As DataSet
        Try
            m_dstemp = New DataSet
            m_sqlAdapter = New SqlClient.SqlDataAdapter
            m_strbuilderSQL = New StringBuilder

            m_strbuilderSQL.Append(" SELECT s. item_code as 'Product Code',s .item_desc as 'Product Description',s. lot_no as 'Lot',")
            m_strbuilderSQL.Append(" SUM(s.qty) as 'Qty',s .uom as 'UOM',")
            ' CBM is qty times x.ratio unless the stock UOM is already CBM (case and spaces
            ' ignored), in which case the factor is 1. For example, 4 units with ratio 0.25 give 1
            ' CBM.
            m_strbuilderSQL.Append(" SUM(s.qty *(CASE")
            m_strbuilderSQL.Append(" WHEN ltrim(rtrim(upper(s.uom))) = 'CBM'")
            m_strbuilderSQL.Append(" THEN 1")
            m_strbuilderSQL.Append(" ELSE x. ratio")
            m_strbuilderSQL.Append(" END)) AS 'CBM',")
            m_strbuilderSQL.Append(" st.lct_code as 'Location'")
            m_strbuilderSQL.Append(" FROM stock s")
            m_strbuilderSQL.Append(" INNER JOIN storage st")
            m_strbuilderSQL.Append(" ON s. serial_no = st .serial_no AND st.company_id = s.company_id")
            m_strbuilderSQL.Append(" JOIN item_uom_matrix x")
            ' Matrix rows are matched to stock through the item_code of the item_master row with
            ' the same id and company.
            m_strbuilderSQL.Append(" ON s. item_code = (SELECT TOP 1 item_code FROM item_master WHERE id = x.item_id AND company_id = s.company_id)")
            ' Only matrix rows whose two UOMs differ, and whose uom_x differs from the stock UOM,
            ' supply a ratio. Stock with no such row is left out because of the inner join.
            m_strbuilderSQL.Append(" WHERE s.company_id = @companyid AND x.uom_x <> x.uom_y AND s.uom <> x.uom_x")
            If strwhere <> String.Empty Then
                m_strbuilderSQL.Append(strwhere)
            End If
            ' x.ratio is part of the grouping, so one product, lot, UOM and location matched to
            ' two different ratios comes back as two rows.
            m_strbuilderSQL.Append(" GROUP BY s.item_code ,s. item_desc,s .lot_no, s.uom ,x. ratio,st.lct_code ")
            m_strbuilderSQL.Append(" ORDER BY s.lot_no asc")

            m_sqlAdapter.SelectCommand = New SqlClient.SqlCommand
            m_sqlAdapter.SelectCommand.Connection = g_sqlConn
            m_sqlAdapter.SelectCommand.CommandType = Data.CommandType.Text
            m_sqlAdapter.SelectCommand.CommandText = m_strbuilderSQL.ToString()
            m_sqlAdapter.SelectCommand.CommandTimeout = g_ConstCommandTimeOut
            m_sqlAdapter.SelectCommand.Parameters.Add("@companyid", SqlDbType.Int).Value = companyid


            m_sqlAdapter.Fill(m_dstemp, "current_inventory_list")

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            m_sqlAdapter.Dispose()
        End Try

        Return m_dstemp
    End Function

End Class
