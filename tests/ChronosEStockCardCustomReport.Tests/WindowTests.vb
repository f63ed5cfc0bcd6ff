Imports System.Reflection
Imports DevExpress.XtraLayout.Utils

''' <summary>The window as the host opens it, against the stand-in, on rows the test inserts.</summary>
<Collection("database")>
Public Class WindowTests
    Private Shared Sub PressEnterOn(ByVal form As XtraFrmMain, ByVal title As String)
        form.tvReport.SelectedNode = form.tvReport.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = title)
        GetType(XtraFrmMain).GetMethod("tvReport_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.tvReport, New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub OpenPickDailyStockFindAndClose()
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 21, "W1", "Window Cust", 1)
        Database.Run("insert into item_group (company_id, code, description, status_id) values (@p0, @p1, @p2, @p3)", 21, "WG", "Window Group", 1)
        Database.Run("insert into packing (company_id, code, reserve_col13) values (@p0, @p1, @p2)", 21, "WP", 10)
        Database.Run("insert into item_master (company_id, item_code, item_desc, item_group, packing, status_id) values (@p0, @p1, @p2, @p3, @p4, @p5)", 21, "WI", "Window Item", "WG", "WP", 1)
        Database.Run("insert into sr_movement (company_id, txn_datetime, txn_type, txn_task_code, item_code, item_group, packing, in_qty, out_qty) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", 21, New Date(2026, 5, 6, 9, 0, 0), "IN", "001", "WI", "WG", "WP", 30, 0)
        Dim closed As Boolean = False
        Dim form As New XtraFrmMain(g_sqlConnString, 21, "tester", "Test Person", 2)
        AddHandler form.customizeReportClose, Sub(s As Object, e As EventArgs) closed = True
        form.Show()
        Application.DoEvents()

        Assert.Equal({"Daily Stock", "Item Days In Store", "Current Inventory List", "Inventory History"}, form.tvReport.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Dim customers As DataTable = form.cboCust.Properties.DataSource
        Assert.Equal({"<ALL>", "<BLANK>", "W1"}, customers.Rows.Cast(Of DataRow).Select(Function(r) r("Customer Code").ToString()).ToArray())

        PressEnterOn(form, "Daily Stock")
        Assert.Equal(LayoutVisibility.Always, form.lycGroup.Visibility)
        Assert.Equal(LayoutVisibility.Never, form.lycCust.Visibility)
        form.gLKGroup.Focus()
        Application.DoEvents()
        form.gLKGroup.EditValue = "WG"
        form.updStartDate.EditValue = New Date(2026, 5, 6)
        form.cmdFind.PerformClick()
        Application.DoEvents()

        Dim page As XtraTab.XtraTabPage = form.XtraTabControlMain.SelectedTabPage
        Assert.Equal("Daily Stock", page.Text)
        Dim viewer As XtraUserCtrlReportViewer = page.Controls.OfType(Of XtraUserCtrlReportViewer).Single()
        Dim texts = viewer.PrintControl.PrintingSystem.Pages(0).Bricks.Select(Function(b) b.Text).ToList()
        Assert.Contains("Window Item", texts)
        Assert.Contains("Window Group", texts)
        Assert.Contains("Page 1 of 1", texts)

        form.cmdClose.PerformClick()
        Assert.True(closed)
        Assert.Equal(ConnectionState.Closed, g_sqlConn.State)
        g_sqlConn.Open()
    End Sub
End Class
