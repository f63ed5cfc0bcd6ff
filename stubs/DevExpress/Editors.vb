' Stand-in for DevExpress's DateEdit and GridLookUpEdit: a text box that holds a date, and a
' drop-down list of a data source's rows that holds the chosen row's key.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Mask
    Public Class MaskProperties
        Public Property EditMask As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItem

        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public ReadOnly Property VistaTimeProperties As New RepositoryItem
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItem

        Friend Owner As GridLookUpEdit
        Private m_dataSource As Object
        Private m_displayMember As String = ""
        Private m_valueMember As String = ""
        Private m_nullText As String = ""
        Public Property View As New XtraGrid.Views.Grid.GridView

        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(ByVal value As Object)
                m_dataSource = value
                View.PopulateColumns(Table)
                Changed()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return m_displayMember
            End Get
            Set(ByVal value As String)
                m_displayMember = value
                Changed()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return m_valueMember
            End Get
            Set(ByVal value As String)
                m_valueMember = value
                Changed()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return m_nullText
            End Get
            Set(ByVal value As String)
                m_nullText = value
                Changed()
            End Set
        End Property

        Friend ReadOnly Property Table As DataTable
            Get
                If TypeOf m_dataSource Is DataView Then Return CType(m_dataSource, DataView).Table
                Return TryCast(m_dataSource, DataTable)
            End Get
        End Property

        Friend Function FindRow(ByVal key As Object) As DataRow
            If Table Is Nothing OrElse key Is Nothing OrElse Not Table.Columns.Contains(m_valueMember) Then Return Nothing
            For Each row As DataRow In Table.Rows
                If row.RowState <> DataRowState.Deleted AndAlso Object.Equals(Convert.ToString(row(m_valueMember)), Convert.ToString(key)) Then Return row
            Next
            Return Nothing
        End Function

        Friend Function RowText(ByVal row As DataRow) As String
            If row Is Nothing OrElse Not row.Table.Columns.Contains(m_displayMember) Then Return m_nullText
            Return Convert.ToString(row(m_displayMember))
        End Function

        ''' <summary>The display text of the row whose key is editValue, or NullText when there is none.</summary>
        Public Function GetDisplayText(ByVal editValue As Object) As String
            Return RowText(FindRow(editValue))
        End Function

        Public Function GetDisplayTextByKeyValue(ByVal keyValue As Object) As String
            Return RowText(FindRow(keyValue))
        End Function

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.FillRows()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ''' <summary>A date field: EditValue is a Date or Nothing, shown as Properties.DisplayFormat says (else the culture's short date).</summary>
    Public Class DateEdit
        Inherits TextBox

        ''' <summary>
        ''' This DateEdit is a plain TextBox without the drop-down calendar that DevExpress's
        ''' DateEdit opens from its button. Here a date comes only from typed text, read in
        ''' OnValidating, or from EditValue and DateTime.
        ''' </summary>
        Private m_value As Object
        Public ReadOnly Property Properties As New RepositoryItemDateEdit
        Public Property StyleController As Object
        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                Return m_value
            End Get
            Set(ByVal value As Object)
                If value Is DBNull.Value Then value = Nothing
                m_value = value
                MyBase.Text = FormatValue()
            End Set
        End Property

        Public Property DateTime As Date
            Get
                If TypeOf m_value Is Date Then Return CDate(m_value)
                Return Date.MinValue
            End Get
            Set(ByVal value As Date)
                EditValue = value
            End Set
        End Property

        Private Function FormatValue() As String
            If Not TypeOf m_value Is Date Then Return ""
            If Properties.DisplayFormat.FormatString = "" Then Return CDate(m_value).ToShortDateString()
            Return Properties.DisplayFormat.GetDisplayText(m_value)
        End Function

        ' What the user typed becomes the value when the field is left: an empty field clears it, a
        ' date that does not parse leaves the previous one.
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            Dim typed As String = MyBase.Text.Trim
            Dim parsed As Date
            If typed = "" Then
                EditValue = Nothing
            ElseIf Properties.DisplayFormat.FormatString <> "" AndAlso Date.TryParseExact(typed, Properties.DisplayFormat.FormatString, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, parsed) Then
                EditValue = parsed
            ElseIf Date.TryParse(typed, parsed) Then
                EditValue = parsed
            Else
                EditValue = m_value
            End If
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>A drop-down of Properties.DataSource's rows. EditValue is the chosen row's ValueMember, Text its DisplayMember.</summary>
    Public Class GridLookUpEdit
        Inherits ComboBox

        Private m_value As Object
        Private m_filling As Boolean
        Public ReadOnly Property Properties As New RepositoryItemGridLookUpEdit
        Public Property StyleController As Object

        Public Sub New()
            ' Rows appear as owner-drawn lines of a ComboBox list, each made of the view's visible
            ' columns joined by bars. DevExpress's GridLookUpEdit instead opens its GridView in
            ' the popup as a grid.
            DropDownStyle = ComboBoxStyle.DropDownList
            DrawMode = DrawMode.OwnerDrawFixed
            Properties.Owner = Me
        End Sub

        Public Property EditValue As Object
            Get
                Return m_value
            End Get
            Set(ByVal value As Object)
                m_value = value
                SelectRow()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.RowText(Properties.FindRow(m_value))
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        Friend Sub FillRows()
            m_filling = True
            Items.Clear()
            ' The list opens as wide as its widest row, and no narrower than the field.
            Dim widest As Integer = 0
            If Properties.Table IsNot Nothing Then
                For Each row As DataRow In Properties.Table.Rows
                    If row.RowState = DataRowState.Deleted Then Continue For
                    Items.Add(row)
                    widest = Math.Max(widest, TextRenderer.MeasureText(ListLine(row), Font).Width)
                Next
            End If
            DropDownWidth = Math.Max(Width, widest + SystemInformation.VerticalScrollBarWidth + 8)
            m_filling = False
            SelectRow()
        End Sub

        Private Sub SelectRow()
            m_filling = True
            Dim row As DataRow = Properties.FindRow(m_value)
            SelectedIndex = If(row Is Nothing, -1, Items.IndexOf(row))
            m_filling = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not m_filling AndAlso SelectedIndex >= 0 Then
                m_value = CType(SelectedItem, DataRow)(Properties.ValueMember)
            End If
            MyBase.OnSelectedIndexChanged(e)
        End Sub

        ' The closed field shows the display text; each row of the list shows the view's visible columns.
        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            Dim line As String
            If e.Index < 0 Then
                line = Text
            ElseIf (e.State And DrawItemState.ComboBoxEdit) = DrawItemState.ComboBoxEdit Then
                line = Properties.RowText(CType(Items(e.Index), DataRow))
            Else
                line = ListLine(CType(Items(e.Index), DataRow))
            End If
            TextRenderer.DrawText(e.Graphics, line, e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            MyBase.OnDrawItem(e)
        End Sub

        Private Function ListLine(ByVal row As DataRow) As String
            Return String.Join("  |  ", Properties.View.Columns.Where(Function(c) c.Visible AndAlso row.Table.Columns.Contains(c.FieldName)).Select(Function(c) Convert.ToString(row(c.FieldName))).ToArray())
        End Function
    End Class
End Namespace
