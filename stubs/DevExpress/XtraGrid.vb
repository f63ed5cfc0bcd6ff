' Stand-in for DevExpress.XtraGrid: a GridControl that shows its MainView (a GridView) in a
' DataGridView, with each column's display format and a footer row of column sums.
Imports System.IO
Imports System.Xml
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSummaryItem
        Public Property FieldName As String = ""
        Public Property SummaryType As Data.SummaryItemType = Data.SummaryItemType.None
        Public Property DisplayFormat As String = ""
    End Class

    Public Class GridColumn
        Friend Bound As DataGridViewColumn
        Friend View As GridView
        Private m_visible As Boolean = True
        Private m_width As Integer = 75
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property SummaryItem As New GridColumnSummaryItem
        Public ReadOnly Property AppearanceHeader As New AppearanceObject

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(ByVal value As Boolean)
                m_visible = value
                If Bound IsNot Nothing Then Bound.Visible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                If Bound IsNot Nothing Then Return Bound.Width
                Return m_width
            End Get
            Set(ByVal value As Integer)
                m_width = value
                If Bound IsNot Nothing Then Bound.Width = value
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                If Not m_visible Then Return -1
                ' DisplayIndex counts hidden columns too, so the value can differ from DevExpress,
                ' where VisibleIndex counts only the visible columns.
                If Bound IsNot Nothing Then Return Bound.DisplayIndex
                Return View.Columns.IndexOf(Me)
            End Get
            Set(ByVal value As Integer)
                ' Setting -1 or any value out of range does nothing here, nor does any value
                ' before the column is bound to the grid; in DevExpress, setting -1 hides the
                ' column.
                If Bound IsNot Nothing AndAlso value >= 0 AndAlso value < Bound.DataGridView.Columns.Count Then View.GridControl.MoveColumn(Me, value)
            End Set
        End Property

        ''' <summary>The sum of the column over the rows shown, in SummaryItem.DisplayFormat; empty when the column has no sum.</summary>
        Friend Function SummaryText(ByVal rows As DataView) As String
            ' Only Sum is computed in this stub: Count, Average, Min, Max and every other
            ' SummaryType give an empty footer cell, while DevExpress computes them.
            If SummaryItem.SummaryType <> Data.SummaryItemType.Sum OrElse rows Is Nothing Then Return ""
            Dim field As String = If(SummaryItem.FieldName = "", FieldName, SummaryItem.FieldName)
            Dim total As Decimal = 0
            For Each row As DataRowView In rows
                If row(field) IsNot DBNull.Value Then total += Convert.ToDecimal(row(field))
            Next
            If SummaryItem.DisplayFormat = "" Then Return total.ToString()
            Return String.Format(SummaryItem.DisplayFormat, total)
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)

        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return Find(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default] = 0
        ShowAlways = 1
        Never = 2
    End Enum

    Public Class ColumnEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn

        Public Sub New(ByVal column As GridColumn)
            Me.Column = column
        End Sub
    End Class

    Public Class DragObjectDropEventArgs
        Inherits EventArgs
        Public ReadOnly Property DragObject As Object

        Public Sub New(ByVal dragObject As Object)
            Me.DragObject = dragObject
        End Sub
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As GridControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        None = 0
        CellFocus = 1
        RowFocus = 2
    End Enum

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property PrintDetails As Boolean
        Public Property ExpandAllDetails As Boolean
    End Class

    Public Class GridOptionsView
        Friend View As GridView
        Private m_showFooter As Boolean
        Private m_showIndicator As Boolean = True
        ''' <summary>
        ''' ShowGroupPanel, ShowAutoFilterRow and ShowFilterPanelMode are kept but never read here,
        ''' so no group panel, filter row or filter panel appears, unlike DevExpress, whose group
        ''' panel shows by default.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFilterPanelMode As ShowFilterPanelMode

        Public Property ShowFooter As Boolean
            Get
                Return m_showFooter
            End Get
            Set(ByVal value As Boolean)
                m_showFooter = value
                View.ApplyView()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return m_showIndicator
            End Get
            Set(ByVal value As Boolean)
                m_showIndicator = value
                View.ApplyView()
            End Set
        End Property
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
    End Class

    Public Class GridView
        Inherits BaseView

        Private m_rowHeight As Integer = 22
        Private m_columnPanelRowHeight As Integer = 24
        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property OptionsView As New GridOptionsView With {.View = Me}
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property PaintStyleName As String = ""
        ''' <summary>
        ''' FocusedRowHandle is a plain stored value here, not tied to the row the grid has
        ''' selected, whereas in DevExpress setting it moves the focus and reading it reports the
        ''' focused row.
        ''' </summary>
        Public Property FocusedRowHandle As Integer
        Public Event ColumnWidthChanged As EventHandler(Of ColumnEventArgs)
        Public Event DragObjectDrop As EventHandler(Of DragObjectDropEventArgs)

        Public Property RowHeight As Integer
            Get
                Return m_rowHeight
            End Get
            Set(ByVal value As Integer)
                m_rowHeight = value
                ApplyView()
            End Set
        End Property

        Public Property ColumnPanelRowHeight As Integer
            Get
                Return m_columnPanelRowHeight
            End Get
            Set(ByVal value As Integer)
                m_columnPanelRowHeight = value
                ApplyView()
            End Set
        End Property

        ''' <summary>One column for each column of the data source, in its order.</summary>
        Public Sub PopulateColumns()
            PopulateColumns(If(GridControl Is Nothing, Nothing, GridControl.DataSource))
        End Sub

        Public Sub PopulateColumns(ByVal dataSource As Object)
            Columns.Clear()
            ' Only a DataTable or DataView yields columns in this stub; any other source leaves
            ' the view with no columns, while DevExpress also reads columns from lists of objects.
            Dim table As DataTable = If(TypeOf dataSource Is DataView, CType(dataSource, DataView).Table, TryCast(dataSource, DataTable))
            If table IsNot Nothing Then
                For Each dc As DataColumn In table.Columns
                    Columns.Add(New GridColumn With {.FieldName = dc.ColumnName, .Caption = dc.ColumnName, .Name = "col" & dc.ColumnName, .View = Me})
                Next
            End If
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.BuildColumns()
        End Sub

        Friend Sub ApplyView()
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.ApplyView()
        End Sub

        Friend Sub OnColumnWidthChanged(ByVal column As GridColumn)
            RaiseEvent ColumnWidthChanged(Me, New ColumnEventArgs(column))
        End Sub

        Friend Sub OnDragObjectDrop(ByVal column As GridColumn)
            RaiseEvent DragObjectDrop(Me, New DragObjectDropEventArgs(column))
        End Sub

        ''' <summary>Writes each column's field, position, width and visibility as XML.</summary>
        Public Sub SaveLayoutToStream(ByVal stream As Stream)
            ' This stub saves only field, position, width and visibility in its own XML shape, so
            ' its layouts and those of DevExpress, which also keeps sorting, grouping and filters,
            ' cannot be read by one another.
            Dim doc As New XmlDocument
            Dim root As XmlElement = doc.CreateElement("layout")
            doc.AppendChild(root)
            For Each col As GridColumn In Columns
                Dim node As XmlElement = doc.CreateElement("column")
                node.SetAttribute("field", col.FieldName)
                node.SetAttribute("index", col.VisibleIndex.ToString())
                node.SetAttribute("width", col.Width.ToString())
                node.SetAttribute("visible", col.Visible.ToString())
                root.AppendChild(node)
            Next
            doc.Save(stream)
        End Sub

        ''' <summary>Applies a saved layout; it is no change of the user's, so it raises no column events.</summary>
        Public Sub RestoreLayoutFromStream(ByVal stream As Stream)
            If GridControl Is Nothing Then
                ApplyLayout(stream)
            Else
                GridControl.Quietly(Sub() ApplyLayout(stream))
            End If
        End Sub

        Private Sub ApplyLayout(ByVal stream As Stream)
            Dim doc As New XmlDocument
            doc.Load(stream)
            Dim saved As New List(Of KeyValuePair(Of Integer, GridColumn))
            For Each node As XmlElement In doc.SelectNodes("/layout/column")
                Dim col As GridColumn = Columns(node.GetAttribute("field"))
                If col Is Nothing Then Continue For
                col.Width = CInt(node.GetAttribute("width"))
                col.Visible = CBool(node.GetAttribute("visible"))
                saved.Add(New KeyValuePair(Of Integer, GridColumn)(CInt(node.GetAttribute("index")), col))
            Next
            For Each entry In saved.Where(Function(p) p.Key >= 0).OrderBy(Function(p) p.Key)
                entry.Value.VisibleIndex = entry.Key
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    Public Class ViewCollection
        Inherits List(Of BaseView)
    End Class

    ''' <summary>The grid a GridControl shows its rows in. A column header dragged and released over another
    ''' header tells ColumnDropped with that header's place, and sorts nothing; a plain click on a header sorts.</summary>
    Friend Class ColumnGrid
        Inherits DataGridView

        Private m_pressed As DataGridViewColumn
        Private m_pressedAt As Point
        Private m_dragging As Boolean
        Public Event ColumnDropped(ByVal column As DataGridViewColumn, ByVal position As Integer)

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            m_dragging = False
            m_pressedAt = e.Location
            ' The split cursor marks a column border, where a press resizes the column instead.
            m_pressed = If(e.Button = MouseButtons.Left AndAlso hit.Type = DataGridViewHitTestType.ColumnHeader AndAlso Cursor <> Cursors.VSplit, Columns(hit.ColumnIndex), Nothing)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If m_pressed IsNot Nothing AndAlso Math.Abs(e.X - m_pressedAt.X) > SystemInformation.DragSize.Width Then m_dragging = True
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            Dim dragged As DataGridViewColumn = If(m_dragging, m_pressed, Nothing)
            m_pressed = Nothing
            MyBase.OnMouseUp(e)
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            If dragged Is Nothing OrElse hit.Type <> DataGridViewHitTestType.ColumnHeader OrElse hit.ColumnIndex = dragged.Index Then Return
            RaiseEvent ColumnDropped(dragged, Columns(hit.ColumnIndex).DisplayIndex)
        End Sub

        ' A release that ends a drag is no click on a header: it sorts nothing.
        Protected Overrides Sub OnColumnHeaderMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
            If Not m_dragging Then MyBase.OnColumnHeaderMouseClick(e)
        End Sub
    End Class

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>
        ''' Cells are read-only here and rows cannot be added or deleted, unlike a DevExpress grid,
        ''' which lets the user edit cells by default.
        ''' </summary>
        Friend ReadOnly Grid As New ColumnGrid With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AllowUserToOrderColumns = True, .BackgroundColor = Color.White}
        Friend ReadOnly Footer As New Panel With {.Dock = DockStyle.Bottom, .Height = 22, .Visible = False}
        Private m_dataSource As Object
        Private m_mainView As GridView
        Private m_quiet As Boolean
        Private m_dropPending As Boolean
        Public ReadOnly Property ViewCollection As New ViewCollection
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Footer)
            AddHandler Grid.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler Grid.ColumnWidthChanged, Sub(s As Object, e As DataGridViewColumnEventArgs) ColumnChanged(e.Column, False)
            AddHandler Grid.ColumnDisplayIndexChanged, Sub(s As Object, e As DataGridViewColumnEventArgs) ColumnChanged(e.Column, True)
            AddHandler Grid.ColumnDropped, AddressOf Grid_ColumnDropped
            AddHandler Grid.Scroll, Sub(s As Object, e As ScrollEventArgs) Footer.Invalidate()
            AddHandler Footer.Paint, AddressOf Footer_Paint
        End Sub

        Public ReadOnly Property Views As ViewCollection
            Get
                Return ViewCollection
            End Get
        End Property

        Public Property MainView As GridView
            Get
                Return m_mainView
            End Get
            Set(ByVal value As GridView)
                m_mainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(ByVal value As Object)
                m_dataSource = value
                Grid.DataSource = value
            End Set
        End Property

        Friend ReadOnly Property Rows As DataView
            Get
                If TypeOf m_dataSource Is DataTable Then Return CType(m_dataSource, DataTable).DefaultView
                Return TryCast(m_dataSource, DataView)
            End Get
        End Property

        ''' <summary>Runs a change of the code's own, raising no column events, however deeply nested.</summary>
        Friend Sub Quietly(ByVal change As Action)
            Dim was As Boolean = m_quiet
            m_quiet = True
            Try
                change()
            Finally
                m_quiet = was
            End Try
        End Sub

        Friend Sub BuildColumns()
            Quietly(Sub()
                        Grid.Columns.Clear()
                        For Each col As GridColumn In m_mainView.Columns
                            Dim shown As New DataGridViewTextBoxColumn With {.DataPropertyName = col.FieldName, .HeaderText = col.Caption, .Name = col.FieldName, .Tag = col, .Visible = col.Visible, .SortMode = DataGridViewColumnSortMode.Automatic}
                            Grid.Columns.Add(shown)
                            col.Bound = shown
                        Next
                    End Sub)
            ApplyView()
        End Sub

        Friend Sub ApplyView()
            If m_mainView Is Nothing Then Return
            Grid.RowTemplate.Height = m_mainView.RowHeight
            For Each row As DataGridViewRow In Grid.Rows
                row.Height = m_mainView.RowHeight
            Next
            Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Grid.ColumnHeadersHeight = m_mainView.ColumnPanelRowHeight
            Grid.RowHeadersVisible = m_mainView.OptionsView.ShowIndicator
            Footer.Visible = m_mainView.OptionsView.ShowFooter
            Footer.Invalidate()
        End Sub

        ''' <summary>Puts a column at a position; the others keep their order around it. Each column's display
        ''' place is set anew, since a column added again may keep the place it had before.</summary>
        Friend Sub MoveColumn(ByVal column As GridColumn, ByVal position As Integer)
            Dim order As List(Of DataGridViewColumn) = Grid.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).ToList()
            order.Remove(column.Bound)
            order.Insert(position, column.Bound)
            Quietly(Sub()
                        Grid.Columns.Clear()
                        Grid.Columns.AddRange(order.ToArray())
                        For i As Integer = 0 To order.Count - 1
                            order(i).DisplayIndex = i
                        Next
                    End Sub)
        End Sub

        Private Sub ColumnChanged(ByVal shown As DataGridViewColumn, ByVal moved As Boolean)
            Footer.Invalidate()
            If m_quiet OrElse Not TypeOf shown.Tag Is GridColumn Then Return
            If moved Then
                ' A move shifts several columns one by one; the drop is told once they all stand.
                If m_dropPending Then Return
                m_dropPending = True
                ' The drop event is raised later, through BeginInvoke, after the current message
                ' is handled, and BeginInvoke needs the control's window handle to exist;
                ' DevExpress raises DragObjectDrop during the drop itself.
                BeginInvoke(New Action(Sub()
                                           m_dropPending = False
                                           m_mainView.OnDragObjectDrop(CType(shown.Tag, GridColumn))
                                       End Sub))
            Else
                m_mainView.OnColumnWidthChanged(CType(shown.Tag, GridColumn))
            End If
        End Sub

        ' A header dropped on another's place moves its column there, and the view is told of the drop once.
        Private Sub Grid_ColumnDropped(ByVal shown As DataGridViewColumn, ByVal position As Integer)
            Dim col As GridColumn = TryCast(shown.Tag, GridColumn)
            If col Is Nothing Then Return
            MoveColumn(col, position)
            m_mainView.OnDragObjectDrop(col)
        End Sub

        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            Dim col As GridColumn = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing AndAlso col.DisplayFormat.FormatType <> FormatType.None AndAlso e.Value IsNot Nothing AndAlso e.Value IsNot DBNull.Value Then
                e.Value = col.DisplayFormat.GetDisplayText(e.Value)
                e.FormattingApplied = True
            End If
            ' Even and odd row colors apply here whenever a color is set, with no switch like the
            ' EnableAppearanceEvenRow and EnableAppearanceOddRow options DevExpress needs turned
            ' on first.
            Dim look As AppearanceObject = If(e.RowIndex Mod 2 = 0, m_mainView.Appearance.EvenRow, m_mainView.Appearance.OddRow)
            If look.BackColor <> Color.Empty Then e.CellStyle.BackColor = look.BackColor
            If m_mainView.Appearance.SelectedRow.BackColor <> Color.Empty Then e.CellStyle.SelectionBackColor = m_mainView.Appearance.SelectedRow.BackColor
            If m_mainView.Appearance.SelectedRow.ForeColor <> Color.Empty Then e.CellStyle.SelectionForeColor = m_mainView.Appearance.SelectedRow.ForeColor
        End Sub

        ' The footer shows each summed column's total under that column.
        Private Sub Footer_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            If m_mainView Is Nothing Then Return
            For Each shown As DataGridViewColumn In Grid.Columns
                Dim col As GridColumn = TryCast(shown.Tag, GridColumn)
                If col Is Nothing OrElse Not shown.Visible Then Continue For
                Dim cell As Rectangle = Grid.GetColumnDisplayRectangle(shown.Index, False)
                If cell.Width = 0 Then Continue For
                TextRenderer.DrawText(e.Graphics, col.SummaryText(Rows), Font, New Rectangle(cell.X, 0, cell.Width - 4, Footer.Height), ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
