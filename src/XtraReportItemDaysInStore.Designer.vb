<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraReportItemDaysInStore
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Report overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow
        Me.item_code = New DevExpress.XtraReports.UI.XRTableCell
        Me.item_desc = New DevExpress.XtraReports.UI.XRTableCell
        Me.serial_no = New DevExpress.XtraReports.UI.XRTableCell
        Me.in_date = New DevExpress.XtraReports.UI.XRTableCell
        Me.out_date = New DevExpress.XtraReports.UI.XRTableCell
        Me.in_qty = New DevExpress.XtraReports.UI.XRTableCell
        Me.out_qty = New DevExpress.XtraReports.UI.XRTableCell
        Me.days = New DevExpress.XtraReports.UI.XRTableCell
        Me.available_qty = New DevExpress.XtraReports.UI.XRTableCell
        Me.reserve_col1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.reserve_col2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.batch_no = New DevExpress.XtraReports.UI.XRTableCell
        Me.lot_no = New DevExpress.XtraReports.UI.XRTableCell
        Me.our_invoice_no = New DevExpress.XtraReports.UI.XRTableCell
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.tblheader = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.lblItemCode = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblItemDesc = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblSerialNo = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblInDate = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblOutDate = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblInQty = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblOutQty = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblDays = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblAvaiQty = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblWeight = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblM3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblBatchNo = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblLotNo = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblInvNo = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblReportTitle = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XtraPageInfo = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblZul = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPreparedBy = New DevExpress.XtraReports.UI.XRLabel
        Me.lblApprovedBy = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.picLogo = New DevExpress.XtraReports.UI.XRPictureBox
        Me.lblCustomer = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompany = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblUserName = New DevExpress.XtraReports.UI.XRLabel
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblheader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.Detail.Height = 17
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable1
        '
        Me.XrTable1.Location = New System.Drawing.Point(0, 0)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable1.Size = New System.Drawing.Size(1067, 17)
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.item_code, Me.item_desc, Me.serial_no, Me.in_date, Me.out_date, Me.in_qty, Me.out_qty, Me.days, Me.available_qty, Me.reserve_col1, Me.reserve_col2, Me.batch_no, Me.lot_no, Me.our_invoice_no})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1
        '
        'item_code
        '
        Me.item_code.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.item_code.Name = "item_code"
        Me.item_code.StylePriority.UseBorders = False
        Me.item_code.StylePriority.UseTextAlignment = False
        Me.item_code.Text = "item_code"
        Me.item_code.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.item_code.Weight = 0.21063730084348642
        '
        'item_desc
        '
        Me.item_desc.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.item_desc.Name = "item_desc"
        Me.item_desc.StylePriority.UseBorders = False
        Me.item_desc.StylePriority.UseTextAlignment = False
        Me.item_desc.Text = "item_desc"
        Me.item_desc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.item_desc.Weight = 0.3034208059981256
        '
        'serial_no
        '
        Me.serial_no.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.serial_no.Name = "serial_no"
        Me.serial_no.StylePriority.UseBorders = False
        Me.serial_no.StylePriority.UseTextAlignment = False
        Me.serial_no.Text = "serial_no"
        Me.serial_no.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.serial_no.Weight = 0.16283973758200565
        '
        'in_date
        '
        Me.in_date.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.in_date.Name = "in_date"
        Me.in_date.StylePriority.UseBorders = False
        Me.in_date.StylePriority.UseTextAlignment = False
        Me.in_date.Text = "in_date"
        Me.in_date.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.in_date.Weight = 0.21344892221180883
        '
        'out_date
        '
        Me.out_date.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.out_date.Name = "out_date"
        Me.out_date.StylePriority.UseBorders = False
        Me.out_date.StylePriority.UseTextAlignment = False
        Me.out_date.Text = "out_date"
        Me.out_date.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.out_date.Weight = 0.2331302717900656
        '
        'in_qty
        '
        Me.in_qty.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.in_qty.Name = "in_qty"
        Me.in_qty.StylePriority.UseBorders = False
        Me.in_qty.StylePriority.UseTextAlignment = False
        Me.in_qty.Text = "in_qty"
        Me.in_qty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.in_qty.Weight = 0.1628397375820056
        '
        'out_qty
        '
        Me.out_qty.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.out_qty.Name = "out_qty"
        Me.out_qty.StylePriority.UseBorders = False
        Me.out_qty.StylePriority.UseTextAlignment = False
        Me.out_qty.Text = "out_qty"
        Me.out_qty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.out_qty.Weight = 0.16283973758200565
        '
        'days
        '
        Me.days.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.days.Name = "days"
        Me.days.StylePriority.UseBorders = False
        Me.days.StylePriority.UseTextAlignment = False
        Me.days.Text = "days"
        Me.days.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.days.Weight = 0.1432755388940956
        '
        'available_qty
        '
        Me.available_qty.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.available_qty.Name = "available_qty"
        Me.available_qty.StylePriority.UseBorders = False
        Me.available_qty.StylePriority.UseTextAlignment = False
        Me.available_qty.Text = "available_qty"
        Me.available_qty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.available_qty.Weight = 0.23324742268041238
        '
        'reserve_col1
        '
        Me.reserve_col1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.reserve_col1.Name = "reserve_col1"
        Me.reserve_col1.StylePriority.UseBorders = False
        Me.reserve_col1.StylePriority.UseTextAlignment = False
        Me.reserve_col1.Text = "reserve_col1"
        Me.reserve_col1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.reserve_col1.Weight = 0.2331302717900656
        '
        'reserve_col2
        '
        Me.reserve_col2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.reserve_col2.Name = "reserve_col2"
        Me.reserve_col2.StylePriority.UseBorders = False
        Me.reserve_col2.StylePriority.UseTextAlignment = False
        Me.reserve_col2.Text = "reserve_col2"
        Me.reserve_col2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.reserve_col2.Weight = 0.18814432989690727
        '
        'batch_no
        '
        Me.batch_no.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.batch_no.Name = "batch_no"
        Me.batch_no.StylePriority.UseBorders = False
        Me.batch_no.StylePriority.UseTextAlignment = False
        Me.batch_no.Text = "batch_no"
        Me.batch_no.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.batch_no.Weight = 0.23465323336457353
        '
        'lot_no
        '
        Me.lot_no.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lot_no.Name = "lot_no"
        Me.lot_no.StylePriority.UseBorders = False
        Me.lot_no.StylePriority.UseTextAlignment = False
        Me.lot_no.Text = "lot_no"
        Me.lot_no.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lot_no.Weight = 0.23746485473289594
        '
        'our_invoice_no
        '
        Me.our_invoice_no.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.our_invoice_no.Name = "our_invoice_no"
        Me.our_invoice_no.StylePriority.UseBorders = False
        Me.our_invoice_no.StylePriority.UseTextAlignment = False
        Me.our_invoice_no.Text = "our_invoice_no"
        Me.our_invoice_no.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.our_invoice_no.Weight = 0.2809278350515464
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tblheader})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'tblheader
        '
        Me.tblheader.Location = New System.Drawing.Point(0, 0)
        Me.tblheader.Name = "tblheader"
        Me.tblheader.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.tblheader.Size = New System.Drawing.Size(1066, 25)
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblItemCode, Me.lblItemDesc, Me.lblSerialNo, Me.lblInDate, Me.lblOutDate, Me.lblInQty, Me.lblOutQty, Me.lblDays, Me.lblAvaiQty, Me.lblWeight, Me.lblM3, Me.lblBatchNo, Me.lblLotNo, Me.lblInvNo})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1
        '
        'lblItemCode
        '
        Me.lblItemCode.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblItemCode.Name = "lblItemCode"
        Me.lblItemCode.StylePriority.UseBorders = False
        Me.lblItemCode.StylePriority.UseTextAlignment = False
        Me.lblItemCode.Text = "Item Code"
        Me.lblItemCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblItemCode.Weight = 0.29082230623818534
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.StylePriority.UseBorders = False
        Me.lblItemDesc.StylePriority.UseTextAlignment = False
        Me.lblItemDesc.Text = "Item Desc"
        Me.lblItemDesc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblItemDesc.Weight = 0.4180812854442344
        '
        'lblSerialNo
        '
        Me.lblSerialNo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.StylePriority.UseBorders = False
        Me.lblSerialNo.StylePriority.UseTextAlignment = False
        Me.lblSerialNo.Text = "Serial No"
        Me.lblSerialNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblSerialNo.Weight = 0.22300567107750463
        '
        'lblInDate
        '
        Me.lblInDate.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblInDate.Name = "lblInDate"
        Me.lblInDate.StylePriority.UseBorders = False
        Me.lblInDate.StylePriority.UseTextAlignment = False
        Me.lblInDate.Text = "IN Date"
        Me.lblInDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblInDate.Weight = 0.2885633270321361
        '
        'lblOutDate
        '
        Me.lblOutDate.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblOutDate.Name = "lblOutDate"
        Me.lblOutDate.StylePriority.UseBorders = False
        Me.lblOutDate.StylePriority.UseTextAlignment = False
        Me.lblOutDate.Text = "OUT Date"
        Me.lblOutDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblOutDate.Weight = 0.319413988657845
        '
        'lblInQty
        '
        Me.lblInQty.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblInQty.Name = "lblInQty"
        Me.lblInQty.StylePriority.UseBorders = False
        Me.lblInQty.StylePriority.UseTextAlignment = False
        Me.lblInQty.Text = "IN Qty"
        Me.lblInQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblInQty.Weight = 0.22620037807183363
        '
        'lblOutQty
        '
        Me.lblOutQty.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblOutQty.Name = "lblOutQty"
        Me.lblOutQty.StylePriority.UseBorders = False
        Me.lblOutQty.StylePriority.UseTextAlignment = False
        Me.lblOutQty.Text = "OUT Qty"
        Me.lblOutQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblOutQty.Weight = 0.2230056710775048
        '
        'lblDays
        '
        Me.lblDays.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblDays.Name = "lblDays"
        Me.lblDays.StylePriority.UseBorders = False
        Me.lblDays.StylePriority.UseTextAlignment = False
        Me.lblDays.Text = "Day(s)"
        Me.lblDays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblDays.Weight = 0.1921550094517958
        '
        'lblAvaiQty
        '
        Me.lblAvaiQty.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblAvaiQty.Name = "lblAvaiQty"
        Me.lblAvaiQty.StylePriority.UseBorders = False
        Me.lblAvaiQty.StylePriority.UseTextAlignment = False
        Me.lblAvaiQty.Text = "Qty Balance"
        Me.lblAvaiQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblAvaiQty.Weight = 0.3232703213610586
        '
        'lblWeight
        '
        Me.lblWeight.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.StylePriority.UseBorders = False
        Me.lblWeight.StylePriority.UseTextAlignment = False
        Me.lblWeight.Text = "Weight"
        Me.lblWeight.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblWeight.Weight = 0.31555765595463137
        '
        'lblM3
        '
        Me.lblM3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblM3.Name = "lblM3"
        Me.lblM3.StylePriority.UseBorders = False
        Me.lblM3.StylePriority.UseTextAlignment = False
        Me.lblM3.Text = "M3"
        Me.lblM3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblM3.Weight = 0.2605860113421549
        '
        'lblBatchNo
        '
        Me.lblBatchNo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblBatchNo.Name = "lblBatchNo"
        Me.lblBatchNo.StylePriority.UseBorders = False
        Me.lblBatchNo.StylePriority.UseTextAlignment = False
        Me.lblBatchNo.Text = "Batch No"
        Me.lblBatchNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblBatchNo.Weight = 0.3145746691871455
        '
        'lblLotNo
        '
        Me.lblLotNo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblLotNo.Name = "lblLotNo"
        Me.lblLotNo.StylePriority.UseBorders = False
        Me.lblLotNo.StylePriority.UseTextAlignment = False
        Me.lblLotNo.Text = "Lot No"
        Me.lblLotNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblLotNo.Weight = 0.3250283553875237
        '
        'lblInvNo
        '
        Me.lblInvNo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblInvNo.Name = "lblInvNo"
        Me.lblInvNo.StylePriority.UseBorders = False
        Me.lblInvNo.StylePriority.UseTextAlignment = False
        Me.lblInvNo.Text = "Our Invoice No"
        Me.lblInvNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblInvNo.Weight = 0.3905860113421551
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.lblReportTitle.Location = New System.Drawing.Point(8, 117)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblReportTitle.Size = New System.Drawing.Size(1050, 25)
        Me.lblReportTitle.StylePriority.UseFont = False
        Me.lblReportTitle.StylePriority.UseTextAlignment = False
        Me.lblReportTitle.Text = "ITEM DAY(S) IN STORE REPORT"
        Me.lblReportTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XtraPageInfo})
        Me.PageFooter.Height = 25
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XtraPageInfo
        '
        Me.XtraPageInfo.Location = New System.Drawing.Point(967, 0)
        Me.XtraPageInfo.Name = "XtraPageInfo"
        Me.XtraPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XtraPageInfo.Size = New System.Drawing.Size(100, 25)
        '
        'lblZul
        '
        Me.lblZul.Location = New System.Drawing.Point(117, 33)
        Me.lblZul.Name = "lblZul"
        Me.lblZul.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblZul.Size = New System.Drawing.Size(175, 17)
        Me.lblZul.Text = "Daniel Reyes"
        '
        'lblPreparedBy
        '
        Me.lblPreparedBy.Location = New System.Drawing.Point(8, 8)
        Me.lblPreparedBy.Name = "lblPreparedBy"
        Me.lblPreparedBy.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPreparedBy.Size = New System.Drawing.Size(100, 17)
        Me.lblPreparedBy.Text = "Prepared By:"
        '
        'lblApprovedBy
        '
        Me.lblApprovedBy.Location = New System.Drawing.Point(8, 33)
        Me.lblApprovedBy.Name = "lblApprovedBy"
        Me.lblApprovedBy.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblApprovedBy.Size = New System.Drawing.Size(100, 17)
        Me.lblApprovedBy.Text = "Approved By:"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.picLogo, Me.lblCustomer, Me.lblCompany, Me.lblReportTitle})
        Me.ReportHeader.Height = 161
        Me.ReportHeader.Name = "ReportHeader"
        '
        'picLogo
        '
        Me.picLogo.Location = New System.Drawing.Point(0, 0)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 67)
        Me.picLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.AutoSize
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.lblCustomer.Location = New System.Drawing.Point(0, 75)
        Me.lblCustomer.Multiline = True
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCustomer.Size = New System.Drawing.Size(367, 25)
        Me.lblCustomer.StylePriority.UseFont = False
        Me.lblCustomer.Text = "lblCustomer"
        '
        'lblCompany
        '
        Me.lblCompany.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.lblCompany.Location = New System.Drawing.Point(200, 0)
        Me.lblCompany.Multiline = True
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCompany.Size = New System.Drawing.Size(367, 25)
        Me.lblCompany.StylePriority.UseFont = False
        Me.lblCompany.Text = "lblCompany"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblUserName, Me.lblZul, Me.lblApprovedBy, Me.lblPreparedBy})
        Me.ReportFooter.Height = 50
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblUserName
        '
        Me.lblUserName.Location = New System.Drawing.Point(117, 8)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblUserName.Size = New System.Drawing.Size(158, 17)
        Me.lblUserName.Text = "lblUserName"
        '
        'XtraReportItemDaysInStore
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.ReportHeader, Me.ReportFooter})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
        Me.Name = "XtraReportItemDaysInStore"
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ShowPreviewMarginLines = False
        Me.Version = "9.1"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblheader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblReportTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblZul As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPreparedBy As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblApprovedBy As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents tblheader As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblItemDesc As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblSerialNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblInDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblOutDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblInQty As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblOutQty As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblDays As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblAvaiQty As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblWeight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblM3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblBatchNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblLotNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblInvNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblItemCode As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XtraPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents item_code As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents item_desc As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents serial_no As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents in_date As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents out_date As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents in_qty As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents out_qty As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents days As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents reserve_col1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents reserve_col2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents batch_no As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents our_invoice_no As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents available_qty As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lot_no As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCustomer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompany As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUserName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents picLogo As DevExpress.XtraReports.UI.XRPictureBox
End Class
