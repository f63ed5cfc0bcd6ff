' Stand-in for DevExpress.XtraBars: bars, their items and the dock controls that show them.
' A bar manager shows each docked bar as a tool strip in the dock control of its side.

Namespace DevExpress.XtraBars
    Public Enum BarButtonStyle
        [Default] = 0
        Check = 1
        DropDown = 2
    End Enum

    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInCustomizing = 2
        OnlyInRuntime = 3
    End Enum

    Public Enum BarDockStyle
        None = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
        Standalone = 5
    End Enum

    Public Enum BarCanDockStyle
        None = 0
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Enum BarStaticItemSize
        None = 0
        Content = 1
        Spring = 2
    End Enum

    Public Class BarItem
        Inherits Component

        Private m_caption As String = ""
        Private m_enabled As Boolean = True
        Friend Shown As ToolStripItem
        Public Property Name As String = ""
        Public Property Hint As String = ""
        Public Property Id As Integer
        Public Property ImageIndex As Integer = -1
        Public Property Visibility As BarItemVisibility = BarItemVisibility.Always

        Public Property Caption As String
            Get
                Return m_caption
            End Get
            Set(ByVal value As String)
                m_caption = value
                If Shown IsNot Nothing Then Shown.Text = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(ByVal value As Boolean)
                m_enabled = value
                If Shown IsNot Nothing Then Shown.Enabled = value
            End Set
        End Property

        Friend Overridable Function CreateShown() As ToolStripItem
            Shown = New ToolStripButton(m_caption) With {.Enabled = m_enabled, .ToolTipText = Hint, .DisplayStyle = ToolStripItemDisplayStyle.Text}
            AddHandler Shown.Click, Sub(s As Object, e As EventArgs) OnClick()
            Return Shown
        End Function

        ''' <summary>
        ''' The body is empty in this stub, so a click on a shown item does nothing unless a
        ''' subclass overrides it, whereas the DevExpress BarItem raises its ItemClick event when
        ''' clicked.
        ''' </summary>
        Protected Overridable Sub OnClick()
        End Sub
    End Class

    Public Class BarToolbarsListItem
        Inherits BarItem
    End Class

    Public Class BarItems
        Inherits List(Of BarItem)
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean

        Public Sub New(ByVal item As BarItem)
            Me.New(item, False)
        End Sub

        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Inherits Component

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property OptionsBar As New BarOptions

        ''' <summary>The bar as a tool strip: its items that are not Visibility Never, a separator where a group begins.</summary>
        Friend Function CreateStrip() As ToolStrip
            Dim strip As ToolStrip = If(DockStyle = BarDockStyle.Bottom, New StatusStrip, New ToolStrip With {.LayoutStyle = ToolStripLayoutStyle.Flow})
            strip.Dock = System.Windows.Forms.DockStyle.Top
            strip.GripStyle = ToolStripGripStyle.Hidden
            For Each link As LinkPersistInfo In LinksPersistInfo
                ' Only Never hides an item here, so OnlyInCustomizing items show at runtime too,
                ' unlike DevExpress, which shows those only while the bars are being customized.
                If link.Item.Visibility = BarItemVisibility.Never Then Continue For
                If link.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                strip.Items.Add(link.Item.CreateShown())
            Next
            Return strip
        End Function
    End Class

    Public Class Bars
        Inherits List(Of Bar)
    End Class

    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class BarDockControls
        Inherits List(Of BarDockControl)
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Bars As New Bars
        Public ReadOnly Property DockControls As New BarDockControls
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property RepositoryItems As New List(Of XtraEditors.Repository.RepositoryItem)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property ImageStream As Utils.ImageCollectionStreamer
        Public Property CloseButtonAffectAllTabs As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Puts each bar in the dock control of its side.</summary>
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            For Each bar As Bar In Bars
                ' Every dock style but Bottom goes to the top dock control here, Left, Right, None
                ' and Standalone included, unlike DevExpress, which docks a bar on its own side or
                ' floats it.
                Dim side As System.Windows.Forms.DockStyle = If(bar.DockStyle = BarDockStyle.Bottom, System.Windows.Forms.DockStyle.Bottom, System.Windows.Forms.DockStyle.Top)
                Dim dock As BarDockControl = DockControls.Find(Function(d) d.Dock = side)
                If dock Is Nothing Then Continue For
                dock.AutoSize = True
                dock.AutoSizeMode = AutoSizeMode.GrowAndShrink
                dock.Controls.Add(bar.CreateStrip())
            Next
        End Sub
    End Class
End Namespace
