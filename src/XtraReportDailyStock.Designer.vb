Partial Class XtraReportDailyStock
    Inherits DevExpress.XtraReports.UI.XtraReport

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
