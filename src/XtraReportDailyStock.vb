''' <summary>
''' Detail cells are bound to the daily_stock columns in the Designer partial; the summary labels
''' in the report footer are filled by XtraUserCtrlReportViewer.
''' </summary>
Public Class XtraReportDailyStock

End Class
