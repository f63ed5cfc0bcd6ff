''' <summary>The module's queries through SqlClient against the stand-in, on rows each test inserts
''' under a company id of its own.</summary>
<Collection("database")>
Public Class QueryTests
    ''' <summary>
    ''' Inserts one sr_movement row. inv_bal and stk_bal are both in minus out, and the batch, lot
    ''' and invoice numbers are built from the serial so they differ per serial.
    ''' </summary>
    Private Shared Sub Movement(ByVal company As Integer, ByVal at As Date, ByVal type As String, ByVal task As String, ByVal item As String, ByVal serial As String, ByVal cust As String, ByVal inQty As Double, ByVal outQty As Double, Optional ByVal packing As String = "P20", Optional ByVal group As String = "G1")
        Database.Run("insert into sr_movement (company_id, txn_datetime, txn_type, txn_task_code, item_code, item_desc, item_group, packing, serial_no, cust_name, in_qty, out_qty, inv_bal, stk_bal, batch_no, lot_no, our_invoice_no) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16)",
                     company, at, type, task, item, item & " desc", group, packing, serial, cust, inQty, outQty, inQty - outQty, inQty - outQty, "B-" & serial, "L-" & serial, "INV-" & serial)
    End Sub

    <Fact>
    Public Sub LookupsReturnActiveRowsOfTheCompany()
        ' The module-wide company id is set to this test's own id before the lookups run.
        g_companyID = 11
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 11, "K2", "Beta", 1)
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 11, "K1", "Alpha", 1)
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 11, "K3", "Gone", 0)
        Database.Run("insert into item_group (company_id, code, description, status_id) values (@p0, @p1, @p2, @p3)", 11, "FZ", "Frozen", 1)
        Database.Run("insert into um_user (company_id, user_name, department) values (@p0, @p1, @p2)", 11, "a", "Stores")
        Database.Run("insert into um_user (company_id, user_name, department) values (@p0, @p1, @p2)", 11, "b", "Stores")
        Dim cls As New clsReport
        Dim customers As DataTable = cls.LookupCustomerBasic(11).Tables(0)
        ' K3 is inactive (status 0), so only K1 and K2 come back, ordered by code even though K2
        ' was inserted first.
        Assert.Equal({"K1", "K2"}, customers.Rows.Cast(Of DataRow).Select(Function(r) r("Customer Code").ToString()).ToArray())
        Assert.Equal("Frozen", cls.LookupItemGroup(11).Tables(0).Rows(0)("Description"))
        ' Two users share one department, so the department lookup yields a single row.
        Assert.Equal(1, cls.LookupUserDepartment(11).Tables(0).Rows.Count)
        ' This lookup takes no company id, so its four rows do not depend on the customers
        ' inserted here.
        Assert.Equal(4, cls.LookupCustomizeReports().Tables(0).Rows.Count)
        ' An unknown code gives -1 rather than an error.
        Assert.Equal(-1, cls.GetID("customer", "NOPE"))
    End Sub

    <Fact>
    Public Sub CustomerNameWithQuoteIsFoundThroughFixString()
        g_companyID = 12
        Database.Run("insert into customer (company_id, cust_code, cust_name, address1, status_id) values (@p0, @p1, @p2, @p3, @p4)", 12, "o'k", "O'Neil", "8 Jalan", 1)
        ' The code contains a quote, which must survive being placed in the query text; the test
        ' name ties this to FixString.
        Dim profile As DataTable = New clsReport().LookupCustomerByCode(12, "o'k").Tables("customer_profile")
        Assert.Equal("8 Jalan", profile.Rows(0)("address1"))
    End Sub

    <Fact>
    Public Sub StockSummarySumsByTypeAndTaskCodeForTheDay()
        ' Packing P20 has reserve_col13 20, and with it each piece counts as 0.02 in the MT
        ' column, as the asserts below show.
        Database.Run("insert into packing (company_id, code, reserve_col13) values (@p0, @p1, @p2)", 13, "P20", 20)
        Dim day As New Date(2026, 3, 4, 9, 0, 0)
        Movement(13, day, "IN", "001", "X1", "S1", "C", 10, 0)
        Movement(13, day.AddHours(2), "IN", "001", "X2", "S2", "C", 5, 0)
        Movement(13, day, "OUT", "003", "X1", "S1", "C", 0, 4)
        ' The next day's movement is outside the filter, so its 99 pieces never reach the totals.
        Movement(13, day.AddDays(1), "IN", "001", "X1", "S3", "C", 99, 0)
        Dim filter As String = "(DATEADD(dd, 0, DATEDIFF(dd, 0, sr_movement.txn_datetime))) = '2026/03/04' "
        ' Rows are keyed by txn_type plus txn_task_code. IN001 sums X1's 10 and X2's 5 to 15
        ' pieces (0.3 MT), and OUT003 holds the 4 that went out.
        Dim rows = New clsReport().GetStockSummaryReport(13, filter).Tables(0).Rows.Cast(Of DataRow).ToDictionary(Function(r) r("txn_type").ToString() & r("txn_task_code").ToString())
        Assert.Equal(2, rows.Count)
        Assert.Equal(15.0, CDbl(rows("IN001")("PCS")))
        Assert.Equal(0.3, CDbl(rows("IN001")("MT")), 6)
        Assert.Equal(4.0, CDbl(rows("OUT003")("PCS")))
    End Sub

    <Fact>
    Public Sub DailyStockGivesTheGroupsProductsAtTheEndOfTheDay()
        Database.Run("insert into packing (company_id, code, reserve_col13) values (@p0, @p1, @p2)", 14, "P20", 20)
        Database.Run("insert into item_master (company_id, item_code, item_desc, item_group, packing, status_id) values (@p0, @p1, @p2, @p3, @p4, @p5)", 14, "D1", "Fish", "G1", "P20", 1)
        Movement(14, New Date(2026, 3, 3, 8, 0, 0), "IN", "001", "D1", "S1", "C", 50, 0)
        Movement(14, New Date(2026, 3, 4, 8, 0, 0), "OUT", "003", "D1", "S1", "C", 0, 20)
        Movement(14, New Date(2026, 3, 5, 8, 0, 0), "IN", "001", "D1", "S2", "C", 7, 0)
        ' As of 4 March, the 3 March IN of 50 and the 4 March OUT of 20 leave 30 pieces; the 5
        ' March IN of 7 comes after the day.
        Dim row As DataRow = New clsReport().GetCustomizeDailyReport(14, New Date(2026, 3, 4), "G1").Tables("daily_stock").Rows(0)
        Assert.Equal(30.0, CDbl(row("PCS")))
        ' 0.6 MT is 30 pieces at 0.02 each. Prev.MT 1.0 is the 50 held the day before, and Diff is
        ' 0.6 minus 1.0.
        Assert.Equal(0.6, CDbl(row("MT")), 6)
        Assert.Equal(1.0, CDbl(row("Prev.MT")), 6)
        Assert.Equal(-0.4, CDbl(row("Diff")), 6)
    End Sub

    <Fact>
    Public Sub ItemDaysInStoreCountsDaysFromInToOut()
        ' The IN on 1 March and the OUT on 11 March, under one serial, are ten days apart.
        Movement(15, New Date(2026, 3, 1, 8, 0, 0), "IN", "001", "W1", "SN-W1", "Days Cust", 10, 0)
        Movement(15, New Date(2026, 3, 11, 8, 0, 0), "OUT", "003", "W1", "SN-W1", "Days Cust", 0, 10)
        Database.Run("insert into stock (company_id, serial_no, item_code, qty) values (@p0, @p1, @p2, @p3)", 15, "SN-W1", "W1", 0)
        Dim filter As String = " sr.cust_name = 'Days Cust' and (sr.txn_datetime >= '03/01/2026' and sr.txn_datetime <= DATEADD(d,1,'03/31/2026'))"
        Dim table As DataTable = New clsReport().GetItemDaysInStore(15, filter).Tables("item_days_in_store")
        ' There is one row per movement, so two rows; the first carries the day count and the IN
        ' date as a Date.
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal(10, CInt(table.Rows(0)("Day(s) in Store")))
        Assert.Equal(New Date(2026, 3, 1, 8, 0, 0), Assert.IsType(Of Date)(table.Rows(0)("IN Date")))
    End Sub

    <Fact>
    Public Sub CurrentInventoryCbmAndCustomerFilter()
        Database.Run("insert into item_master (company_id, item_code, item_desc, status_id) values (@p0, @p1, @p2, @p3)", 16, "CI-1", "Crate", 1)
        Dim id As Integer = CInt(Database.Run("select id from item_master where item_code = @p0", "CI-1"))
        ' A ratio of 0.5 between CBM and CTN turns serial CI-S1's 4 CTN into 2.0 CBM.
        Database.Run("insert into item_uom_matrix (item_id, uom_x, uom_y, ratio) values (@p0, @p1, @p2, @p3)", id, "CBM", "CTN", 0.5)
        For Each s In {New With {.Sn = "CI-S1", .Cust = "Inv Cust", .Qty = 4}, New With {.Sn = "CI-S2", .Cust = "", .Qty = 6}}
            Database.Run("insert into stock (company_id, serial_no, item_code, item_desc, lot_no, cust_name, uom, qty) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", 16, s.Sn, "CI-1", "Crate", "LOT-" & s.Sn, s.Cust, "CTN", s.Qty)
            Database.Run("insert into storage (company_id, serial_no, lct_code) values (@p0, @p1, @p2)", 16, s.Sn, "R1")
        Next
        ' The customer filter keeps only CI-S1.
        Dim one As DataTable = New clsReport().GetCurrentInventoryList(16, " AND s.cust_name = 'Inv Cust'").Tables("current_inventory_list")
        Assert.Equal(1, one.Rows.Count)
        Assert.Equal(2.0, CDbl(one.Rows(0)("CBM")), 6)
        ' The blank-customer filter matches CI-S2's empty cust_name, so its lot is the only row.
        Dim blank As DataTable = New clsReport().GetCurrentInventoryList(16, " AND s.item_code = 'CI-1' AND (s.cust_name is null or s.cust_name = '')").Tables(0)
        Assert.Equal("LOT-CI-S2", blank.Rows.Cast(Of DataRow).Single()("Lot"))
    End Sub

    <Fact>
    Public Sub InventoryHistoryGivesTheBalanceAsOfTheDate()
        Database.Run("insert into item_master (company_id, item_code, item_desc, item_type, uom, status_id) values (@p0, @p1, @p2, @p3, @p4, @p5)", 17, "IH-1", "Hist", "INVENTORY", "CTN", 1)
        Dim id As Integer = CInt(Database.Run("select id from item_master where item_code = @p0", "IH-1"))
        Database.Run("insert into item_sub (item_id) values (@p0)", id)
        Database.Run("insert into inventory (company_id, item_code, uom) values (@p0, @p1, @p2)", 17, "IH-1", "CTN")
        ' Stock qty 9 and reserve 2 differ from the movement balance, so the asserts show which
        ' source each column comes from.
        Database.Run("insert into stock (company_id, serial_no, item_code, qty, reserve_qty) values (@p0, @p1, @p2, @p3, @p4)", 17, "IH-S", "IH-1", 9, 2)
        Movement(17, New Date(2026, 2, 1), "IN", "001", "IH-1", "IH-S", "C", 12, 0)
        Movement(17, New Date(2026, 2, 5), "OUT", "003", "IH-1", "IH-S", "C", 0, 3)
        ' The 3 February cut-off keeps the 1 February IN of 12 and drops the 5 February OUT of 3.
        Dim filter As String = " (SELECT DATEADD(dd, 0, DATEDIFF(dd, 0, sr_movement.txn_datetime ))) <='2026/02/03'"
        Dim row As DataRow = clsReport.GetInventoryHist(filter).Tables(0).Rows.Cast(Of DataRow).Single(Function(r) r("Item").ToString() = "IH-1")
        Assert.Equal(12.0, CDbl(row("Actual Qty")))
        ' Available 7 equals the stock row's qty 9 less its reserve 2, not the dated balance 12
        ' less 2.
        Assert.Equal(7.0, CDbl(row("Available Qty")))
        Assert.Equal(2.0, CDbl(row("Reserved Qty")))
        ' GetInventoryHist_ori gives the same Actual Qty for this filter.
        Assert.Equal(12.0, CDbl(clsReport.GetInventoryHist_ori(filter).Tables(0).Rows.Cast(Of DataRow).Single(Function(r) r("Item").ToString() = "IH-1")("Actual Qty")))
    End Sub

    <Fact>
    Public Sub CompanyInfoAndLogoComeFromTheProfile()
        Dim png As Byte()
        ' A 4 by 3 PNG is stored in image_file and referenced by the profile's logo id 18.
        Using bmp As New Bitmap(4, 3), ms As New IO.MemoryStream()
            bmp.Save(ms, Imaging.ImageFormat.Png)
            png = ms.ToArray()
        End Using
        Database.Run("insert into image_file (id, image_data) values (@p0, @p1)", 18L, png)
        Database.Run("insert into company_profile (id, company_name, street1, street2, city, state, postcode, country, phone_no, logo) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)", 18, "Acme", "Lot 1", "", "Puchong", "", "47100", "Malaysia", "123", 18L)
        ' Blank street2 and state leave no line or gap. City and postcode are joined by two
        ' spaces, and the phone gets a Phone No: prefix.
        Assert.Equal("Acme" & vbNewLine & "Lot 1" & vbNewLine & "Puchong  47100" & vbNewLine & "Malaysia" & vbNewLine & "Phone No: 123", getCompanyInfo("18"))
        ' The logo comes back as an image of the stored 4 by 3 size.
        Assert.Equal(New Size(4, 3), getCompanyLogo(18).Size)
    End Sub
End Class
