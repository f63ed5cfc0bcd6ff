<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraReportDailyStock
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
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelDepartment = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateCaption = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblGroupCaption = New DevExpress.XtraReports.UI.XRLabel
        Me.lblGroup = New DevExpress.XtraReports.UI.XRLabel
        Me.tblHeader = New DevExpress.XtraReports.UI.XRTable
        Me.tblHeaderRow = New DevExpress.XtraReports.UI.XRTableRow
        Me.lblHdrProduct = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrKG = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrMarking = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrPCS = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrMT = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrPrevMT = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrDiff = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrBatchCode = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrRemarks = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrExpiryDate = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrLocation = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblHdrGroup = New DevExpress.XtraReports.UI.XRTableCell
        Me.tblDetail = New DevExpress.XtraReports.UI.XRTable
        Me.tblDetailRow = New DevExpress.XtraReports.UI.XRTableRow
        Me.cellProduct = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellKG = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellMarking = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellPCS = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellMT = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellPrevMT = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellDiff = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellBatchCode = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellRemarks = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellExpiryDate = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellLocation = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGroup = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrPageInfoTotal = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrPageInfoGrandTotal = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblInCaption = New DevExpress.XtraReports.UI.XRLabel
        Me.lblInPCS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblInMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOutCaption = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOutPCS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOutMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPD = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblPDQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblPDMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRtnIn = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblRtnInQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblRtnInMT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblCorrectionInQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblCorrectionInMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSubTotalIn = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblSubTotalInQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblSubTotalInMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDesp = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblDespQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblDespMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRtnOut = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblRtnOutQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblRtnOutMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSample = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblSampleQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblSampleMT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblCorrectionOutQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblCorrectionOutMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSubTotalOut = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblSubTotalOutQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblSubTotalOutMT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNet = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblTotalQty = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLblTotalMT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControlStyle1 = New DevExpress.XtraReports.UI.XRControlStyle
        CType(Me.tblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tblDetail})
        Me.Detail.Height = 20
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tblHeader})
        Me.PageHeader.Height = 20
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.XrPageInfoTotal, Me.XrPageInfoGrandTotal})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.XrLabelDepartment, Me.lblDateCaption, Me.lblDate, Me.lblGroupCaption, Me.lblGroup})
        Me.ReportHeader.Height = 100
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.ReportHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblInCaption, Me.lblInPCS, Me.lblInMT, Me.lblOutCaption, Me.lblOutPCS, Me.lblOutMT, Me.lblPD, Me.XrLblPDQty, Me.XrLblPDMT, Me.lblRtnIn, Me.XrLblRtnInQty, Me.XrLblRtnInMT, Me.XrLabel28, Me.XrLblCorrectionInQty, Me.XrLblCorrectionInMT, Me.lblSubTotalIn, Me.XrLblSubTotalInQty, Me.XrLblSubTotalInMT, Me.lblDesp, Me.XrLblDespQty, Me.XrLblDespMT, Me.lblRtnOut, Me.XrLblRtnOutQty, Me.XrLblRtnOutMT, Me.lblSample, Me.XrLblSampleQty, Me.XrLblSampleMT, Me.XrLabel20, Me.XrLblCorrectionOutQty, Me.XrLblCorrectionOutMT, Me.lblSubTotalOut, Me.XrLblSubTotalOutQty, Me.XrLblSubTotalOutMT, Me.lblNet, Me.XrLblTotalQty, Me.XrLblTotalMT})
        Me.ReportFooter.Height = 170
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.ReportFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTitle.Size = New System.Drawing.Size(1129, 30)
        Me.lblTitle.StylePriority.UseFont = False
        Me.lblTitle.StylePriority.UseTextAlignment = False
        Me.lblTitle.Text = "DAILY STOCK REPORT"
        Me.lblTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabelDepartment
        '
        Me.XrLabelDepartment.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelDepartment.Location = New System.Drawing.Point(0, 30)
        Me.XrLabelDepartment.Name = "XrLabelDepartment"
        Me.XrLabelDepartment.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelDepartment.Size = New System.Drawing.Size(1129, 20)
        Me.XrLabelDepartment.StylePriority.UseFont = False
        Me.XrLabelDepartment.StylePriority.UseTextAlignment = False
        Me.XrLabelDepartment.Text = ""
        Me.XrLabelDepartment.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblDateCaption
        '
        Me.lblDateCaption.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDateCaption.Location = New System.Drawing.Point(0, 55)
        Me.lblDateCaption.Name = "lblDateCaption"
        Me.lblDateCaption.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateCaption.Size = New System.Drawing.Size(60, 20)
        Me.lblDateCaption.StylePriority.UseFont = False
        Me.lblDateCaption.StylePriority.UseTextAlignment = False
        Me.lblDateCaption.Text = "Date:"
        Me.lblDateCaption.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(60, 55)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(200, 20)
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = ""
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblGroupCaption
        '
        Me.lblGroupCaption.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblGroupCaption.Location = New System.Drawing.Point(0, 75)
        Me.lblGroupCaption.Name = "lblGroupCaption"
        Me.lblGroupCaption.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblGroupCaption.Size = New System.Drawing.Size(60, 20)
        Me.lblGroupCaption.StylePriority.UseFont = False
        Me.lblGroupCaption.StylePriority.UseTextAlignment = False
        Me.lblGroupCaption.Text = "Group:"
        Me.lblGroupCaption.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblGroup
        '
        Me.lblGroup.Location = New System.Drawing.Point(60, 75)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblGroup.Size = New System.Drawing.Size(400, 20)
        Me.lblGroup.StylePriority.UseTextAlignment = False
        Me.lblGroup.Text = ""
        Me.lblGroup.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'tblHeader
        '
        Me.tblHeader.Location = New System.Drawing.Point(0, 0)
        Me.tblHeader.Name = "tblHeader"
        Me.tblHeader.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tblHeaderRow})
        Me.tblHeader.Size = New System.Drawing.Size(1129, 20)
        '
        'tblHeaderRow
        '
        Me.tblHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblHdrProduct, Me.lblHdrKG, Me.lblHdrMarking, Me.lblHdrPCS, Me.lblHdrMT, Me.lblHdrPrevMT, Me.lblHdrDiff, Me.lblHdrBatchCode, Me.lblHdrRemarks, Me.lblHdrExpiryDate, Me.lblHdrLocation, Me.lblHdrGroup})
        Me.tblHeaderRow.Name = "tblHeaderRow"
        Me.tblHeaderRow.Weight = 1
        '
        'lblHdrProduct
        '
        Me.lblHdrProduct.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrProduct.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrProduct.Name = "lblHdrProduct"
        Me.lblHdrProduct.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrProduct.StylePriority.UseBorders = False
        Me.lblHdrProduct.StylePriority.UseFont = False
        Me.lblHdrProduct.StylePriority.UseTextAlignment = False
        Me.lblHdrProduct.Text = "Product"
        Me.lblHdrProduct.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrProduct.Weight = 0.16
        '
        'lblHdrKG
        '
        Me.lblHdrKG.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrKG.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrKG.Name = "lblHdrKG"
        Me.lblHdrKG.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrKG.StylePriority.UseBorders = False
        Me.lblHdrKG.StylePriority.UseFont = False
        Me.lblHdrKG.StylePriority.UseTextAlignment = False
        Me.lblHdrKG.Text = "KG"
        Me.lblHdrKG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrKG.Weight = 0.06
        '
        'lblHdrMarking
        '
        Me.lblHdrMarking.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrMarking.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrMarking.Name = "lblHdrMarking"
        Me.lblHdrMarking.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrMarking.StylePriority.UseBorders = False
        Me.lblHdrMarking.StylePriority.UseFont = False
        Me.lblHdrMarking.StylePriority.UseTextAlignment = False
        Me.lblHdrMarking.Text = "Marking"
        Me.lblHdrMarking.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrMarking.Weight = 0.1
        '
        'lblHdrPCS
        '
        Me.lblHdrPCS.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrPCS.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrPCS.Name = "lblHdrPCS"
        Me.lblHdrPCS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrPCS.StylePriority.UseBorders = False
        Me.lblHdrPCS.StylePriority.UseFont = False
        Me.lblHdrPCS.StylePriority.UseTextAlignment = False
        Me.lblHdrPCS.Text = "PCS"
        Me.lblHdrPCS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrPCS.Weight = 0.06
        '
        'lblHdrMT
        '
        Me.lblHdrMT.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrMT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrMT.Name = "lblHdrMT"
        Me.lblHdrMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrMT.StylePriority.UseBorders = False
        Me.lblHdrMT.StylePriority.UseFont = False
        Me.lblHdrMT.StylePriority.UseTextAlignment = False
        Me.lblHdrMT.Text = "MT"
        Me.lblHdrMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrMT.Weight = 0.07
        '
        'lblHdrPrevMT
        '
        Me.lblHdrPrevMT.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrPrevMT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrPrevMT.Name = "lblHdrPrevMT"
        Me.lblHdrPrevMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrPrevMT.StylePriority.UseBorders = False
        Me.lblHdrPrevMT.StylePriority.UseFont = False
        Me.lblHdrPrevMT.StylePriority.UseTextAlignment = False
        Me.lblHdrPrevMT.Text = "Prev.MT"
        Me.lblHdrPrevMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrPrevMT.Weight = 0.07
        '
        'lblHdrDiff
        '
        Me.lblHdrDiff.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrDiff.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrDiff.Name = "lblHdrDiff"
        Me.lblHdrDiff.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrDiff.StylePriority.UseBorders = False
        Me.lblHdrDiff.StylePriority.UseFont = False
        Me.lblHdrDiff.StylePriority.UseTextAlignment = False
        Me.lblHdrDiff.Text = "Diff"
        Me.lblHdrDiff.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrDiff.Weight = 0.06
        '
        'lblHdrBatchCode
        '
        Me.lblHdrBatchCode.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrBatchCode.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrBatchCode.Name = "lblHdrBatchCode"
        Me.lblHdrBatchCode.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrBatchCode.StylePriority.UseBorders = False
        Me.lblHdrBatchCode.StylePriority.UseFont = False
        Me.lblHdrBatchCode.StylePriority.UseTextAlignment = False
        Me.lblHdrBatchCode.Text = "Batch Code"
        Me.lblHdrBatchCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrBatchCode.Weight = 0.09
        '
        'lblHdrRemarks
        '
        Me.lblHdrRemarks.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrRemarks.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrRemarks.Name = "lblHdrRemarks"
        Me.lblHdrRemarks.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrRemarks.StylePriority.UseBorders = False
        Me.lblHdrRemarks.StylePriority.UseFont = False
        Me.lblHdrRemarks.StylePriority.UseTextAlignment = False
        Me.lblHdrRemarks.Text = "Remarks"
        Me.lblHdrRemarks.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrRemarks.Weight = 0.1
        '
        'lblHdrExpiryDate
        '
        Me.lblHdrExpiryDate.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrExpiryDate.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrExpiryDate.Name = "lblHdrExpiryDate"
        Me.lblHdrExpiryDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrExpiryDate.StylePriority.UseBorders = False
        Me.lblHdrExpiryDate.StylePriority.UseFont = False
        Me.lblHdrExpiryDate.StylePriority.UseTextAlignment = False
        Me.lblHdrExpiryDate.Text = "Expiry Date"
        Me.lblHdrExpiryDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrExpiryDate.Weight = 0.08
        '
        'lblHdrLocation
        '
        Me.lblHdrLocation.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrLocation.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrLocation.Name = "lblHdrLocation"
        Me.lblHdrLocation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrLocation.StylePriority.UseBorders = False
        Me.lblHdrLocation.StylePriority.UseFont = False
        Me.lblHdrLocation.StylePriority.UseTextAlignment = False
        Me.lblHdrLocation.Text = "Location"
        Me.lblHdrLocation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrLocation.Weight = 0.08
        '
        'lblHdrGroup
        '
        Me.lblHdrGroup.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblHdrGroup.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHdrGroup.Name = "lblHdrGroup"
        Me.lblHdrGroup.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHdrGroup.StylePriority.UseBorders = False
        Me.lblHdrGroup.StylePriority.UseFont = False
        Me.lblHdrGroup.StylePriority.UseTextAlignment = False
        Me.lblHdrGroup.Text = "Group"
        Me.lblHdrGroup.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblHdrGroup.Weight = 0.07
        '
        'tblDetail
        '
        Me.tblDetail.Location = New System.Drawing.Point(0, 0)
        Me.tblDetail.Name = "tblDetail"
        Me.tblDetail.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tblDetailRow})
        Me.tblDetail.Size = New System.Drawing.Size(1129, 20)
        '
        'tblDetailRow
        '
        Me.tblDetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellProduct, Me.cellKG, Me.cellMarking, Me.cellPCS, Me.cellMT, Me.cellPrevMT, Me.cellDiff, Me.cellBatchCode, Me.cellRemarks, Me.cellExpiryDate, Me.cellLocation, Me.cellGroup})
        Me.tblDetailRow.Name = "tblDetailRow"
        Me.tblDetailRow.Weight = 1
        '
        'cellProduct
        '
        Me.cellProduct.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellProduct.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Product")})
        Me.cellProduct.Name = "cellProduct"
        Me.cellProduct.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellProduct.StylePriority.UseBorders = False
        Me.cellProduct.StylePriority.UseTextAlignment = False
        Me.cellProduct.Text = "Product"
        Me.cellProduct.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellProduct.Weight = 0.16
        '
        'cellKG
        '
        Me.cellKG.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellKG.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.KG")})
        Me.cellKG.Name = "cellKG"
        Me.cellKG.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellKG.StylePriority.UseBorders = False
        Me.cellKG.StylePriority.UseTextAlignment = False
        Me.cellKG.Text = "KG"
        Me.cellKG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellKG.Weight = 0.06
        '
        'cellMarking
        '
        Me.cellMarking.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellMarking.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Marking")})
        Me.cellMarking.Name = "cellMarking"
        Me.cellMarking.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellMarking.StylePriority.UseBorders = False
        Me.cellMarking.StylePriority.UseTextAlignment = False
        Me.cellMarking.Text = "Marking"
        Me.cellMarking.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellMarking.Weight = 0.1
        '
        'cellPCS
        '
        Me.cellPCS.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellPCS.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.PCS")})
        Me.cellPCS.Name = "cellPCS"
        Me.cellPCS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellPCS.StylePriority.UseBorders = False
        Me.cellPCS.StylePriority.UseTextAlignment = False
        Me.cellPCS.Text = "PCS"
        Me.cellPCS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellPCS.Weight = 0.06
        '
        'cellMT
        '
        Me.cellMT.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellMT.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.MT")})
        Me.cellMT.Name = "cellMT"
        Me.cellMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellMT.StylePriority.UseBorders = False
        Me.cellMT.StylePriority.UseTextAlignment = False
        Me.cellMT.Text = "MT"
        Me.cellMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellMT.Weight = 0.07
        '
        'cellPrevMT
        '
        Me.cellPrevMT.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellPrevMT.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Prev.MT")})
        Me.cellPrevMT.Name = "cellPrevMT"
        Me.cellPrevMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellPrevMT.StylePriority.UseBorders = False
        Me.cellPrevMT.StylePriority.UseTextAlignment = False
        Me.cellPrevMT.Text = "Prev.MT"
        Me.cellPrevMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellPrevMT.Weight = 0.07
        '
        'cellDiff
        '
        Me.cellDiff.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellDiff.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Diff")})
        Me.cellDiff.Name = "cellDiff"
        Me.cellDiff.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellDiff.StylePriority.UseBorders = False
        Me.cellDiff.StylePriority.UseTextAlignment = False
        Me.cellDiff.Text = "Diff"
        Me.cellDiff.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellDiff.Weight = 0.06
        '
        'cellBatchCode
        '
        Me.cellBatchCode.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellBatchCode.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Batch Code")})
        Me.cellBatchCode.Name = "cellBatchCode"
        Me.cellBatchCode.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellBatchCode.StylePriority.UseBorders = False
        Me.cellBatchCode.StylePriority.UseTextAlignment = False
        Me.cellBatchCode.Text = "Batch Code"
        Me.cellBatchCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellBatchCode.Weight = 0.09
        '
        'cellRemarks
        '
        Me.cellRemarks.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellRemarks.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Remarks")})
        Me.cellRemarks.Name = "cellRemarks"
        Me.cellRemarks.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellRemarks.StylePriority.UseBorders = False
        Me.cellRemarks.StylePriority.UseTextAlignment = False
        Me.cellRemarks.Text = "Remarks"
        Me.cellRemarks.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellRemarks.Weight = 0.1
        '
        'cellExpiryDate
        '
        Me.cellExpiryDate.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellExpiryDate.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Expiry Date")})
        Me.cellExpiryDate.Name = "cellExpiryDate"
        Me.cellExpiryDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellExpiryDate.StylePriority.UseBorders = False
        Me.cellExpiryDate.StylePriority.UseTextAlignment = False
        Me.cellExpiryDate.Text = "Expiry Date"
        Me.cellExpiryDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellExpiryDate.Weight = 0.08
        '
        'cellLocation
        '
        Me.cellLocation.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellLocation.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Location")})
        Me.cellLocation.Name = "cellLocation"
        Me.cellLocation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellLocation.StylePriority.UseBorders = False
        Me.cellLocation.StylePriority.UseTextAlignment = False
        Me.cellLocation.Text = "Location"
        Me.cellLocation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellLocation.Weight = 0.08
        '
        'cellGroup
        '
        Me.cellGroup.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.cellGroup.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "daily_stock.Group")})
        Me.cellGroup.Name = "cellGroup"
        Me.cellGroup.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellGroup.StylePriority.UseBorders = False
        Me.cellGroup.StylePriority.UseTextAlignment = False
        Me.cellGroup.Text = "Group"
        Me.cellGroup.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGroup.Weight = 0.07
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Location = New System.Drawing.Point(929, 5)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(200, 20)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrPageInfoTotal
        '
        Me.XrPageInfoTotal.Location = New System.Drawing.Point(0, 5)
        Me.XrPageInfoTotal.Name = "XrPageInfoTotal"
        Me.XrPageInfoTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfoTotal.Size = New System.Drawing.Size(100, 20)
        Me.XrPageInfoTotal.StylePriority.UseTextAlignment = False
        Me.XrPageInfoTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfoGrandTotal
        '
        Me.XrPageInfoGrandTotal.Location = New System.Drawing.Point(100, 5)
        Me.XrPageInfoGrandTotal.Name = "XrPageInfoGrandTotal"
        Me.XrPageInfoGrandTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfoGrandTotal.Size = New System.Drawing.Size(150, 20)
        Me.XrPageInfoGrandTotal.StylePriority.UseTextAlignment = False
        Me.XrPageInfoGrandTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblInCaption
        '
        Me.lblInCaption.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblInCaption.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblInCaption.Location = New System.Drawing.Point(0, 10)
        Me.lblInCaption.Name = "lblInCaption"
        Me.lblInCaption.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblInCaption.Size = New System.Drawing.Size(220, 20)
        Me.lblInCaption.StylePriority.UseBorders = False
        Me.lblInCaption.StylePriority.UseFont = False
        Me.lblInCaption.StylePriority.UseTextAlignment = False
        Me.lblInCaption.Text = "IN"
        Me.lblInCaption.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblInPCS
        '
        Me.lblInPCS.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblInPCS.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblInPCS.Location = New System.Drawing.Point(220, 10)
        Me.lblInPCS.Name = "lblInPCS"
        Me.lblInPCS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblInPCS.Size = New System.Drawing.Size(120, 20)
        Me.lblInPCS.StylePriority.UseBorders = False
        Me.lblInPCS.StylePriority.UseFont = False
        Me.lblInPCS.StylePriority.UseTextAlignment = False
        Me.lblInPCS.Text = "PCS"
        Me.lblInPCS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblInMT
        '
        Me.lblInMT.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblInMT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblInMT.Location = New System.Drawing.Point(340, 10)
        Me.lblInMT.Name = "lblInMT"
        Me.lblInMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblInMT.Size = New System.Drawing.Size(120, 20)
        Me.lblInMT.StylePriority.UseBorders = False
        Me.lblInMT.StylePriority.UseFont = False
        Me.lblInMT.StylePriority.UseTextAlignment = False
        Me.lblInMT.Text = "MT"
        Me.lblInMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblOutCaption
        '
        Me.lblOutCaption.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblOutCaption.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOutCaption.Location = New System.Drawing.Point(580, 10)
        Me.lblOutCaption.Name = "lblOutCaption"
        Me.lblOutCaption.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOutCaption.Size = New System.Drawing.Size(220, 20)
        Me.lblOutCaption.StylePriority.UseBorders = False
        Me.lblOutCaption.StylePriority.UseFont = False
        Me.lblOutCaption.StylePriority.UseTextAlignment = False
        Me.lblOutCaption.Text = "OUT"
        Me.lblOutCaption.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblOutPCS
        '
        Me.lblOutPCS.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblOutPCS.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOutPCS.Location = New System.Drawing.Point(800, 10)
        Me.lblOutPCS.Name = "lblOutPCS"
        Me.lblOutPCS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOutPCS.Size = New System.Drawing.Size(120, 20)
        Me.lblOutPCS.StylePriority.UseBorders = False
        Me.lblOutPCS.StylePriority.UseFont = False
        Me.lblOutPCS.StylePriority.UseTextAlignment = False
        Me.lblOutPCS.Text = "PCS"
        Me.lblOutPCS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblOutMT
        '
        Me.lblOutMT.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblOutMT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOutMT.Location = New System.Drawing.Point(920, 10)
        Me.lblOutMT.Name = "lblOutMT"
        Me.lblOutMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOutMT.Size = New System.Drawing.Size(120, 20)
        Me.lblOutMT.StylePriority.UseBorders = False
        Me.lblOutMT.StylePriority.UseFont = False
        Me.lblOutMT.StylePriority.UseTextAlignment = False
        Me.lblOutMT.Text = "MT"
        Me.lblOutMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblPD
        '
        Me.lblPD.Location = New System.Drawing.Point(0, 30)
        Me.lblPD.Name = "lblPD"
        Me.lblPD.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPD.Size = New System.Drawing.Size(220, 20)
        Me.lblPD.StylePriority.UseTextAlignment = False
        Me.lblPD.Text = "Production (001)"
        Me.lblPD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblPDQty
        '
        Me.XrLblPDQty.Location = New System.Drawing.Point(220, 30)
        Me.XrLblPDQty.Name = "XrLblPDQty"
        Me.XrLblPDQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblPDQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblPDQty.StylePriority.UseTextAlignment = False
        Me.XrLblPDQty.Text = "0"
        Me.XrLblPDQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblPDMT
        '
        Me.XrLblPDMT.Location = New System.Drawing.Point(340, 30)
        Me.XrLblPDMT.Name = "XrLblPDMT"
        Me.XrLblPDMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblPDMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblPDMT.StylePriority.UseTextAlignment = False
        Me.XrLblPDMT.Text = "0.00"
        Me.XrLblPDMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblRtnIn
        '
        Me.lblRtnIn.Location = New System.Drawing.Point(0, 50)
        Me.lblRtnIn.Name = "lblRtnIn"
        Me.lblRtnIn.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRtnIn.Size = New System.Drawing.Size(220, 20)
        Me.lblRtnIn.StylePriority.UseTextAlignment = False
        Me.lblRtnIn.Text = "Return In (002)"
        Me.lblRtnIn.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblRtnInQty
        '
        Me.XrLblRtnInQty.Location = New System.Drawing.Point(220, 50)
        Me.XrLblRtnInQty.Name = "XrLblRtnInQty"
        Me.XrLblRtnInQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblRtnInQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblRtnInQty.StylePriority.UseTextAlignment = False
        Me.XrLblRtnInQty.Text = "0"
        Me.XrLblRtnInQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblRtnInMT
        '
        Me.XrLblRtnInMT.Location = New System.Drawing.Point(340, 50)
        Me.XrLblRtnInMT.Name = "XrLblRtnInMT"
        Me.XrLblRtnInMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblRtnInMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblRtnInMT.StylePriority.UseTextAlignment = False
        Me.XrLblRtnInMT.Text = "0.00"
        Me.XrLblRtnInMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel28
        '
        Me.XrLabel28.Location = New System.Drawing.Point(0, 70)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.Size = New System.Drawing.Size(220, 20)
        Me.XrLabel28.StylePriority.UseTextAlignment = False
        Me.XrLabel28.Text = "Correction In"
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblCorrectionInQty
        '
        Me.XrLblCorrectionInQty.Location = New System.Drawing.Point(220, 70)
        Me.XrLblCorrectionInQty.Name = "XrLblCorrectionInQty"
        Me.XrLblCorrectionInQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblCorrectionInQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblCorrectionInQty.StylePriority.UseTextAlignment = False
        Me.XrLblCorrectionInQty.Text = "0"
        Me.XrLblCorrectionInQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblCorrectionInMT
        '
        Me.XrLblCorrectionInMT.Location = New System.Drawing.Point(340, 70)
        Me.XrLblCorrectionInMT.Name = "XrLblCorrectionInMT"
        Me.XrLblCorrectionInMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblCorrectionInMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblCorrectionInMT.StylePriority.UseTextAlignment = False
        Me.XrLblCorrectionInMT.Text = "0.00"
        Me.XrLblCorrectionInMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblSubTotalIn
        '
        Me.lblSubTotalIn.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblSubTotalIn.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSubTotalIn.Location = New System.Drawing.Point(0, 90)
        Me.lblSubTotalIn.Name = "lblSubTotalIn"
        Me.lblSubTotalIn.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSubTotalIn.Size = New System.Drawing.Size(220, 20)
        Me.lblSubTotalIn.StylePriority.UseBorders = False
        Me.lblSubTotalIn.StylePriority.UseFont = False
        Me.lblSubTotalIn.StylePriority.UseTextAlignment = False
        Me.lblSubTotalIn.Text = "Sub Total In"
        Me.lblSubTotalIn.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblSubTotalInQty
        '
        Me.XrLblSubTotalInQty.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLblSubTotalInQty.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLblSubTotalInQty.Location = New System.Drawing.Point(220, 90)
        Me.XrLblSubTotalInQty.Name = "XrLblSubTotalInQty"
        Me.XrLblSubTotalInQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblSubTotalInQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblSubTotalInQty.StylePriority.UseBorders = False
        Me.XrLblSubTotalInQty.StylePriority.UseFont = False
        Me.XrLblSubTotalInQty.StylePriority.UseTextAlignment = False
        Me.XrLblSubTotalInQty.Text = "0"
        Me.XrLblSubTotalInQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblSubTotalInMT
        '
        Me.XrLblSubTotalInMT.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLblSubTotalInMT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLblSubTotalInMT.Location = New System.Drawing.Point(340, 90)
        Me.XrLblSubTotalInMT.Name = "XrLblSubTotalInMT"
        Me.XrLblSubTotalInMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblSubTotalInMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblSubTotalInMT.StylePriority.UseBorders = False
        Me.XrLblSubTotalInMT.StylePriority.UseFont = False
        Me.XrLblSubTotalInMT.StylePriority.UseTextAlignment = False
        Me.XrLblSubTotalInMT.Text = "0.00"
        Me.XrLblSubTotalInMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblDesp
        '
        Me.lblDesp.Location = New System.Drawing.Point(580, 30)
        Me.lblDesp.Name = "lblDesp"
        Me.lblDesp.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDesp.Size = New System.Drawing.Size(220, 20)
        Me.lblDesp.StylePriority.UseTextAlignment = False
        Me.lblDesp.Text = "Despatch (003)"
        Me.lblDesp.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblDespQty
        '
        Me.XrLblDespQty.Location = New System.Drawing.Point(800, 30)
        Me.XrLblDespQty.Name = "XrLblDespQty"
        Me.XrLblDespQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblDespQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblDespQty.StylePriority.UseTextAlignment = False
        Me.XrLblDespQty.Text = "0"
        Me.XrLblDespQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblDespMT
        '
        Me.XrLblDespMT.Location = New System.Drawing.Point(920, 30)
        Me.XrLblDespMT.Name = "XrLblDespMT"
        Me.XrLblDespMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblDespMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblDespMT.StylePriority.UseTextAlignment = False
        Me.XrLblDespMT.Text = "0.00"
        Me.XrLblDespMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblRtnOut
        '
        Me.lblRtnOut.Location = New System.Drawing.Point(580, 50)
        Me.lblRtnOut.Name = "lblRtnOut"
        Me.lblRtnOut.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRtnOut.Size = New System.Drawing.Size(220, 20)
        Me.lblRtnOut.StylePriority.UseTextAlignment = False
        Me.lblRtnOut.Text = "Return Out (004)"
        Me.lblRtnOut.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblRtnOutQty
        '
        Me.XrLblRtnOutQty.Location = New System.Drawing.Point(800, 50)
        Me.XrLblRtnOutQty.Name = "XrLblRtnOutQty"
        Me.XrLblRtnOutQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblRtnOutQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblRtnOutQty.StylePriority.UseTextAlignment = False
        Me.XrLblRtnOutQty.Text = "0"
        Me.XrLblRtnOutQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblRtnOutMT
        '
        Me.XrLblRtnOutMT.Location = New System.Drawing.Point(920, 50)
        Me.XrLblRtnOutMT.Name = "XrLblRtnOutMT"
        Me.XrLblRtnOutMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblRtnOutMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblRtnOutMT.StylePriority.UseTextAlignment = False
        Me.XrLblRtnOutMT.Text = "0.00"
        Me.XrLblRtnOutMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblSample
        '
        Me.lblSample.Location = New System.Drawing.Point(580, 70)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSample.Size = New System.Drawing.Size(220, 20)
        Me.lblSample.StylePriority.UseTextAlignment = False
        Me.lblSample.Text = "Sample (005)"
        Me.lblSample.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblSampleQty
        '
        Me.XrLblSampleQty.Location = New System.Drawing.Point(800, 70)
        Me.XrLblSampleQty.Name = "XrLblSampleQty"
        Me.XrLblSampleQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblSampleQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblSampleQty.StylePriority.UseTextAlignment = False
        Me.XrLblSampleQty.Text = "0"
        Me.XrLblSampleQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblSampleMT
        '
        Me.XrLblSampleMT.Location = New System.Drawing.Point(920, 70)
        Me.XrLblSampleMT.Name = "XrLblSampleMT"
        Me.XrLblSampleMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblSampleMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblSampleMT.StylePriority.UseTextAlignment = False
        Me.XrLblSampleMT.Text = "0.00"
        Me.XrLblSampleMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel20
        '
        Me.XrLabel20.Location = New System.Drawing.Point(580, 90)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.Size = New System.Drawing.Size(220, 20)
        Me.XrLabel20.StylePriority.UseTextAlignment = False
        Me.XrLabel20.Text = "Correction Out"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblCorrectionOutQty
        '
        Me.XrLblCorrectionOutQty.Location = New System.Drawing.Point(800, 90)
        Me.XrLblCorrectionOutQty.Name = "XrLblCorrectionOutQty"
        Me.XrLblCorrectionOutQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblCorrectionOutQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblCorrectionOutQty.StylePriority.UseTextAlignment = False
        Me.XrLblCorrectionOutQty.Text = "0"
        Me.XrLblCorrectionOutQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblCorrectionOutMT
        '
        Me.XrLblCorrectionOutMT.Location = New System.Drawing.Point(920, 90)
        Me.XrLblCorrectionOutMT.Name = "XrLblCorrectionOutMT"
        Me.XrLblCorrectionOutMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblCorrectionOutMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblCorrectionOutMT.StylePriority.UseTextAlignment = False
        Me.XrLblCorrectionOutMT.Text = "0.00"
        Me.XrLblCorrectionOutMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblSubTotalOut
        '
        Me.lblSubTotalOut.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblSubTotalOut.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSubTotalOut.Location = New System.Drawing.Point(580, 110)
        Me.lblSubTotalOut.Name = "lblSubTotalOut"
        Me.lblSubTotalOut.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSubTotalOut.Size = New System.Drawing.Size(220, 20)
        Me.lblSubTotalOut.StylePriority.UseBorders = False
        Me.lblSubTotalOut.StylePriority.UseFont = False
        Me.lblSubTotalOut.StylePriority.UseTextAlignment = False
        Me.lblSubTotalOut.Text = "Sub Total Out"
        Me.lblSubTotalOut.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblSubTotalOutQty
        '
        Me.XrLblSubTotalOutQty.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLblSubTotalOutQty.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLblSubTotalOutQty.Location = New System.Drawing.Point(800, 110)
        Me.XrLblSubTotalOutQty.Name = "XrLblSubTotalOutQty"
        Me.XrLblSubTotalOutQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblSubTotalOutQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblSubTotalOutQty.StylePriority.UseBorders = False
        Me.XrLblSubTotalOutQty.StylePriority.UseFont = False
        Me.XrLblSubTotalOutQty.StylePriority.UseTextAlignment = False
        Me.XrLblSubTotalOutQty.Text = "0"
        Me.XrLblSubTotalOutQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblSubTotalOutMT
        '
        Me.XrLblSubTotalOutMT.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLblSubTotalOutMT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLblSubTotalOutMT.Location = New System.Drawing.Point(920, 110)
        Me.XrLblSubTotalOutMT.Name = "XrLblSubTotalOutMT"
        Me.XrLblSubTotalOutMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblSubTotalOutMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblSubTotalOutMT.StylePriority.UseBorders = False
        Me.XrLblSubTotalOutMT.StylePriority.UseFont = False
        Me.XrLblSubTotalOutMT.StylePriority.UseTextAlignment = False
        Me.XrLblSubTotalOutMT.Text = "0.00"
        Me.XrLblSubTotalOutMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblNet
        '
        Me.lblNet.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblNet.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNet.Location = New System.Drawing.Point(0, 140)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNet.Size = New System.Drawing.Size(220, 20)
        Me.lblNet.StylePriority.UseBorders = False
        Me.lblNet.StylePriority.UseFont = False
        Me.lblNet.StylePriority.UseTextAlignment = False
        Me.lblNet.Text = "Net"
        Me.lblNet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLblTotalQty
        '
        Me.XrLblTotalQty.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLblTotalQty.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLblTotalQty.Location = New System.Drawing.Point(220, 140)
        Me.XrLblTotalQty.Name = "XrLblTotalQty"
        Me.XrLblTotalQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblTotalQty.Size = New System.Drawing.Size(120, 20)
        Me.XrLblTotalQty.StylePriority.UseBorders = False
        Me.XrLblTotalQty.StylePriority.UseFont = False
        Me.XrLblTotalQty.StylePriority.UseTextAlignment = False
        Me.XrLblTotalQty.Text = "0"
        Me.XrLblTotalQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLblTotalMT
        '
        Me.XrLblTotalMT.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLblTotalMT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLblTotalMT.Location = New System.Drawing.Point(340, 140)
        Me.XrLblTotalMT.Name = "XrLblTotalMT"
        Me.XrLblTotalMT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLblTotalMT.Size = New System.Drawing.Size(120, 20)
        Me.XrLblTotalMT.StylePriority.UseBorders = False
        Me.XrLblTotalMT.StylePriority.UseFont = False
        Me.XrLblTotalMT.StylePriority.UseTextAlignment = False
        Me.XrLblTotalMT.Text = "0.00"
        Me.XrLblTotalMT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrControlStyle1
        '
        Me.XrControlStyle1.Name = "XrControlStyle1"
        '
        'XtraReportDailyStock
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.ReportHeader, Me.ReportFooter})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
        Me.Name = "XtraReportDailyStock"
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.1"
        CType(Me.tblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDepartment As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateCaption As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroupCaption As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroup As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tblHeader As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tblHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblHdrProduct As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrKG As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrMarking As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrPCS As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrMT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrPrevMT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrDiff As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrBatchCode As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrRemarks As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrExpiryDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrLocation As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblHdrGroup As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblDetail As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tblDetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellProduct As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellKG As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellMarking As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellPCS As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellMT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellPrevMT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellDiff As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellBatchCode As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellRemarks As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellExpiryDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellLocation As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGroup As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblInCaption As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInPCS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOutCaption As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOutPCS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOutMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPD As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblPDQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblPDMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRtnIn As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblRtnInQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblRtnInMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSubTotalIn As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblSubTotalInQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblSubTotalInMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDesp As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblDespQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblDespMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRtnOut As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblRtnOutQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblRtnOutMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSample As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblSampleQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblSampleMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSubTotalOut As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblSubTotalOutQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblSubTotalOutMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblTotalQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblTotalMT As DevExpress.XtraReports.UI.XRLabel

    Friend WithEvents XrPageInfoTotal As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfoGrandTotal As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblCorrectionOutMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblCorrectionOutQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblCorrectionInQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLblCorrectionInMT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControlStyle1 As DevExpress.XtraReports.UI.XRControlStyle
End Class
