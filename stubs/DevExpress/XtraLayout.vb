' Stand-in for DevExpress.XtraLayout: a panel whose items show their control and, when
' TextVisible, their caption at the item's place; Visibility Never hides both.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always = 0
        Never = 1
        OnlyInCustomization = 2
        OnlyInRuntime = 3
    End Enum

    Public Structure Padding
        Public Left, Right, Top, Bottom As Integer

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
    End Structure
End Namespace

Namespace DevExpress.XtraLayout
    Public Class LayoutAppearance
        Public ReadOnly Property DisabledLayoutGroupCaption As New AppearanceObject
        Public ReadOnly Property DisabledLayoutItem As New AppearanceObject
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private m_root As LayoutControlGroup
        Public ReadOnly Property Appearance As New LayoutAppearance
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Property Root As LayoutControlGroup
            Get
                Return m_root
            End Get
            Set(ByVal value As LayoutControlGroup)
                m_root = value
                If value IsNot Nothing Then value.Attach(Me)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Shows the items once the designer has filled the groups; a lone item fills the layout.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_root Is Nothing Then Return
            m_root.Attach(Me)
            Dim only As LayoutControlItem = If(m_root.Items.Count = 1, TryCast(m_root.Items(0), LayoutControlItem), Nothing)
            If only IsNot Nothing AndAlso only.Control IsNot Nothing Then only.Control.Dock = DockStyle.Fill
        End Sub
    End Class

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private m_text As String = ""
        Private m_visibility As Utils.LayoutVisibility = Utils.LayoutVisibility.Always
        Private m_textVisible As Boolean = True
        Protected Owner As LayoutControl
        Public Property Name As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property TextLocation As Locations = Locations.Default
        Public Property TextToControlDistance As Integer = 5
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(ByVal value As String)
                m_text = value
                UpdateView()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return m_textVisible
            End Get
            Set(ByVal value As Boolean)
                m_textVisible = value
                UpdateView()
            End Set
        End Property

        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return m_visibility
            End Get
            Set(ByVal value As Utils.LayoutVisibility)
                m_visibility = value
                UpdateView()
            End Set
        End Property

        Protected ReadOnly Property Shown As Boolean
            Get
                Return m_visibility <> Utils.LayoutVisibility.Never
            End Get
        End Property

        Friend Overridable Sub Attach(ByVal layout As LayoutControl)
            Owner = layout
            UpdateView()
        End Sub

        Protected Overridable Sub UpdateView()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private m_caption As Label
        Public Property Control As Control

        Protected Overrides Sub UpdateView()
            If Owner Is Nothing Then Return
            If m_caption Is Nothing AndAlso TextVisible AndAlso TextSize.Width > 0 Then
                m_caption = New Label With {.AutoSize = False, .BackColor = Color.Transparent}
                Owner.Controls.Add(m_caption)
            End If
            If m_caption IsNot Nothing Then
                m_caption.Text = Text
                m_caption.Bounds = New Rectangle(Location.X + 4, Location.Y + (Size.Height - TextSize.Height) \ 2, TextSize.Width + 2, TextSize.Height + 2)
                m_caption.TextAlign = If(AppearanceItemCaption.TextOptions.HAlignment = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
                m_caption.Visible = TextVisible AndAlso Shown
            End If
            If Control IsNot Nothing Then Control.Visible = Shown
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutItemCollection
        Inherits List(Of BaseLayoutItem)
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New LayoutItemCollection
        Public Property Spacing As Utils.Padding

        Friend Overrides Sub Attach(ByVal layout As LayoutControl)
            MyBase.Attach(layout)
            For Each item As BaseLayoutItem In Items
                item.Attach(layout)
            Next
        End Sub
    End Class
End Namespace
