' Stand-in for DevExpress's PrintableComponentLink: prints a GridControl's visible columns and
' rows, with their display formats and footer sums, under a page header and over a page footer,
' on pages of the paper, orientation and margins set, and shows them in a preview window.
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraPrinting
    Public Class PrintableComponentLink
        Inherits Component

        Private Const RowHeight As Single = 20
        Public ReadOnly Property PrintingSystem As PrintingSystem
        Public ReadOnly Property Images As New List(Of Image)
        Public Property Component As Object
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property Landscape As Boolean
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property PageHeaderFooter As Object

        Public Sub New(ByVal printingSystem As PrintingSystem)
            Me.PrintingSystem = printingSystem
        End Sub

        ' One area's text with its placeholders filled in; [Image n] is drawn by the caller.
        Private Function Fill(ByVal text As String, ByVal pageNo As Integer, ByVal pageCount As Integer) As String
            ' In this stub only these three placeholders are filled. Others that DevExpress also
            ' fills, such as [Page #], [Pages #] or [User Name], print as written.
            Return text.Replace("[Page # of Pages #]", pageNo & " of " & pageCount).Replace("[Date Printed]", Today.ToShortDateString()).Replace("[Time Printed]", Now.ToShortTimeString())
        End Function

        ''' <summary>The image an area's "[Image n]" names; Nothing for other text or an image not added.</summary>
        Private Function ImageOf(ByVal text As String) As Image
            Dim index As Integer
            If text Is Nothing OrElse Not text.StartsWith("[Image ") OrElse Not Integer.TryParse(text.Substring(7).TrimEnd("]"c), index) OrElse index >= Images.Count Then Return Nothing
            Return Images(index)
        End Function

        Private Function AreaHeight(ByVal area As PageArea) As Single
            If area Is Nothing OrElse area.Content.Count = 0 Then Return 0
            Dim lines As Integer = area.Content.Max(Function(c) If(c Is Nothing, 1, c.Split(ControlChars.Lf).Length))
            Dim height As Single = lines * 16 + 8
            If area.Content.Any(Function(c) ImageOf(c) IsNot Nothing) Then height = Math.Max(height, 80)
            Return height
        End Function

        Private Sub DrawArea(ByVal area As PageArea, ByVal page As Page, ByVal top As Single, ByVal height As Single, ByVal pageNo As Integer, ByVal pageCount As Integer)
            If area Is Nothing Then Return
            Dim width As Single = (page.Size.Width - Margins.Left - Margins.Right) / 3
            Dim aligns() As TextAlignment = {TextAlignment.TopLeft, TextAlignment.TopCenter, TextAlignment.TopRight}
            If area.LineAlignment = BrickAlignment.Center Then aligns = {TextAlignment.MiddleLeft, TextAlignment.MiddleCenter, TextAlignment.MiddleRight}
            For i As Integer = 0 To Math.Min(area.Content.Count, 3) - 1
                Dim rect As New RectangleF(Margins.Left + i * width, top, width, height)
                Dim text As String = If(area.Content(i), "")
                Dim img As Image = ImageOf(text)
                If img IsNot Nothing Then
                    Dim scale As Single = Math.Min(width / img.Width, height / img.Height)
                    page.Bricks.Add(New Brick With {.Image = img, .Rect = New RectangleF(rect.Right - img.Width * scale, top, img.Width * scale, img.Height * scale)})
                ElseIf Not text.StartsWith("[Image ") Then
                    page.Bricks.Add(New Brick With {.Rect = rect, .Text = Fill(text, pageNo, pageCount), .Alignment = aligns(i), .Font = New Font("Tahoma", 8)})
                End If
            Next
        End Sub

        ''' <summary>Lays the grid out on pages and hands them to PrintingSystem.</summary>
        Public Sub CreateDocument()
            ' Only a GridControl yields columns here, so any other Component gives one page
            ' holding just the header and footer areas. DevExpress prints any component that
            ' implements IPrintable.
            Dim grid As GridControl = TryCast(Component, GridControl)
            Dim size As SizeF = PaperSizes.SizeOf(PaperKind, Landscape)
            Dim hf As PageHeaderFooter = TryCast(PageHeaderFooter, PageHeaderFooter)
            Dim header As PageArea = If(hf Is Nothing, Nothing, hf.Header)
            Dim footer As PageArea = If(hf Is Nothing, Nothing, hf.Footer)
            Dim headerHeight As Single = AreaHeight(header)
            Dim footerHeight As Single = AreaHeight(footer)
            Dim columns As New List(Of GridColumn)
            Dim rows As DataView = Nothing
            If grid IsNot Nothing AndAlso grid.MainView IsNot Nothing Then
                columns = grid.MainView.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
                rows = grid.Rows
            End If
            Dim contentWidth As Single = size.Width - Margins.Left - Margins.Right
            Dim totalWidth As Single = Math.Max(1, columns.Sum(Function(c) c.Width))
            Dim lines As New List(Of Func(Of GridColumn, String))
            lines.Add(Function(c) c.Caption)
            If rows IsNot Nothing Then
                For Each row As DataRowView In rows
                    Dim r As DataRowView = row
                    lines.Add(Function(c) c.DisplayFormat.GetDisplayText(r(c.FieldName)))
                Next
                If grid.MainView.OptionsView.ShowFooter Then lines.Add(Function(c) c.SummaryText(rows))
            End If

            Dim pages As New List(Of Page)
            Dim page As Page = Nothing
            Dim y As Single = 0
            For i As Integer = 0 To lines.Count - 1
                Dim font As New Font("Tahoma", 8, If(i = 0, FontStyle.Bold, FontStyle.Regular))
                Dim line As Func(Of GridColumn, String) = lines(i)
                ' The header row is as tall as its wrapped captions; a data row stays on one line.
                Dim height As Single = If(i > 0, RowHeight, columns.Select(Function(c) Brick.TextHeight(line(c), font, contentWidth * c.Width / totalWidth - 4, BorderSide.All)).Concat({RowHeight}).Max())
                If page Is Nothing OrElse y + height > size.Height - Margins.Bottom - footerHeight Then
                    page = New Page With {.Size = size}
                    pages.Add(page)
                    y = Margins.Top + headerHeight
                End If
                Dim x As Single = Margins.Left
                For Each col As GridColumn In columns
                    Dim w As Single = contentWidth * col.Width / totalWidth
                    Dim text As String = lines(i)(col)
                    page.Bricks.Add(New Brick With {.Rect = New RectangleF(x, y, w, height), .Text = text, .Borders = BorderSide.All, .Font = font, .Alignment = If(i > 0 AndAlso col.DisplayFormat.FormatType = Utils.FormatType.Numeric, TextAlignment.MiddleRight, TextAlignment.MiddleLeft), .Padding = New PaddingInfo(2, 2, 0, 0, 100), .WordWrap = (i = 0)})
                    x += w
                Next
                y += height
            Next
            For n As Integer = 0 To pages.Count - 1
                DrawArea(header, pages(n), Margins.Top, headerHeight, n + 1, pages.Count)
                DrawArea(footer, pages(n), size.Height - Margins.Bottom - footerHeight, footerHeight, n + 1, pages.Count)
            Next
            PrintingSystem.SetPages(pages)
        End Sub

        ''' <summary>Shows the document in a modal preview window; a change of orientation there builds it again.</summary>
        Public Sub ShowPreviewDialog(ByVal owner As IWin32Window, ByVal lookAndFeel As Object)
            ' lookAndFeel is ignored, and the window offers only paging, zoom, orientation and
            ' closing. DevExpress's preview dialog takes its look from lookAndFeel and can also
            ' print, export and set up the page.
            Using form As New Form With {.Text = "Preview", .Size = New Size(900, 700), .StartPosition = FormStartPosition.CenterParent}
                Dim view As New Control.PrintControl With {.Dock = DockStyle.Fill, .PrintingSystem = PrintingSystem}
                Dim bar As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
                Dim status As New StatusStrip
                Dim pageLabel As New ToolStripStatusLabel With {.Spring = True, .TextAlign = ContentAlignment.MiddleLeft}
                status.Items.Add(pageLabel)
                Dim captions() As String = {"First Page", "Previous Page", "Next Page", "Last Page", "Zoom In", "Zoom Out"}
                Dim commands() As PrintingSystemCommand = {PrintingSystemCommand.ShowFirstPage, PrintingSystemCommand.ShowPrevPage, PrintingSystemCommand.ShowNextPage, PrintingSystemCommand.ShowLastPage, PrintingSystemCommand.ZoomIn, PrintingSystemCommand.ZoomOut}
                For i As Integer = 0 To commands.Length - 1
                    Dim c As PrintingSystemCommand = commands(i)
                    bar.Items.Add(New ToolStripButton(captions(i), Nothing, Sub(s As Object, e As EventArgs) view.ExecCommand(c)))
                Next
                Dim orientation As New ToolStripButton("Landscape") With {.CheckOnClick = True, .Checked = Landscape}
                AddHandler orientation.CheckedChanged, Sub(s As Object, e As EventArgs)
                                                           Landscape = orientation.Checked
                                                           CreateDocument()
                                                       End Sub
                bar.Items.Add(New ToolStripSeparator)
                bar.Items.Add(orientation)
                bar.Items.Add(New ToolStripButton("Close", Nothing, Sub(s As Object, e As EventArgs) form.Close()))
                AddHandler view.StateChanged, Sub(s As Object, e As EventArgs) pageLabel.Text = String.Format("Page {0} of {1}    Zoom Factor: {2}%", view.SelectedPageIndex + 1, view.PageCount, Math.Round(view.Zoom * 100))
                form.Controls.Add(view)
                form.Controls.Add(bar)
                form.Controls.Add(status)
                view.SelectedPageIndex = 0
                form.ShowDialog(owner)
            End Using
        End Sub
    End Class
End Namespace
