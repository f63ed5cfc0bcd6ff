Imports DevExpress.XtraLayout.Utils

''' <summary>What the window itself does, against the stand-in, on rows each test inserts under a company id of its own.</summary>
<Collection("database")>
Public Class WindowTests
    <Fact>
    Public Sub OpenFillsTheReportTreeAndTheCustomerList()
        ' W2 goes in before W1, so the expected order W1, W2 can only come from the window's own
        ' sorting. W0 has status 0 and must be left out of the list.
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 21, "W2", "Second", 1)
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 21, "W1", "First", 1)
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 21, "W0", "Closed", 0)
        Using form As XtraFrmMain = Ui.Open(21)
            ' The tree holds exactly these four reports in this order. Ui.Node matches nodes by
            ' Text, while the fourth node's Tag must also carry the report title.
            Assert.Equal({"Daily Stock", "Item Days In Store", "Current Inventory List", "Inventory History"}, form.tvReport.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
            Assert.Equal("Inventory History", form.tvReport.Nodes(3).Tag)
            ' The customer lookup is bound to a DataTable. Its 'Customer Code' column starts with
            ' the <ALL> and <BLANK> rows, then lists active codes in ascending order, and its id
            ' column stays hidden.
            Dim customers As DataTable = form.cboCust.Properties.DataSource
            Assert.Equal({"<ALL>", "<BLANK>", "W1", "W2"}, customers.Rows.Cast(Of DataRow).Select(Function(r) r("Customer Code").ToString()).ToArray())
            Assert.False(form.cboCust.Properties.View.Columns("id").Visible)
            ' LayoutControlItem4 starts hidden and only appears once a report that uses it is
            ' chosen, as the next test shows.
            Assert.Equal(LayoutVisibility.Never, form.LayoutControlItem4.Visibility)
        End Using
    End Sub

    <Fact>
    Public Sub PickingAReportShowsItsFields()
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 22, "P1", "Pick Cust", 1)
        Using form As XtraFrmMain = Ui.Open(22)
            ' Ui.Click goes through the mouse-click handler and Ui.Pick through the Enter-key
            ' handler, so both ways of choosing a report are covered.
            Ui.Click(form, "Item Days In Store")
            Assert.Equal({LayoutVisibility.Never, LayoutVisibility.Never, LayoutVisibility.Always, LayoutVisibility.Always, LayoutVisibility.Always, LayoutVisibility.Always},
                         {form.lycStartDate.Visibility, form.lycGroup.Visibility, form.lycFrom.Visibility, form.lycTo.Visibility, form.lycCust.Visibility, form.LayoutControlItem4.Visibility})
            ' Switching reports must hide fields that the previous report showed. From is hidden
            ' here, while the customer field stays and is reset to <ALL>.
            Ui.Pick(form, "Current Inventory List")
            Assert.Equal(LayoutVisibility.Never, form.lycFrom.Visibility)
            Assert.Equal(LayoutVisibility.Always, form.lycCust.Visibility)
            Assert.Equal("<ALL>", form.cboCust.Text)
            ' Inventory History reuses the From field as a single date. Its caption becomes
            ' 'Date:' and its value is today, compared as a short date string in the current
            ' culture.
            Ui.Pick(form, "Inventory History")
            Assert.Equal(LayoutVisibility.Always, form.lycFrom.Visibility)
            Assert.Equal(LayoutVisibility.Never, form.lycTo.Visibility)
            Assert.Equal("Date:", form.lycFrom.Text)
            Assert.Equal(Today.ToShortDateString(), form.datefrom.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GroupAndDepartmentLoadWhenEntered()
        Database.Run("insert into item_group (company_id, code, description, status_id) values (@p0, @p1, @p2, @p3)", 23, "G2", "Group Two", 1)
        Database.Run("insert into item_group (company_id, code, description, status_id) values (@p0, @p1, @p2, @p3)", 23, "G1", "Group One", 1)
        ' G9 has status 0, so it must not reach the list. The expected list is a blank code first,
        ' then G1 and G2 in ascending order.
        Database.Run("insert into item_group (company_id, code, description, status_id) values (@p0, @p1, @p2, @p3)", 23, "G9", "Retired", 0)
        Database.Run("insert into um_user (company_id, user_name, department) values (@p0, @p1, @p2)", 23, "u1", "Stores")
        Database.Run("insert into um_user (company_id, user_name, department) values (@p0, @p1, @p2)", 23, "u2", "Despatch")
        Using form As XtraFrmMain = Ui.Open(23)
            Ui.Pick(form, "Daily Stock")
            ' Focus followed by DoEvents lets the window's enter handling run before the data
            ' source is read.
            form.gLKGroup.Focus()
            Application.DoEvents()
            Assert.Equal({"", "G1", "G2"}, CType(form.gLKGroup.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Code").ToString()).ToArray())
            ' Setting EditValue to a code makes the editor display that code's description.
            form.gLKGroup.EditValue = "G2"
            Assert.Equal("Group Two", form.gLKGroup.Text)
            ' No report shows the department field; shown, it loads like the group.
            form.LayoutControlItem1.Visibility = LayoutVisibility.Always
            ' Departments come from the company's um_user rows, sorted, after a blank entry.
            form.GridLooKupDepartment.Focus()
            Application.DoEvents()
            Assert.Equal({"", "Despatch", "Stores"}, CType(form.GridLooKupDepartment.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("department").ToString()).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub FindChecksTheFieldsFirst()
        Database.Run("insert into customer (company_id, cust_code, cust_name, status_id) values (@p0, @p1, @p2, @p3)", 24, "V1", "Verify Cust", 1)
        Using form As XtraFrmMain = Ui.Open(24)
            ' Each failed check shows a message box, which Ui.Find closes and returns as one
            ' string. The checks stop at the first empty field, so filling that field reveals the
            ' next error.
            Ui.Pick(form, "Daily Stock")
            form.updStartDate.EditValue = Nothing
            Assert.Equal("Error: Please enter a date.", Ui.Find(form))
            form.updStartDate.EditValue = Today
            Assert.Equal("Error: Please select a group.", Ui.Find(form))
            Ui.Pick(form, "Item Days In Store")
            form.datefrom.EditValue = Nothing
            Assert.Equal("Error: Please enter both the From and To dates.", Ui.Find(form))
            form.datefrom.EditValue = Today
            ' An empty EditValue counts as no customer selected.
            form.cboCust.EditValue = ""
            Assert.Equal("Error: Please select a customer.", Ui.Find(form))
            ' No tab opens while any check fails.
            Assert.Equal(0, form.XtraTabControlMain.TabPages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AReportTheCodeDoesNotKnowIsNotFound()
        ' This customize_reports row has no company id, yet it adds a tree node that the window
        ' cannot run. The Finally deletes it, since leaving it would add a fifth node and break
        ' the four-node check in OpenFillsTheReportTreeAndTheCustomerList.
        Database.Run("insert into customize_reports (id, report_name, report_title, status_id) values (@p0, @p1, @p2, @p3)", 99, "Stock Ageing", "Stock Ageing", 1)
        Try
            Using form As XtraFrmMain = Ui.Open(25)
                Ui.Pick(form, "Stock Ageing")
                Assert.Equal("Error: The selected report is not available.", Ui.Find(form))
            End Using
        Finally
            Database.Run("delete from customize_reports where id = @p0", 99)
        End Try
    End Sub

    <Fact>
    Public Sub FindAgainRefreshesTheOpenTab()
        ' One stock serial with a storage location, an active item master and a uom matrix row of
        ' ratio 0.1 is enough for Current Inventory List to print RA-1.
        Database.Run("insert into stock (company_id, serial_no, item_code, item_desc, lot_no, cust_name, uom, qty) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", 26, "RA-S", "RA-1", "Again", "L", "Again Cust", "CTN", 1)
        Database.Run("insert into storage (company_id, serial_no, lct_code) values (@p0, @p1, @p2)", 26, "RA-S", "R1")
        Database.Run("insert into item_master (company_id, item_code, status_id) values (@p0, @p1, @p2)", 26, "RA-1", 1)
        ' The inner Database.Run returns the selected item_master id, which becomes the matrix
        ' row's item_id.
        Database.Run("insert into item_uom_matrix (item_id, uom_x, uom_y, ratio) values (@p0, @p1, @p2, @p3)", Database.Run("select id from item_master where item_code = @p0", "RA-1"), "CBM", "CTN", 0.1)
        Using form As XtraFrmMain = Ui.Open(26)
            Ui.Pick(form, "Current Inventory List")
            ' Nothing means no message box appeared, so the report ran.
            Assert.Null(Ui.Find(form))
            Dim first As XtraUserCtrlReportViewer = Ui.Viewer(form)
            ' A second Find rebuilds the report in the same tab instead of adding one. The tab
            ' count stays at one and the viewer is a new instance.
            Assert.Null(Ui.Find(form))
            Assert.Equal(1, form.XtraTabControlMain.TabPages.Count)
            Assert.NotSame(first, Ui.Viewer(form))
            Assert.Contains("RA-1", Ui.Texts(Ui.Viewer(form)))
        End Using
    End Sub

    <Fact>
    Public Sub CloseButtonsCloseTheTabAndTheWindow()
        Database.Run("insert into item_master (company_id, item_code, item_type, status_id) values (@p0, @p1, @p2, @p3)", 27, "CL-1", "INVENTORY", 1)
        Dim closed As Boolean = False
        ' The form is not in a Using block because cmdClose closes it. The handler records the
        ' customizeReportClose event that the window raises.
        Dim form As XtraFrmMain = Ui.Open(27)
        AddHandler form.customizeReportClose, Sub(s As Object, e As EventArgs) closed = True
        Ui.Pick(form, "Inventory History")
        Assert.Null(Ui.Find(form))
        Assert.Equal("Inventory History", form.XtraTabControlMain.SelectedTabPage.Text)
        ' The tab close button is a plain Button inside the tab control, and it must lie within
        ' the control's client area to be clickable.
        Dim closeTab As Button = form.XtraTabControlMain.Controls.OfType(Of Button).Single()
        Assert.True(closeTab.Visible AndAlso form.XtraTabControlMain.ClientRectangle.Contains(closeTab.Bounds))
        closeTab.PerformClick()
        Assert.Equal(0, form.XtraTabControlMain.TabPages.Count)
        form.cmdClose.PerformClick()
        Assert.True(closed)
        ' Closing the window also closes the shared g_sqlConn connection.
        Assert.Equal(ConnectionState.Closed, g_sqlConn.State)
    End Sub
End Class
