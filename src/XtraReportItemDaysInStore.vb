''' <summary>
''' Declares a public class whose body here adds no members.
''' </summary>
Public Class XtraReportItemDaysInStore

End Class
