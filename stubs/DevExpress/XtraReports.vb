' Stand-in for DevExpress.XtraReports: a report of bands and controls, bound to the rows of its
' DataMember table, laid out on pages by CreateDocument (report header once, page header and
' footer on every page, one detail band a row, report footer after the last row).
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI
    Public Class PrintOnPageEventArgs
        Inherits EventArgs
        Public ReadOnly Property PageIndex As Integer
        Public ReadOnly Property PageCount As Integer
        Public Property Cancel As Boolean

        Public Sub New(ByVal pageIndex As Integer, ByVal pageCount As Integer)
            Me.PageIndex = pageIndex
            Me.PageCount = pageCount
        End Sub
    End Class

    Public Class StylePriority
        Public Property UseBorders As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UsePadding As Boolean = True
    End Class

    Public Class XRBinding
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public ReadOnly Property FormatString As String

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Me.New(propertyName, dataSource, dataMember, Nothing)
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub

        ''' <summary>The bound column's value in row, formatted; the member is "Column" or "Table.Column".</summary>
        Friend Function Evaluate(ByVal row As DataRow) As String
            If row Is Nothing Then Return ""
            Dim column As String = DataMember
            If Not row.Table.Columns.Contains(column) AndAlso column.StartsWith(row.Table.TableName & ".") Then column = column.Substring(row.Table.TableName.Length + 1)
            Dim value As Object = row(column)
            If value Is DBNull.Value Then Return ""
            If String.IsNullOrEmpty(FormatString) Then Return Convert.ToString(value)
            Return String.Format(FormatString, value)
        End Function
    End Class

    Public Class XRBindingCollection
        Inherits List(Of XRBinding)

        Public Overloads Sub Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Add(propertyName, dataSource, dataMember, Nothing)
        End Sub

        Public Overloads Sub Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            MyBase.Add(New XRBinding(propertyName, dataSource, dataMember, formatString))
        End Sub
    End Class

    Public Class XRControlCollection
        Inherits List(Of XRControl)
    End Class

    Public Class XRControl
        Inherits Component

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Borders As BorderSide = BorderSide.None
        Public Property Font As Font
        Public Property TextAlignment As TextAlignment = TextAlignment.TopLeft
        Public Property Padding As PaddingInfo
        Public Property Multiline As Boolean
        Public Property Weight As Double = 1
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New XRBindingCollection
        Public ReadOnly Property Controls As New XRControlCollection

        Public Property Height As Integer
            Get
                Return Size.Height
            End Get
            Set(ByVal value As Integer)
                Size = New Size(Size.Width, value)
            End Set
        End Property

        ''' <summary>The text for one row: the bound value where Text is bound, else Text.</summary>
        Friend Overridable Function TextFor(ByVal row As DataRow) As String
            Dim binding As XRBinding = DataBindings.Find(Function(b) b.PropertyName = "Text")
            If binding Is Nothing Then Return Text
            Return binding.Evaluate(row)
        End Function

        ''' <summary>The height this control needs for one row in the given width: its own, unless it grows.</summary>
        Friend Overridable Function NeededHeight(ByVal row As DataRow, ByVal report As XtraReport, ByVal width As Single) As Single
            Return Size.Height
        End Function

        ''' <summary>Adds this control's bricks at the given origin, in the rectangle given.</summary>
        Friend Overridable Sub Render(ByVal page As Page, ByVal rect As RectangleF, ByVal row As DataRow, ByVal report As XtraReport)
            page.Bricks.Add(New Brick With {.Rect = rect, .Text = TextFor(row), .Font = If(Font, report.Font), .Alignment = TextAlignment, .Borders = Borders, .Padding = Padding})
        End Sub
    End Class

    ''' <summary>A label or table cell grows to fit its text wrapped in its width; what lies below it in the band moves down.</summary>
    Public Class XRLabel
        Inherits XRControl

        Friend Overrides Function NeededHeight(ByVal row As DataRow, ByVal report As XtraReport, ByVal width As Single) As Single
            Dim text As String = TextFor(row).TrimEnd()
            If text = "" Then Return Size.Height
            Return Math.Max(Size.Height, Brick.TextHeight(text, If(Font, report.Font), width - Padding.Left - Padding.Right, Borders) + Padding.Top + Padding.Bottom)
        End Function
    End Class

    Public Class XRTableCell
        Inherits XRLabel
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public ReadOnly Property Cells As New XRControlCollection
    End Class

    ''' <summary>Rows share the table's height by Weight, cells share the row's width by Weight; a row grows to its tallest cell.</summary>
    Public Class XRTable
        Inherits XRControl
        Implements ISupportInitialize

        Public ReadOnly Property Rows As New XRControlCollection

        ''' <summary>Each cell of a row with its width.</summary>
        Private Function Cells(ByVal tableRow As XRTableRow) As List(Of KeyValuePair(Of XRControl, Single))
            Dim weights As Double = tableRow.Cells.Sum(Function(c) c.Weight)
            Return tableRow.Cells.Select(Function(c) New KeyValuePair(Of XRControl, Single)(c, CSng(Size.Width * c.Weight / weights))).ToList()
        End Function

        Private Function RowHeight(ByVal tableRow As XRTableRow, ByVal row As DataRow, ByVal report As XtraReport) As Single
            Dim share As Single = CSng(Size.Height * tableRow.Weight / Rows.Sum(Function(r) r.Weight))
            Return Cells(tableRow).Select(Function(c) c.Key.NeededHeight(row, report, c.Value)).Concat({share}).Max()
        End Function

        Friend Overrides Function NeededHeight(ByVal row As DataRow, ByVal report As XtraReport, ByVal width As Single) As Single
            Return Rows.Cast(Of XRTableRow).Sum(Function(r) RowHeight(r, row, report))
        End Function

        Friend Overrides Sub Render(ByVal page As Page, ByVal rect As RectangleF, ByVal row As DataRow, ByVal report As XtraReport)
            Dim y As Single = rect.Y
            For Each tableRow As XRTableRow In Rows
                Dim h As Single = RowHeight(tableRow, row, report)
                Dim x As Single = rect.X
                For Each cell In Cells(tableRow)
                    cell.Key.Render(page, New RectangleF(x, y, cell.Value, h), row, report)
                    x += cell.Value
                Next
                y += h
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Shows its Format with {0} the page number and {1} the page count.</summary>
    Public Class XRPageInfo
        Inherits XRControl
        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        Public Property Format As String = ""

        Friend Overrides Sub Render(ByVal page As Page, ByVal rect As RectangleF, ByVal row As DataRow, ByVal report As XtraReport)
            MyBase.Render(page, rect, row, report)
            report.PageNumberBricks.Add(Tuple.Create(page.Bricks.Last(), Me))
        End Sub
    End Class

    Public Class XRPictureBox
        Inherits XRControl
        Public Property Image As Image
        Public Property Sizing As ImageSizeMode = ImageSizeMode.Normal

        Friend Overrides Sub Render(ByVal page As Page, ByVal rect As RectangleF, ByVal row As DataRow, ByVal report As XtraReport)
            If Image Is Nothing Then Return
            Dim r As RectangleF = rect
            If Sizing = ImageSizeMode.AutoSize OrElse Sizing = ImageSizeMode.Normal Then
                r.Size = New SizeF(Image.Width * 100.0F / Image.HorizontalResolution, Image.Height * 100.0F / Image.VerticalResolution)
            End If
            page.Bricks.Add(New Brick With {.Rect = r, .Image = Image})
        End Sub
    End Class

    Public Class XRControlStyle
        Inherits Component
        Public Property Name As String = ""
    End Class

    Public Class Band
        Inherits XRControl
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class BandCollection
        Inherits List(Of Band)
    End Class

    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize

        Friend ReadOnly PageNumberBricks As New List(Of Tuple(Of Brick, XRPageInfo))
        Public ReadOnly Property Bands As New BandCollection
        Public ReadOnly Property PrintingSystem As New PrintingSystem
        Public Property Name As String = ""
        Public Property Version As String = ""
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageWidth As Integer = 850
        Public Property PageHeight As Integer = 1100
        Public Property Landscape As Boolean
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property ShowPreviewMarginLines As Boolean = True
        Public Property Font As New Font("Times New Roman", 9.75F)
        Public Property DataSource As Object
        Public Property DataMember As String = ""

        Private Function BandOf(Of T As Band)() As Band
            Return Bands.Find(Function(b) TypeOf b Is T)
        End Function

        Private ReadOnly Property Rows As List(Of DataRow)
            Get
                Dim table As DataTable = Nothing
                If TypeOf DataSource Is DataSet Then
                    Dim ds As DataSet = CType(DataSource, DataSet)
                    table = If(DataMember <> "" AndAlso ds.Tables.Contains(DataMember), ds.Tables(DataMember), If(ds.Tables.Count > 0, ds.Tables(0), Nothing))
                ElseIf TypeOf DataSource Is DataTable Then
                    table = CType(DataSource, DataTable)
                End If
                If table Is Nothing Then Return New List(Of DataRow)
                Return table.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
            End Get
        End Property

        ''' <summary>Each control's place in the band for this row, and the band's height with grown controls.</summary>
        Private Function LayOut(ByVal band As Band, ByVal row As DataRow, ByRef height As Single) As List(Of KeyValuePair(Of XRControl, RectangleF))
            Dim places As New List(Of KeyValuePair(Of XRControl, RectangleF))
            Dim grown As New List(Of KeyValuePair(Of Single, Single))
            height = band.Height
            For Each control As XRControl In band.Controls.OrderBy(Function(c) c.Location.Y)
                Dim shift As Single = grown.Where(Function(g) control.Location.Y >= g.Key).Sum(Function(g) g.Value)
                Dim h As Single = control.NeededHeight(row, Me, control.Size.Width)
                If h > control.Size.Height Then grown.Add(New KeyValuePair(Of Single, Single)(control.Location.Y + control.Size.Height, h - control.Size.Height))
                places.Add(New KeyValuePair(Of XRControl, RectangleF)(control, New RectangleF(Margins.Left + control.Location.X, control.Location.Y + shift, control.Size.Width, h)))
                height = Math.Max(height, control.Location.Y + shift + h)
            Next
            Return places
        End Function

        Private Function BandHeight(ByVal band As Band, ByVal row As DataRow) As Single
            Dim height As Single
            LayOut(band, row, height)
            Return height
        End Function

        Private Sub RenderBand(ByVal band As Band, ByVal page As Page, ByVal top As Single, ByVal row As DataRow)
            For Each place In LayOut(band, row, Nothing)
                place.Key.Render(page, New RectangleF(place.Value.X, top + place.Value.Y, place.Value.Width, place.Value.Height), row, Me)
            Next
        End Sub

        ''' <summary>Lays the bands out on pages and hands them to PrintingSystem.</summary>
        Public Sub CreateDocument()
            PageNumberBricks.Clear()
            Dim size As New SizeF(PageWidth, PageHeight)
            If Landscape AndAlso size.Width < size.Height Then size = New SizeF(size.Height, size.Width)
            Dim pages As New List(Of Page)
            Dim pageHeader As Band = BandOf(Of PageHeaderBand)()
            Dim pageFooter As Band = BandOf(Of PageFooterBand)()
            Dim footerHeight As Single = If(pageFooter Is Nothing, 0, pageFooter.Height)
            Dim bottom As Single = size.Height - Margins.Bottom - footerHeight
            Dim page As Page = Nothing
            Dim y As Single
            Dim rows As List(Of DataRow) = Me.Rows
            Dim lastRow As DataRow = rows.LastOrDefault()

            Dim reportHeader As Band = BandOf(Of ReportHeaderBand)()
            Dim bodyTop As Single
            ' A new page starts with the page header; the first one has the report header above it.
            Dim newPage As Action = Sub()
                                        page = New Page With {.Size = size}
                                        pages.Add(page)
                                        y = Margins.Top
                                        For Each band As Band In {If(pages.Count = 1, reportHeader, Nothing), pageHeader}
                                            If band Is Nothing Then Continue For
                                            RenderBand(band, page, y, rows.FirstOrDefault())
                                            y += BandHeight(band, rows.FirstOrDefault())
                                        Next
                                        bodyTop = y
                                    End Sub
            Dim place As Action(Of Band, DataRow) = Sub(band, row)
                                                        If band Is Nothing Then Return
                                                        Dim height As Single = BandHeight(band, row)
                                                        If y + height > bottom AndAlso y > bodyTop Then newPage()
                                                        RenderBand(band, page, y, row)
                                                        y += height
                                                    End Sub
            newPage()
            Dim detail As Band = BandOf(Of DetailBand)()
            For Each row As DataRow In rows
                place(detail, row)
            Next
            place(BandOf(Of ReportFooterBand)(), lastRow)
            If pageFooter IsNot Nothing Then
                For Each p As Page In pages
                    RenderBand(pageFooter, p, size.Height - Margins.Bottom - footerHeight, lastRow)
                Next
            End If
            For Each entry In PageNumberBricks
                Dim number As Integer = pages.FindIndex(Function(p) p.Bricks.Contains(entry.Item1)) + 1
                entry.Item1.Text = String.Format(entry.Item2.Format, number, pages.Count)
            Next
            PrintingSystem.SetPages(pages)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
