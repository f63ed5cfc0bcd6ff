Imports System.IO
Imports DevExpress.XtraPrinting

''' <summary>Inventory History: the grid, its print preview and its saved layout.</summary>
<Collection("database")>
Public Class GridTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own temp folder, because xUnit builds a new instance of the class for
    ''' each test, so layout and preview files never carry over.
    ''' </summary>
    Private ReadOnly m_folder As String = Path.Combine(Path.GetTempPath(), "estock-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(m_folder)
        ' The files the code under test writes are expected under this folder's layout and
        ' latest_layout subfolders.
        g_ApplicationData = m_folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(m_folder, True)
    End Sub

    ''' <summary>
    ''' Seeds one inventory item for the company with a stock row and two movements, balance 1234.5
    ''' on 1 April and 7 on 9 April. It then picks Inventory History at the given date; Find must
    ''' give Nothing, and the tab's single grid control is returned.
    ''' </summary>
    Private Shared Function History(ByVal form As XtraFrmMain, ByVal company As Integer, ByVal asOf As Date) As XtraUserCtrlGridControl
        Database.Run("insert into item_master (company_id, item_code, item_desc, item_type, uom, status_id) values (@p0, @p1, @p2, @p3, @p4, @p5)", company, "H-" & company, "History Item", "INVENTORY", "CTN", 1)
        ' item_sub needs the new item_master id, which is read back by item code.
        Database.Run("insert into item_sub (item_id) values (@p0)", Database.Run("select id from item_master where item_code = @p0", "H-" & company))
        Database.Run("insert into inventory (company_id, item_code, uom) values (@p0, @p1, @p2)", company, "H-" & company, "CTN")
        Database.Run("insert into stock (company_id, serial_no, item_code, qty, reserve_qty) values (@p0, @p1, @p2, @p3, @p4)", company, "HS-" & company, "H-" & company, 1000, 10.25)
        For Each m In {New With {.At = New Date(2026, 4, 1), .Bal = 1234.5}, New With {.At = New Date(2026, 4, 9), .Bal = 7.0}}
            Database.Run("insert into sr_movement (company_id, txn_datetime, txn_type, item_code, inv_bal) values (@p0, @p1, @p2, @p3, @p4)", company, m.At, "IN", "H-" & company, m.Bal)
        Next
        Ui.Pick(form, "Inventory History")
        form.datefrom.EditValue = asOf
        Assert.Null(Ui.Find(form))
        Return form.XtraTabControlMain.SelectedTabPage.Controls.OfType(Of XtraUserCtrlGridControl).Single()
    End Function

    <Fact>
    Public Sub GridShowsTheQuantitiesAsOfTheDateWithSums()
        Using form As XtraFrmMain = Ui.Open(41)
            ' 5 April falls between the two movements, so the row must show the 1 April balance
            ' 1234.5, not 7.
            Dim grid As XtraUserCtrlGridControl = History(form, 41, New Date(2026, 4, 5))
            Assert.Equal("Inventory History", form.XtraTabControlMain.SelectedTabPage.Text)
            Assert.Null(grid.gv.Columns("Company ID"))
            Dim row As DataRowView = CType(grid.gc.DataSource, DataView).Cast(Of DataRowView).Single(Function(r) r("Item").ToString() = "H-41")
            Assert.Equal(1234.5, CDbl(row("Actual Qty")))
            For Each name As String In {"Actual Qty", "Available Qty", "Reserved Qty"}
                ' Each quantity column formats 1234.5 as 1,234.50 and carries a sum summary, while
                ' Item stays unformatted.
                Assert.Equal("1,234.50", grid.gv.Columns(name).DisplayFormat.GetDisplayText(1234.5))
                Assert.Equal(DevExpress.Data.SummaryItemType.Sum, grid.gv.Columns(name).SummaryItem.SummaryType)
            Next
            Assert.Equal(DevExpress.Utils.FormatType.None, grid.gv.Columns("Item").DisplayFormat.FormatType)
        End Using
    End Sub

    <Fact>
    Public Sub PreviewPrintsTheGridUnderTheCompanyHeaderAndKeepsItsPageSettings()
        Database.Run("insert into company_profile (id, company_name, street1, city, country) values (@p0, @p1, @p2, @p3, @p4)", 42, "Preview Co", "2 Jalan Dua", "Ipoh", "Malaysia")
        Using form As XtraFrmMain = Ui.Open(42)
            Dim grid As XtraUserCtrlGridControl = History(form, 42, New Date(2026, 4, 5))
            ' The preview settings file is expected under latest_layout, with the report code
            ' INV010 and company 42 in its name.
            Dim settings As String = Path.Combine(m_folder, "latest_layout", "LatestPreviewSetting_INV010_tester_42.xml")
            Dim page As Page = Nothing
            ' Clicking Preview opens a modal window titled Preview, and its first printed page is
            ' captured before WhileOpen closes it.
            MessageBoxes.WhileOpen("Preview", Sub() grid.cmdPreview.PerformClick(), Sub(preview) page = preview.Controls.OfType(Of DevExpress.XtraPrinting.Control.PrintControl).Single().PrintingSystem.Pages(0))
            Dim texts As List(Of String) = page.Bricks.Select(Function(b) b.Text).ToList()
            ' The header text must equal what getCompanyInfo builds from the profile row inserted
            ' above.
            Assert.Contains(getCompanyInfo("42"), texts)
            Assert.Contains("Inventory History Summary Report", texts)
            Assert.Contains("Page 1 of 1", texts)
            Assert.Contains(texts, Function(t) t.StartsWith("Printed at" & Today.ToShortDateString()) AndAlso t.EndsWith(" by tester"))
            Assert.Contains("1,234.50", texts)
            ' The first preview's page is 850 wide, and that preview writes the settings file that
            ' the second round edits.
            Assert.Equal(850.0F, page.Size.Width)
            Assert.True(File.Exists(settings))

            ' Rewriting the file with other margins, landscape and a paper kind must change the
            ' next preview.
            File.WriteAllText(settings, "<main><margin_bottom>50</margin_bottom><margin_top>60</margin_top><margin_right>70</margin_right><margin_left>80</margin_left><Landscape>True</Landscape><Paperkind>9</Paperkind></main>")
            MessageBoxes.WhileOpen("Preview", Sub() grid.cmdPreview.PerformClick(), Sub(preview) page = preview.Controls.OfType(Of DevExpress.XtraPrinting.Control.PrintControl).Single().PrintingSystem.Pages(0))
            ' The page now comes out wider than tall, so the stored Landscape flag was applied,
            ' and the flag is still in the file afterwards.
            Assert.Equal(New SizeF(1169, 827), page.Size)
            Assert.Contains("<Landscape>True</Landscape>", File.ReadAllText(settings))
        End Using
    End Sub

    <Fact>
    Public Sub PreviewSettingsFileMissingOrPartial()
        Dim grid As New XtraUserCtrlGridControl
        Dim link As New PrintableComponentLink(New PrintingSystem) With {.Margins = New Printing.Margins(10, 20, 30, 40)}
        Dim file As String = Path.Combine(m_folder, "partial.xml")
        ' A missing file gives False and leaves the link's margins as they were.
        Assert.False(grid.RestorePreviewSetting(file, link, "INV010"))
        Assert.Equal(40, link.Margins.Bottom)
        IO.File.WriteAllText(file, "<main><margin_bottom>5</margin_bottom></main>")
        Assert.True(grid.RestorePreviewSetting(file, link, "INV010"))
        ' Margins(10, 20, 30, 40) means left, right, top, bottom. Only the bottom margin given in
        ' the file changes, and Landscape keeps its False default when the file lacks it.
        Assert.Equal({5, 30, 20, 10}, {link.Margins.Bottom, link.Margins.Top, link.Margins.Right, link.Margins.Left})
        Assert.False(link.Landscape)
    End Sub

    <Fact>
    Public Sub AResizedColumnSavesTheLayoutThatRestoreApplies()
        Using form As XtraFrmMain = Ui.Open(43)
            Dim grid As XtraUserCtrlGridControl = History(form, 43, New Date(2026, 4, 5))
            Dim layout As String = Path.Combine(m_folder, "layout", "gvRptInventoryHistorytester43_" & PackageModule)
            ' Moving a column alone writes no layout file. The width change below does write one,
            ' and no message box is shown.
            grid.gv.Columns("Actual Qty").VisibleIndex = 0
            Assert.False(File.Exists(layout))
            Assert.Null(MessageBoxes.Shown(Sub() grid.gv.Columns("Item").Width = 160))
            Assert.True(File.Exists(layout))

            ' A second grid control on the same tab, set up for Inventory History, must read the
            ' saved layout back: width 160, with Actual Qty ahead of Item.
            Dim again As New XtraUserCtrlGridControl
            form.XtraTabControlMain.SelectedTabPage.Controls.Add(again)
            again.InitReport(ReportName.InventoryHist, " (SELECT DATEADD(dd, 0, DATEDIFF(dd, 0, sr_movement.txn_datetime ))) <='2026/04/05'")
            Assert.Equal(160, again.gv.Columns("Item").Width)
            Assert.Equal({"Actual Qty", "Item"}, again.gv.Columns.OrderBy(Function(c) c.VisibleIndex).Take(2).Select(Function(c) c.FieldName))
        End Using
    End Sub
End Class
