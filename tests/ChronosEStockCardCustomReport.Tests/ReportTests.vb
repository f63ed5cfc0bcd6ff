Imports DevExpress.XtraPrinting

''' <summary>The three reports in the preview panel, through Find, on rows each test inserts under a company id of its own.</summary>
<Collection("database")>
Public Class ReportTests
    ''' <summary>
    ''' Inserts one movement under group DG plus the company id and packing DP, with stk_bal set to
    ''' in minus out. Serial and customer default to empty strings.
    ''' </summary>
    Private Shared Sub Movement(ByVal company As Integer, ByVal at As Date, ByVal type As String, ByVal task As String, ByVal item As String, ByVal inQty As Double, ByVal outQty As Double, Optional ByVal serial As String = "", Optional ByVal cust As String = "")
        Database.Run("insert into sr_movement (company_id, txn_datetime, txn_type, txn_task_code, item_code, item_desc, item_group, packing, serial_no, cust_name, in_qty, out_qty, stk_bal) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)",
                     company, at, type, task, item, item & " desc", "DG" & company, "DP", serial, cust, inQty, outQty, inQty - outQty)
    End Sub

    ''' <summary>
    ''' Sets up group DG plus the company id, named Daily Group, and packing DP with reserve_col13
    ''' 20. It also adds one active item, DS plus the company id, described as Daily Fish.
    ''' </summary>
    Private Shared Sub DailyGroup(ByVal company As Integer)
        Database.Run("insert into item_group (company_id, code, description, status_id) values (@p0, @p1, @p2, @p3)", company, "DG" & company, "Daily Group", 1)
        Database.Run("insert into packing (company_id, code, reserve_col13) values (@p0, @p1, @p2)", company, "DP", 20)
        Database.Run("insert into item_master (company_id, item_code, item_desc, item_group, packing, status_id) values (@p0, @p1, @p2, @p3, @p4, @p5)", company, "DS-" & company, "Daily Fish", "DG" & company, "DP", 1)
    End Sub

    ''' <summary>
    ''' Fills in the Daily Stock choices for the group and day, then gives back Find's result, which
    ''' the tests compare with Nothing or with a message in caption: text form.
    ''' </summary>
    Private Shared Function FindDailyStock(ByVal form As XtraFrmMain, ByVal company As Integer, ByVal day As Date) As String
        Ui.Pick(form, "Daily Stock")
        form.gLKGroup.Focus()
        ' DoEvents lets the focus change be processed before the group value is set.
        Application.DoEvents()
        form.gLKGroup.EditValue = "DG" & company
        form.updStartDate.EditValue = day
        Return Ui.Find(form)
    End Function

    ''' <summary>
    ''' Checks the reported day's rows on one page: the Date and Group header lines, the product
    ''' line of opening stock plus net, and each In and Out category with its subtotal.
    ''' </summary>
    <Fact>
    Public Sub DailyStockShowsTheGroupsRowsAndTheDaysSummary()
        DailyGroup(31)
        Dim day As New Date(2026, 5, 6, 9, 0, 0)
        ' The day before adds 50 pieces of opening stock; every other movement falls on the
        ' reported day.
        Movement(31, day.AddDays(-1), "IN", "001", "DS-31", 50, 0)
        Movement(31, day, "IN", "001", "DS-31", 10, 0)
        ' In totals 10 + 3 + 1 = 14 and out totals 4 + 1 + 2 + 2 = 9, giving net 5.
        Movement(31, day, "IN", "002", "DS-31", 3, 0)
        Movement(31, day, "ADJI", "009", "DS-31", 1, 0)
        Movement(31, day, "OUT", "003", "DS-31", 0, 4)
        Movement(31, day, "OUT", "004", "DS-31", 0, 1)
        Movement(31, day, "PICKING", "005", "DS-31", 0, 2)
        Movement(31, day, "ADJO", "008", "DS-31", 0, 2)
        Using form As XtraFrmMain = Ui.Open(31)
            Assert.Null(FindDailyStock(form, 31, day.Date))
            Assert.Equal("Daily Stock", form.XtraTabControlMain.SelectedTabPage.Text)
            Dim viewer As XtraUserCtrlReportViewer = Ui.Viewer(form)
            ' The date prints as day, month name and year.
            Assert.Equal({"06 May 2026"}, Ui.LineAfter(viewer, "Date:"))
            Assert.Equal({"Daily Group"}, Ui.LineAfter(viewer, "Group:"))
            ' 55 is the 50 held before the day plus the day's net 5.
            Assert.Equal("55", Ui.LineAfter(viewer, "Daily Fish")(2))
            ' Each piece counts 0.02 MT with packing DP (reserve_col13 20), so 10 pieces print
            ' 0.20.
            Assert.Equal({"10", "0.20"}, Ui.LineAfter(viewer, "Production (001)").Take(2))
            Assert.Equal({"3", "0.06"}, Ui.LineAfter(viewer, "Return In (002)").Take(2))
            ' ADJI 009 is reported under Correction In, and ADJO 008 under Correction Out.
            Assert.Equal({"1", "0.02"}, Ui.LineAfter(viewer, "Correction In").Take(2))
            Assert.Equal({"14", "0.28"}, Ui.LineAfter(viewer, "Sub Total In").Take(2))
            Assert.Equal({"4", "0.08"}, Ui.LineAfter(viewer, "Despatch (003)"))
            Assert.Equal({"1", "0.02"}, Ui.LineAfter(viewer, "Return Out (004)"))
            Assert.Equal({"2", "0.04"}, Ui.LineAfter(viewer, "Sample (005)"))
            Assert.Equal({"2", "0.04"}, Ui.LineAfter(viewer, "Correction Out"))
            ' Sub Total Out adds Despatch 4, Return Out 1, Sample 2 and Correction Out 2.
            Assert.Equal({"9", "0.18"}, Ui.LineAfter(viewer, "Sub Total Out"))
            ' Net is 14 in less 9 out, and 0.28 less 0.18 in MT.
            Assert.Equal({"5", "0.10"}, Ui.LineAfter(viewer, "Net"))
            Assert.Contains("Page 1 of 1", Ui.Texts(viewer))
        End Using
    End Sub

    <Fact>
    Public Sub DailyStockOfADayWithoutRowsSaysNoRecord()
        DailyGroup(32)
        Movement(32, New Date(2026, 5, 6), "IN", "001", "DS-32", 5, 0)
        Using form As XtraFrmMain = Ui.Open(32)
            ' The group has a movement only on 6 May, so 1 May yields the information message and
            ' no tab page opens.
            Assert.Equal("Information: No record found.", FindDailyStock(form, 32, New Date(2026, 5, 1)))
            Assert.Equal(0, form.XtraTabControlMain.TabPages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DepartmentCaptionGetsTheWordDepartmentOnce()
        DailyGroup(33)
        Movement(33, New Date(2026, 5, 6), "IN", "001", "DS-33", 5, 0)
        ' The company and report name globals are set before the viewer is built directly, without
        ' the main form.
        g_companyID = 33
        g_clsSelectedReportName = ReportName.DailyStockReport
        ' Each pair is a department value and the caption expected for it. Stores gains
        ' DEPARTMENT, while cold department, which already ends in the word, is only upper-cased.
        For Each pair In {({"Stores", "STORES DEPARTMENT"}), ({"cold department", "COLD DEPARTMENT"})}
            Using host As New Form
                Dim viewer As New XtraUserCtrlReportViewer("", "", "sr_movement.item_group = 'DG33'", New Date(2026, 5, 6), "Daily Group", "DG33", pair(0))
                host.Controls.Add(viewer)
                ' The viewer is shown in a form, and events are pumped before its texts are read.
                host.Show()
                Application.DoEvents()
                Assert.Contains(pair(1), Ui.Texts(viewer))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ItemDaysInStoreShowsTheCustomerAndEachMovement()
        ' A 5 by 5 bitmap is stored as the company logo; the image brick checked below depends on
        ' it.
        Database.Run("insert into image_file (id, image_data) values (@p0, @p1)", 34L, New ImageConverter().ConvertTo(New Bitmap(5, 5), GetType(Byte())))
        Database.Run("insert into company_profile (id, company_name, logo) values (@p0, @p1, @p2)", 34, "Days Company", 34L)
        Database.Run("insert into customer (company_id, cust_code, cust_name, address1, city, status_id) values (@p0, @p1, @p2, @p3, @p4, @p5)", 34, "ID1", "Days Customer", "1 Jalan Satu", "Klang", 1)
        ' Another company's movements and stock under the same serial and customer stay out.
        Movement(134, New Date(2026, 4, 20, 8, 0, 0), "IN", "001", "ID-1", 7, 0, "IDS-1", "Days Customer")
        Movement(134, New Date(2026, 5, 5, 8, 0, 0), "OUT", "003", "ID-1", 0, 7, "IDS-1", "Days Customer")
        Database.Run("insert into stock (company_id, serial_no, item_code, qty) values (@p0, @p1, @p2, @p3)", 134, "IDS-1", "ID-1", 0)
        ' Company 34's IDS-1 goes in on 1 May and out on 11 May, while IDS-2 has no customer and
        ' stays in.
        Movement(34, New Date(2026, 5, 1, 8, 0, 0), "IN", "001", "ID-1", 10, 0, "IDS-1", "Days Customer")
        Movement(34, New Date(2026, 5, 11, 8, 0, 0), "OUT", "003", "ID-1", 0, 10, "IDS-1", "Days Customer")
        Movement(34, New Date(2026, 5, 3, 8, 0, 0), "IN", "001", "ID-2", 4, 0, "IDS-2", "")
        ' Company 34's own stock row for IDS-1 holds qty 0.
        Database.Run("insert into stock (company_id, serial_no, item_code, qty) values (@p0, @p1, @p2, @p3)", 34, "IDS-1", "ID-1", 0)
        Using form As XtraFrmMain = Ui.Open(34)
            Ui.Pick(form, "Item Days In Store")
            ' The whole of May covers all three company-34 movements.
            form.datefrom.EditValue = New Date(2026, 5, 1)
            form.dateto.EditValue = New Date(2026, 5, 31)
            form.cboCust.EditValue = "ID1"
            ' Filtering on customer ID1 prints Days Customer's address block from the customer
            ' table.
            Assert.Null(Ui.Find(form))
            Dim viewer As XtraUserCtrlReportViewer = Ui.Viewer(form)
            Dim texts As List(Of String) = Ui.Texts(viewer)
            ' The customer block is the name, address1 and city, each followed by a line break.
            Assert.Contains(String.Join(Environment.NewLine, "Days Customer", "1 Jalan Satu", "Klang", ""), texts)
            ' The expected company name is read back from company_profile rather than written out.
            Dim company As String = Database.Run("select company_name from company_profile").ToString()
            Assert.Contains(texts, Function(t) t.StartsWith(company & Environment.NewLine))
            ' At least one brick on the first page holds an image, the stored logo.
            Assert.True(viewer.PrintControl.PrintingSystem.Pages(0).Bricks.Any(Function(b) b.Image IsNot Nothing))
            ' ID-1 appears once per company-34 movement; company 134's two movements under the
            ' same serial would make four.
            Assert.Equal(2, texts.Where(Function(t) t = "ID-1").Count())
            Assert.Equal("10", Ui.LineAfter(viewer, "ID-1")(6))
            Assert.Equal("Test Person", Ui.LineAfter(viewer, "Prepared By:")(0))
            ' <ALL> takes every customer's movements, <BLANK> those without a customer.
            form.cboCust.EditValue = "<ALL>"
            Assert.Null(Ui.Find(form))
            Dim all As List(Of String) = Ui.Texts(Ui.Viewer(form))
            ' <ALL> still leaves out company 134. It keeps both ID-1 movements, adds the ID-2
            ' movement that has no customer, and prints <ALL> as the customer.
            Assert.Equal(2, all.Where(Function(t) t = "ID-1").Count())
            Assert.Contains("ID-2", all)
            Assert.Contains("<ALL>", all)
            form.cboCust.EditValue = "<BLANK>"
            Assert.Null(Ui.Find(form))
            Dim blank As List(Of String) = Ui.Texts(Ui.Viewer(form))
            Assert.Contains("ID-2", blank)
            Assert.DoesNotContain("ID-1", blank)
        End Using
    End Sub

    <Fact>
    Public Sub CurrentInventoryListTotalsTheCustomersStock()
        Database.Run("insert into customer (company_id, cust_code, cust_name, address1, status_id) values (@p0, @p1, @p2, @p3, @p4)", 35, "IO1", "Inv One", "9 Jalan Stok", 1)
        ' CBM per CTN is 0.5 for CA-35 and 0.25 for CB-35.
        For Each item In {New With {.Code = "CA-35", .Ratio = 0.5}, New With {.Code = "CB-35", .Ratio = 0.25}}
            Database.Run("insert into item_master (company_id, item_code, status_id) values (@p0, @p1, @p2)", 35, item.Code, 1)
            Database.Run("insert into item_uom_matrix (item_id, uom_x, uom_y, ratio) values (@p0, @p1, @p2, @p3)", Database.Run("select id from item_master where item_code = @p0", item.Code), "CBM", "CTN", item.Ratio)
        Next
        ' Inv One holds 3 and 1 of CA-35 and 6 of CB-35; S35-4 has no customer.
        For Each s In {New With {.Sn = "S35-1", .Item = "CA-35", .Cust = "Inv One", .Qty = 3}, New With {.Sn = "S35-2", .Item = "CA-35", .Cust = "Inv One", .Qty = 1}, New With {.Sn = "S35-3", .Item = "CB-35", .Cust = "Inv One", .Qty = 6}, New With {.Sn = "S35-4", .Item = "CB-35", .Cust = "", .Qty = 8}}
            Database.Run("insert into stock (company_id, serial_no, item_code, item_desc, lot_no, cust_name, uom, qty) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", 35, s.Sn, s.Item, s.Item, "LOT-" & s.Sn, s.Cust, "CTN", s.Qty)
            Database.Run("insert into storage (company_id, serial_no, lct_code) values (@p0, @p1, @p2)", 35, s.Sn, "R35")
        Next
        ' Another company's item, uom ratio, stock and storage under the same code, serial and customer stay out.
        Database.Run("insert into item_master (company_id, item_code, status_id) values (@p0, @p1, @p2)", 135, "CA-35", 1)
        Database.Run("insert into item_uom_matrix (item_id, uom_x, uom_y, ratio) values (@p0, @p1, @p2, @p3)", Database.Run("select id from item_master where item_code = @p0 and company_id = @p1", "CA-35", 135), "CBM", "CTN", 0.75)
        ' Company 135's stock reuses serial S35-1 and customer Inv One, with 5 CTN.
        Database.Run("insert into stock (company_id, serial_no, item_code, item_desc, lot_no, cust_name, uom, qty) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", 135, "S35-1", "CA-35", "CA-35", "LOT-S35-1", "Inv One", "CTN", 5)
        Database.Run("insert into storage (company_id, serial_no, lct_code) values (@p0, @p1, @p2)", 135, "S35-1", "R135")
        Using form As XtraFrmMain = Ui.Open(35)
            Ui.Pick(form, "Current Inventory List")
            form.cboCust.EditValue = "IO1"
            Assert.Null(Ui.Find(form))
            Dim viewer As XtraUserCtrlReportViewer = Ui.Viewer(form)
            ' Two products; 3 + 1 + 6 = 10 CTN; CBM is 4 × 0.5 + 6 × 0.25 = 3.5. Company 135's 5
            ' CTN at 0.75 and the 8 CTN with no customer stay out.
            Assert.Equal({"2", "Grand Total:", "10.00", "3.50"}, Ui.LineAfter(viewer, "Total Products:"))
            ' The header block is the customer's name and address1, each followed by a line break.
            Assert.Contains(String.Join(Environment.NewLine, "Inv One", "9 Jalan Stok", ""), Ui.Texts(viewer))
            Assert.Contains("Current Inventory List Report " & Today.ToString("yyyy/MM/dd"), Ui.Texts(viewer))
            ' S35-1's line shows 3 CTN at 0.5, giving 1.50 CBM, stored at R35 rather than company
            ' 135's R135.
            Assert.Equal({"3.00", "CTN", "1.50", "R35"}, Ui.LineAfter(viewer, "LOT-S35-1"))
            form.cboCust.EditValue = "<BLANK>"
            Assert.Null(Ui.Find(form))
            Dim blank As List(Of String) = Ui.Texts(Ui.Viewer(form))
            ' <BLANK> picks up S35-4, whose cust_name is empty, and drops Inv One's lots.
            Assert.Contains("LOT-S35-4", blank)
            Assert.DoesNotContain("LOT-S35-1", blank)
            Assert.Contains("<BLANK>", blank)
        End Using
    End Sub

    <Fact>
    Public Sub PreviewPanelPagesAndZooms()
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 36, "PP1", "Many Pages", 1)
        Database.Run("insert into item_master (company_id, item_code, status_id) values (@p0, @p1, @p2)", 36, "PP-36", 1)
        Database.Run("insert into item_uom_matrix (item_id, uom_x, uom_y, ratio) values (@p0, @p1, @p2, @p3)", Database.Run("select id from item_master where item_code = @p0", "PP-36"), "CBM", "CTN", 1)
        ' Sixty stock rows for one customer make the list run past one page.
        For i As Integer = 1 To 60
            Database.Run("insert into stock (company_id, serial_no, item_code, lot_no, cust_name, uom, qty) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", 36, "PP-S" & i, "PP-36", "LOT-" & i.ToString("000"), "Many Pages", "CTN", 1)
            Database.Run("insert into storage (company_id, serial_no, lct_code) values (@p0, @p1, @p2)", 36, "PP-S" & i, "R")
        Next
        Using form As XtraFrmMain = Ui.Open(36)
            Ui.Pick(form, "Current Inventory List")
            form.cboCust.EditValue = "PP1"
            Assert.Null(Ui.Find(form))
            Dim viewer As XtraUserCtrlReportViewer = Ui.Viewer(form)
            Dim pages As Integer = viewer.PrintControl.PageCount
            Assert.True(pages > 1)
            ' The footer of the last page counts the same total as the viewer's page count.
            Assert.Contains("Page " & pages & " of " & pages, viewer.PrintControl.PrintingSystem.Pages(pages - 1).Bricks.Select(Function(b) b.Text))
            ' Navigation updates the page caption: page 1 at first, then page 2 after
            ' ShowNextPage.
            Assert.Equal("Page 1 of " & pages, viewer.PrintPreviewStaticItem2.Caption)
            ' PrintPreviewBarItem13 is disabled on the first page, and PrintPreviewBarItem15 on
            ' the last.
            Assert.False(viewer.PrintPreviewBarItem13.Enabled)
            viewer.PrintControl.ExecCommand(PrintingSystemCommand.ShowNextPage)
            Assert.Equal("Page 2 of " & pages, viewer.PrintPreviewStaticItem2.Caption)
            viewer.PrintControl.ExecCommand(PrintingSystemCommand.ShowLastPage)
            Assert.False(viewer.PrintPreviewBarItem15.Enabled)
            ' One ZoomIn step goes to 125%, and PrintPreviewBarItem4 is then disabled.
            viewer.PrintControl.ExecCommand(PrintingSystemCommand.ZoomIn)
            Assert.Equal("Zoom Factor: 125%", viewer.PrintPreviewStaticItem3.Caption)
            Assert.False(viewer.PrintPreviewBarItem4.Enabled)
        End Using
    End Sub
End Class
