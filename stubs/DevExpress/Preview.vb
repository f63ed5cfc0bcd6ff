' Stand-in for DevExpress's print preview: PrintControl shows the pages of its PrintingSystem at
' a zoom, the preview bar manager's toolbar pages and zooms it, and its status bar shows the page
' and the zoom. Printing, page setup, export and e-mail belong to engines that are not rebuilt,
' so their commands stay disabled.
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Control
    Public Class PrintControl
        Inherits ScrollableControl

        Private m_printingSystem As PrintingSystem
        Private m_zoom As Single = 1.0F
        Private m_pageIndex As Integer
        ''' <summary>
        ''' IsMetric and TooltipFont are only stored, and nothing in this stub reads them.
        ''' DevExpress's PrintControl uses IsMetric to choose metric units in its preview.
        ''' </summary>
        Public Property IsMetric As Boolean
        Public Property TooltipFont As Font
        Public Event StateChanged As EventHandler

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.Gray
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                Return m_printingSystem
            End Get
            Set(ByVal value As PrintingSystem)
                If m_printingSystem IsNot Nothing Then RemoveHandler m_printingSystem.DocumentChanged, AddressOf DocumentChanged
                m_printingSystem = value
                If value IsNot Nothing Then AddHandler value.DocumentChanged, AddressOf DocumentChanged
                DocumentChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property PageCount As Integer
            Get
                Return If(m_printingSystem Is Nothing, 0, m_printingSystem.Pages.Count)
            End Get
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return m_pageIndex
            End Get
            Set(ByVal value As Integer)
                m_pageIndex = Math.Max(0, Math.Min(value, PageCount - 1))
                UpdateView()
            End Set
        End Property

        Public Property Zoom As Single
            Get
                Return m_zoom
            End Get
            Set(ByVal value As Single)
                m_zoom = Math.Max(0.1F, Math.Min(value, 5.0F))
                UpdateView()
            End Set
        End Property

        Private Sub DocumentChanged(ByVal sender As Object, ByVal e As EventArgs)
            m_pageIndex = 0
            UpdateView()
        End Sub

        Private Sub UpdateView()
            If PageCount > 0 Then
                Dim size As SizeF = m_printingSystem.Pages(m_pageIndex).Size
                AutoScrollMinSize = New Size(CInt(size.Width * Scale) + 40, CInt(size.Height * Scale) + 40)
            End If
            Invalidate()
            RaiseEvent StateChanged(Me, EventArgs.Empty)
        End Sub

        Private Shadows ReadOnly Property Scale As Single
            Get
                Return 0.96F * m_zoom
            End Get
        End Property

        Public Function CanExecute(ByVal command As PrintingSystemCommand) As Boolean
            Select Case command
                Case PrintingSystemCommand.ShowFirstPage, PrintingSystemCommand.ShowPrevPage
                    Return PageCount > 0 AndAlso m_pageIndex > 0
                Case PrintingSystemCommand.ShowNextPage, PrintingSystemCommand.ShowLastPage
                    Return m_pageIndex < PageCount - 1
                Case PrintingSystemCommand.ZoomIn, PrintingSystemCommand.ZoomOut
                    Return PageCount > 0
            End Select
            ' Any other command, such as Print, ExportFile or PageSetup, is reported as not
            ' executable, so its bar item stays disabled. DevExpress's preview enables those
            ' commands once a document has been built.
            Return False
        End Function

        Public Sub ExecCommand(ByVal command As PrintingSystemCommand)
            If Not CanExecute(command) Then Return
            Select Case command
                Case PrintingSystemCommand.ShowFirstPage
                    SelectedPageIndex = 0
                Case PrintingSystemCommand.ShowPrevPage
                    SelectedPageIndex = m_pageIndex - 1
                Case PrintingSystemCommand.ShowNextPage
                    SelectedPageIndex = m_pageIndex + 1
                Case PrintingSystemCommand.ShowLastPage
                    SelectedPageIndex = PageCount - 1
                Case PrintingSystemCommand.ZoomIn
                    Zoom = m_zoom * 1.25F
                Case PrintingSystemCommand.ZoomOut
                    Zoom = m_zoom / 1.25F
            End Select
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If PageCount = 0 Then Return
            Dim page As Page = m_printingSystem.Pages(m_pageIndex)
            Dim x As Single = Math.Max(20, (ClientSize.Width - page.Size.Width * Scale) / 2)
            page.Draw(e.Graphics, New PointF(x + AutoScrollPosition.X, 20 + AutoScrollPosition.Y), Scale)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.Preview
    Public Class PreviewBar
        Inherits Bar
    End Class

    Public Class PrintPreviewBarItem
        Inherits BarItem
        Friend Manager As PrintBarManager
        Public Property ButtonStyle As BarButtonStyle
        Public Property Command As PrintingSystemCommand
        Public Property ActAsDropDown As Boolean
        Public Property GroupIndex As Integer

        Protected Overrides Sub OnClick()
            If Manager IsNot Nothing AndAlso Manager.PrintControl IsNot Nothing Then Manager.PrintControl.ExecCommand(Command)
        End Sub
    End Class

    Public Class PrintPreviewBarCheckItem
        Inherits PrintPreviewBarItem
        Public Property Checked As Boolean
    End Class

    Public Class PrintPreviewSubItem
        Inherits BarItem
        Public Property Command As PrintingSystemCommand
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
    End Class

    ''' <summary>A status bar text: the page ("CurrentPageNo", "TotalPageNo") or the zoom ("ZoomFactor").</summary>
    Public Class PrintPreviewStaticItem
        Inherits BarItem
        Public Property AutoSize As BarStaticItemSize
        Public Property LeftIndent As Integer
        Public Property RightIndent As Integer
        Public Property TextAlignment As StringAlignment
        Public Property Type As String = ""
        Public Property Width As Integer

        Friend Overrides Function CreateShown() As ToolStripItem
            Shown = New ToolStripStatusLabel(Caption) With {.Spring = AutoSize = BarStaticItemSize.Spring, .TextAlign = ContentAlignment.MiddleLeft}
            Return Shown
        End Function

        Friend Sub Update(ByVal control As Control.PrintControl)
            Select Case Type
                Case "CurrentPageNo"
                    Caption = "Current Page No: " & If(control.PageCount = 0, "none", (control.SelectedPageIndex + 1).ToString())
                Case "TotalPageNo"
                    Caption = If(control.PageCount = 0, "Total Page No: 0", String.Format("Page {0} of {1}", control.SelectedPageIndex + 1, control.PageCount))
                Case "ZoomFactor"
                    Caption = String.Format("Zoom Factor: {0}%", Math.Round(control.Zoom * 100))
            End Select
        End Sub
    End Class

    Public Class PrintPreviewRepositoryItemComboBox
        Inherits XtraEditors.Repository.RepositoryItem
        Public Property AutoComplete As Boolean = True
        Public Property DropDownRows As Integer = 7
    End Class

    ''' <summary>The zoom box: picks or types a zoom in percent.</summary>
    Public Class ZoomBarEditItem
        Inherits BarItem
        Friend Manager As PrintBarManager
        Public Property Edit As XtraEditors.Repository.RepositoryItem
        Public Property EditValue As Object
        Public Property Width As Integer = 70

        Friend Overrides Function CreateShown() As ToolStripItem
            Dim box As New ToolStripComboBox With {.Text = Convert.ToString(EditValue), .Enabled = Enabled, .AutoSize = False, .Width = Width}
            ' The list offers only percentages. DevExpress's zoom box also lists fit choices such
            ' as Page Width and Whole Page.
            box.Items.AddRange(New Object() {"500%", "200%", "150%", "100%", "75%", "50%", "25%", "10%"})
            Dim apply As Action = Sub()
                                      Dim percent As Single
                                      If Single.TryParse(box.Text.Replace("%", "").Trim, percent) AndAlso Manager IsNot Nothing Then Manager.PrintControl.Zoom = percent / 100
                                  End Sub
            AddHandler box.SelectedIndexChanged, Sub(s As Object, e As EventArgs) apply()
            AddHandler box.KeyDown, Sub(s As Object, e As KeyEventArgs)
                                        If e.KeyCode = Keys.Enter Then apply()
                                    End Sub
            Shown = box
            Return box
        End Function
    End Class

    Public Class PrintBarManager
        Inherits BarManager
        Private m_printControl As Control.PrintControl
        Public Property PreviewBar As PreviewBar
        Public Property StatusBar As PreviewBar

        Public Property PrintControl As Control.PrintControl
            Get
                Return m_printControl
            End Get
            Set(ByVal value As Control.PrintControl)
                m_printControl = value
                AddHandler value.StateChanged, Sub(s As Object, e As EventArgs) UpdateItems()
            End Set
        End Property

        Public Overrides Sub EndInit()
            For Each item As BarItem In Items
                If TypeOf item Is PrintPreviewBarItem Then CType(item, PrintPreviewBarItem).Manager = Me
                If TypeOf item Is ZoomBarEditItem Then CType(item, ZoomBarEditItem).Manager = Me
            Next
            MyBase.EndInit()
            UpdateItems()
        End Sub

        ''' <summary>Enables the commands the preview can carry out now and refreshes the status bar.</summary>
        Private Sub UpdateItems()
            If m_printControl Is Nothing Then Return
            For Each item As BarItem In Items
                If TypeOf item Is PrintPreviewBarItem Then item.Enabled = m_printControl.CanExecute(CType(item, PrintPreviewBarItem).Command)
                If TypeOf item Is PrintPreviewStaticItem Then CType(item, PrintPreviewStaticItem).Update(m_printControl)
                If TypeOf item Is ZoomBarEditItem Then
                    item.Enabled = m_printControl.PageCount > 0
                    CType(item, ZoomBarEditItem).EditValue = Math.Round(m_printControl.Zoom * 100) & "%"
                    If item.Shown IsNot Nothing Then item.Shown.Text = CType(item, ZoomBarEditItem).EditValue
                End If
            Next
        End Sub
    End Class
End Namespace
