' Loads report data into a grid, formats it, and saves each user's grid layout and print-preview
' settings to files under the application data folder. InitReport gets the data, binds a view,
' fills the columns, applies the skin and number formats, and then restores any saved layout.
' ApplyFormat attaches handlers that write the layout back whenever a column is resized or
' dropped. Saving and restoring each build the same file name from the view name, report key,
' user, company and package module. ShowPrintPreview loads margins, orientation and paper from an
' XML file named by report type, shows the preview, and then writes the current settings back to
' that file. m_reportNameselected is set by InitReport and read by the save handlers, so
' InitReport has to run before any layout is saved under the right key.
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports System.Xml
Imports System.Text
Imports System.IO

Public Class XtraUserCtrlGridControl
    ''' <summary>
    ''' Layout key for the current report, set only when InitReport matches a case; until then the
    ''' saved layout file name has no report key in it.
    ''' </summary>
    Dim m_reportNameselected As String
    ''' <summary>
    ''' Set by ShowPrintPreview; m_strReportName is printed in the page header, and m_strReportType
    ''' is part of the preview-settings file name.
    ''' </summary>
    Private m_strReportName As String = String.Empty
    Private m_strReportType As String = String.Empty
    ''' <summary>
    ''' Only General.ReportName.InventoryHist is handled; any other value leaves the grid and the
    ''' layout key unchanged; strFilter is passed on to clsReport.GetInventoryHist.
    ''' </summary>
    Public Sub InitReport(ByVal _ReportName As Object, ByVal strFilter As String)
        Select Case CType(_ReportName, General.ReportName)
            Case General.ReportName.InventoryHist
                m_reportNameselected = "RptInventoryHistory"
                Dim dtsource As DataSet = clsReport.GetInventoryHist(strFilter)
                Dim dvMngr As New DataViewManager(dtsource)
                Dim dv As DataView = dvMngr.CreateDataView(dtsource.Tables(0))
                ' The column is removed from the underlying DataTable itself, before the columns
                ' are filled, so the grid never creates a column for it.
                If dv.Table.Columns.Contains("Company ID") Then dv.Table.Columns.Remove("Company ID")
                gc.DataSource = dv
                ' Columns must exist before ApplyFormat looks them up by name, so this has to
                ' follow the DataSource assignment.
                gv.PopulateColumns()
                ApplyDefaultSkinGridView(gv, gc)
                ApplyFormat(gv)
                ' Restoring comes last so saved widths and order override the defaults set just
                ' above.
                RestoreGridLayout(gv, m_reportNameselected, g_username, g_companyID)
        End Select
    End Sub
    Public Sub ApplyFormat(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim col As DevExpress.XtraGrid.Columns.GridColumn
        ' Handlers are removed before they are added, so calling this again does not attach them
        ' twice and save the layout twice per event.
        RemoveHandler gv.ColumnWidthChanged, AddressOf Handler_ColumnWidthChanged
        RemoveHandler gv.DragObjectDrop, AddressOf Handler_DragObjectDrop
        AddHandler gv.ColumnWidthChanged, AddressOf Handler_ColumnWidthChanged
        AddHandler gv.DragObjectDrop, AddressOf Handler_DragObjectDrop
        gv.OptionsView.ShowFooter = True
        gv.OptionsView.ShowAutoFilterRow = True
        gv.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        For Each col In gv.Columns
            col.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap
        Next

        Dim dc As DataColumn
        ' Reads the column types from the control's own gc binding, which must be a DataView,
        ' rather than from the gv parameter.
        For Each dc In CType(gc.DataSource, DataView).Table.Columns
            ' Only Double, Integer and Decimal columns get two-decimal display and a footer sum,
            ' e.g. 1234.5 shows as 1,234.50; Long, Single and other types are left unformatted.
            If dc.DataType Is GetType(Double) Or dc.DataType Is GetType(Integer) Or dc.DataType Is GetType(Decimal) Then

                gv.Columns(dc.ColumnName).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                gv.Columns(dc.ColumnName).DisplayFormat.FormatString = "{0:n2}"
                gv.Columns(dc.ColumnName).SummaryItem.FieldName = dc.ColumnName
                gv.Columns(dc.ColumnName).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                gv.Columns(dc.ColumnName).SummaryItem.DisplayFormat = "{0:n2}"
            End If
        Next

    End Sub
    Public Sub ApplyDefaultSkinGridView(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, Optional ByVal Grid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal CloseIndicatorRow As Boolean = False, Optional ByVal SmallFontForRow As Boolean = False)
        View.PaintStyleName = "Skin"
        View.Appearance.EvenRow.BackColor = Color.White
        View.Appearance.OddRow.BackColor = Color.White

        View.ColumnPanelRowHeight = 32
        View.RowHeight = 25
        ' A blank or missing package module is set to "FULL" here, and that global value also ends
        ' up in the layout file names.
        If PackageModule Is Nothing OrElse PackageModule.ToString.Trim = "" Then
            PackageModule = "FULL"
        End If
        ' Any package value other than these four leaves the empty-area colors as the skin sets
        ' them.
        Select Case PackageModule
            Case "WH", "FULL"
                View.Appearance.Empty.BackColor = Color.White
                View.Appearance.Empty.BackColor2 = Color.White
            Case "SALE", "RPT"
                View.Appearance.Empty.BackColor = Color.WhiteSmoke
                View.Appearance.Empty.BackColor2 = Color.WhiteSmoke
        End Select
        
        ' Selected, focused and selection-hidden rows all use the same pale yellow, so the
        ' highlight looks the same when the grid loses focus.
        View.Appearance.SelectedRow.BackColor = Color.FromArgb(255, 255, 192)
        View.Appearance.SelectedRow.ForeColor = Color.Black

        View.Appearance.FocusedRow.BackColor = Color.FromArgb(255, 255, 192)
        View.Appearance.FocusedRow.ForeColor = Color.Black

        View.Appearance.HideSelectionRow.BackColor = Color.FromArgb(255, 255, 192)
        View.Appearance.HideSelectionRow.ForeColor = Color.Black

        ' The indicator is only ever hidden here; passing False does not turn it back on.
        If CloseIndicatorRow = True Then
            View.OptionsView.ShowIndicator = False
        End If
    End Sub
    Private Sub Handler_DragObjectDrop(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.DragObjectDropEventArgs)
        ' Only column drops, such as reordering or hiding a column, save the layout; other dragged
        ' objects are ignored.
        If TypeOf e.DragObject Is DevExpress.XtraGrid.Columns.GridColumn Then
            ' Saves gv and the stored report key, not the sender, so this handler only fits this
            ' control's own view.
            SaveGridLayout(gv, m_reportNameselected, g_username, g_companyID)
        End If
    End Sub
    Private Sub Handler_ColumnWidthChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ColumnEventArgs)
        ' Every width change writes the whole layout file again.
        If TypeOf e.Column Is DevExpress.XtraGrid.Columns.GridColumn Then
            SaveGridLayout(gv, m_reportNameselected, g_username, g_companyID)
        End If
    End Sub


    'this method save the user and table layout of the grid view, that user have customize.
    Public Sub SaveGridLayout(ByRef gridview As DevExpress.XtraGrid.Views.Grid.GridView, ByVal TableName As String, ByVal UserID As String, ByVal CompanyID As Integer)
        Try

            ' The folder is created first so that the FileStream below can open the file.
            If My.Computer.FileSystem.DirectoryExists(g_ApplicationData & "\layout") = False Then
                My.Computer.FileSystem.CreateDirectory(g_ApplicationData & "\layout")
            End If
            Dim sFile As String = String.Empty
            ' Parts are joined with no separator, e.g. view "gv", key "RptInventoryHistory", user
            ' "admin", company 3 and module FULL give "gvRptInventoryHistoryadmin3_FULL";
            ' RestoreGridLayout has to build the same string.
            sFile = g_ApplicationData & "\layout\" & gridview.Name & TableName & UserID & CompanyID.ToString() & "_" & PackageModule
            Dim fs As FileStream
            ' FileMode.Create replaces any earlier layout file for this key.
            fs = New FileStream(sFile, FileMode.Create)
            gridview.SaveLayoutToStream(fs)
            fs.Close()
            fs.Dispose()
            fs = Nothing
        Catch ex As UnauthorizedAccessException
            ' Only access and I/O errors are caught and shown; any other exception goes up to the
            ' event handler.
            MsgBox(ex.Message)
        Catch ex As System.IO.IOException
            MsgBox(ex.Message)
        End Try
    End Sub

    'this method restore the table layout of the grid view, that user have customize.
    Public Sub RestoreGridLayout(ByRef GridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal TableName As String, ByVal UserID As String, ByVal CompanyID As Integer)
        Dim sFile As String = String.Empty
        ' Must match the name built in SaveGridLayout exactly, or the saved layout is never found.
        sFile = g_ApplicationData & "\layout\" & GridView.Name & TableName & UserID & CompanyID.ToString() & "_" & PackageModule

        Dim fs As FileStream
        ' With no saved file, the view keeps the formatting just applied.
        If File.Exists(sFile) = True Then
            fs = New FileStream(sFile, FileMode.Open)
            GridView.RestoreLayoutFromStream(fs)
            fs.Close()
            fs.Dispose()
            fs = Nothing
            ' Header wrapping is set again after the restore, so it holds whatever header options
            ' the saved layout carries.
            If GridView.Columns.Count > 0 Then
                For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView.Columns
                    col.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap
                Next

            End If
        End If

    End Sub

    ''' <summary>
    ''' The link's current values are the defaults, so a missing XML child keeps that setting;
    ''' returns False, leaving the link unchanged, when the file is missing or cannot be parsed.
    ''' </summary>
    Public Function RestorePreviewSetting(ByVal FileName As String, ByVal link As DevExpress.XtraPrinting.PrintableComponentLink, ByVal strReportName As String) As Boolean
        Dim margin As String = CStr(link.Margins.Bottom)
        Dim topmargin As String = CStr(link.Margins.Top)
        Dim rightmargin As String = CStr(link.Margins.Right)
        Dim leftmargin As String = CStr(link.Margins.Left)

        Dim landscape As String = CStr(link.Landscape)
        ' Paper kind is kept as the enum's integer text, the same form SavePreviewSetting writes.
        Dim PaperKind As String = CInt(link.PaperKind)
        If (File.Exists(FileName) = False) Then
            Return False
        End If


        Try
            Dim child As XmlNode
            Dim doc As XmlDocument = New XmlDocument()
            ' With no resolver, the document loads without fetching external DTDs or entities.
            doc.XmlResolver = Nothing
            doc.Load(FileName)
            If doc Is Nothing Then
                Return False
            End If
            Dim nodelist As XmlNodeList = doc.SelectNodes("/main")
            If nodelist Is Nothing = False Then
                For Each child In nodelist
                    ' Children are read by position, not by name, so their order must stay bottom,
                    ' top, right, left, landscape, paper kind, as SavePreviewSetting writes them.
                    If (Not (child.ChildNodes.Item(0) Is Nothing)) Then

                        margin = child.ChildNodes.Item(0).InnerText
                    End If
                    If (Not (child.ChildNodes.Item(1) Is Nothing)) Then

                        topmargin = child.ChildNodes.Item(1).InnerText

                    End If
                    If (Not (child.ChildNodes.Item(2) Is Nothing)) Then

                        rightmargin = child.ChildNodes.Item(2).InnerText

                    End If
                    If (Not (child.ChildNodes.Item(3) Is Nothing)) Then

                        leftmargin = child.ChildNodes.Item(3).InnerText
                    End If
                    If (Not (child.ChildNodes.Item(4) Is Nothing)) Then

                        landscape = child.ChildNodes.Item(4).InnerText
                    End If
                    If (Not (child.ChildNodes.Item(5) Is Nothing)) Then

                        PaperKind = child.ChildNodes.Item(5).InnerText
                    End If
                    child = Nothing
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try

        ' These conversions are outside the Try, so text that is not numeric or boolean throws to
        ' the caller instead of returning False.
        link.Margins.Bottom = CInt(margin)


        link.Margins.Top = CInt(topmargin)


        link.Margins.Right = CInt(rightmargin)


        link.Margins.Left = CInt(leftmargin)


        link.Landscape = CBool(landscape)

        link.PaperKind = CInt(PaperKind)
        Return True

    End Function
    Public Sub SavePreviewSetting(ByVal link As DevExpress.XtraPrinting.PrintableComponentLink, ByVal strReportName As String)
        Dim margin As Integer = link.Margins.Bottom
        Dim topmargin As Integer = link.Margins.Top
        Dim rightmargin As Integer = link.Margins.Right
        Dim leftmargin As Integer = link.Margins.Left

        Dim landcape As Boolean = link.Landscape
        Dim PaperKind As System.Drawing.Printing.PaperKind = link.PaperKind

        Try

            Dim enc As Encoding = System.Text.Encoding.UTF8

            If My.Computer.FileSystem.DirectoryExists(g_ApplicationData & "\latest_layout") = False Then
                My.Computer.FileSystem.CreateDirectory(g_ApplicationData & "\latest_layout")
            End If
            ' The file name uses the strReportName argument, which ShowPrintPreview passes the
            ' report type to, so it matches the restore path; an existing file is overwritten.
            Dim writer As New XmlTextWriter(g_ApplicationData + "\latest_layout\LatestPreviewSetting_" & strReportName & "_" & g_username & "_" & g_companyID.ToString() & ".xml", enc)
            writer.WriteStartDocument()
            writer.WriteStartElement("main")
            writer.WriteStartElement("margin_bottom")
            writer.WriteString(margin)
            writer.WriteEndElement()
            writer.WriteStartElement("margin_top")
            writer.WriteString(topmargin)
            writer.WriteEndElement()
            writer.WriteStartElement("margin_right")
            writer.WriteString(rightmargin)
            writer.WriteEndElement()
            writer.WriteStartElement("margin_left")
            writer.WriteString(leftmargin)
            writer.WriteEndElement()
            writer.WriteStartElement("Landscape")
            ' Booleans are written as "True" or "False", which CBool reads back.
            writer.WriteString(landcape)
            writer.WriteEndElement()
            writer.WriteStartElement("Paperkind")
            ' The enum converts to its number, e.g. PaperKind.A4 is written as "9".
            writer.WriteString(PaperKind)
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Flush()
            writer.Close()
            writer = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub ShowPrintPreview(ByRef GridControl As DevExpress.XtraGrid.GridControl, _
                                ByVal strReportName As String, _
                                ByVal strReportType As String, _
                                Optional ByVal PrintDetailForSelectedExpandedRow As Boolean = False, _
                                Optional ByVal PrintAll As Boolean = False)
        m_strReportName = strReportName
        m_strReportType = strReportType

        Dim printSystem As New PrintingSystem()
        Dim link As New PrintableComponentLink(printSystem)
        link.Component = GridControl
        ' Print options are set only on the first view; PrintAll expands every detail row in the
        ' printout.
        If GridControl.Views.Count > 0 Then
            DirectCast(GridControl.Views(0), DevExpress.XtraGrid.Views.Grid.GridView).OptionsPrint.PrintDetails = True
            DirectCast(GridControl.Views(0), DevExpress.XtraGrid.Views.Grid.GridView).OptionsPrint.ExpandAllDetails = PrintAll
        End If
        ' The return value is ignored, so on a first print the link keeps its own defaults.
        RestorePreviewSetting(g_ApplicationData & "\latest_layout\LatestPreviewSetting_" + strReportType & "_" & g_username & "_" & g_companyID.ToString() & ".xml", link, strReportType)

        ' Set page headers and footers. 

        ' Load an image and add it to the collection of Images. 

        Dim logo As Image = getCompanyLogo(g_companyID)

        ' The logo is image 0, which the "[Image 0]" placeholder in the header refers to.
        link.Images.Add(logo)

        ' Define page headers and footers. 
        Dim printHeaderArea As New PageHeaderArea()
        ' Header: company details on the left, report name in the middle, logo on the right
        printHeaderArea.Content.AddRange(New String() {getCompanyInfo(g_companyID.ToString), m_strReportName, "[Image 0]"})

        Dim printFooterArea As New PageFooterArea()

        ' Footer cells go left, center and right; the empty middle cell keeps the printed-by text
        ' on the right.
        printFooterArea.Content.Add("Page [Page # of Pages #]")
        printFooterArea.Content.Add("")
        printFooterArea.Content.Add("Printed at" + "[Date Printed] " + "[Time Printed]" + " by " & g_username)
        printFooterArea.LineAlignment = BrickAlignment.Center
        link.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(printHeaderArea, printFooterArea)

        ' The document must be created before the preview can show pages.
        link.CreateDocument()
        link.ShowPreviewDialog(Nothing, GridControl.LookAndFeel)
        ' Saved after the dialog closes, so margin or paper changes made in the preview are kept
        ' for the next time.
        SavePreviewSetting(link, m_strReportType)
        link.Dispose()
        printSystem.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the report name centered in a 50-unit band at the top, then a left-aligned two-line
    ''' block for user and print date starting at 45.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(m_strReportName, Color.Black, r, BorderSide.None)

        Dim reportdate As String = "Created User: " + g_username + Chr(13) + Chr(10) + _
        "Print Date: " + Format(Now, g_datetimeconst)

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
        e.Graph.Font = New Font("Tahoma", 8, FontStyle.Regular)
        Dim rdate As New RectangleF(0, 45, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(reportdate, Color.Black, rdate, BorderSide.None)
    End Sub

    Private Sub PrintOnPage(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.PrintOnPageEventArgs)
        ' Page indexes start at zero: with 5 pages, pages 0 and 2 are cancelled, page 4 gets the
        ' label text, and pages 1 and 3 print normally.
        If e.PageIndex = e.PageCount - 1 Then
            CType(sender, DevExpress.XtraReports.UI.XRLabel).Text = "The last page!"
        ElseIf e.PageIndex Mod 2 = 0 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub cmdPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreview.Click
        ' "INV010" keys the preview-settings file, while the layout file uses the key that
        ' InitReport set.
        ShowPrintPreview(gc, "Inventory History Summary Report", "INV010")
    End Sub

 
End Class
