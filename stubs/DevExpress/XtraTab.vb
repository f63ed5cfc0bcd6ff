' Stand-in for DevExpress.XtraTab: a tab control whose header carries a close button, shown as
' HeaderButtons say, that raises CloseButtonClick.
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraTab
    <Flags()>
    Public Enum TabButtons
        None = 0
        Prev = 1
        [Next] = 2
        Close = 4
        [Default] = 8
    End Enum

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabPageCollection
        Private ReadOnly m_pages As TabControl.TabPageCollection

        Friend Sub New(ByVal pages As TabControl.TabPageCollection)
            m_pages = pages
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_pages.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As XtraTabPage
            Get
                Return CType(m_pages(index), XtraTabPage)
            End Get
        End Property

        Public Sub Add(ByVal page As XtraTabPage)
            m_pages.Add(page)
        End Sub

        Public Sub Remove(ByVal page As XtraTabPage)
            m_pages.Remove(page)
        End Sub

        Public Function IndexOf(ByVal page As XtraTabPage) As Integer
            Return m_pages.IndexOf(page)
        End Function
    End Class

    Public Class XtraTabControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly m_tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly m_close As New Button With {.Text = "X", .Size = New Size(20, 20), .FlatStyle = FlatStyle.Flat, .TabStop = False}
        Private m_headerButtons As TabButtons = TabButtons.Default
        Public ReadOnly Property TabPages As XtraTabPageCollection
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Event CloseButtonClick As EventHandler

        Public Sub New()
            TabPages = New XtraTabPageCollection(m_tabs.TabPages)
            Controls.Add(m_tabs)
            Controls.Add(m_close)
            m_close.BringToFront()
            m_close.Visible = False
            ' The event gets EventArgs.Empty, so a handler cannot learn which page was closed;
            ' DevExpress passes a ClosePageButtonEventArgs that carries the page.
            AddHandler m_close.Click, Sub(sender As Object, e As EventArgs) RaiseEvent CloseButtonClick(Me, EventArgs.Empty)
            ' The button stands at the top right of the tab strip, placed anew at every layout (a resize or a scaling).
            AddHandler Layout, Sub(sender As Object, e As LayoutEventArgs) m_close.Location = New Point(Width - m_close.Width - 2, 1)
        End Sub

        Public Property HeaderButtons As TabButtons
            Get
                Return m_headerButtons
            End Get
            Set(ByVal value As TabButtons)
                m_headerButtons = value
                m_close.Visible = (value And TabButtons.Close) = TabButtons.Close
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return CType(m_tabs.SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                m_tabs.SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return m_tabs.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                m_tabs.SelectedIndex = value
            End Set
        End Property

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, so no change is ever deferred; DevExpress's
        ''' control holds back its layout until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
