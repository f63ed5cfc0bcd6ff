''' <summary>Opens the custom report window with the settings of App.config, as the stock card program does.</summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Dim settings = ConfigurationManager.AppSettings
        Dim form As New Chronos.EStockCard.CustomReport.XtraFrmMain(settings("ConnectionString"), CInt(settings("CompanyId")), settings("UserName"), settings("PersonName"), CInt(settings("Decimals")))
        AddHandler form.customizeReportClose, Sub(sender As Object, e As EventArgs) Console.WriteLine("custom report window closed")
        Application.Run(form)
    End Sub
End Module
