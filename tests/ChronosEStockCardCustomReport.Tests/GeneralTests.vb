''' <summary>
''' Two checks that need no database: FixString doubles the single quotes and passes Nothing
''' through, and SelectDistinct on a five-row table holding B, A, B, A, C returns three rows.
''' </summary>
Public Class GeneralTests
    <Fact>
    Public Sub FixStringDoublesQuotesForSqlLiterals()
        Assert.Equal("O''Brien''s", FixString("O'Brien's"))
        Assert.Null(FixString(Nothing))
    End Sub

    <Fact>
    Public Sub SelectDistinctCountsEachValueOnce()
        Dim table As New DataTable("current_inventory_list")
        table.Columns.Add("Product Code", GetType(String))
        For Each code As String In {"B", "A", "B", "A", "C"}
            table.Rows.Add(code)
        Next
        Dim viewer As New XtraUserCtrlReportViewer()
        Assert.Equal(3, viewer.SelectDistinct(table.TableName, table, "Product Code").Rows.Count)
    End Sub
End Class
