' Stand-in for DevExpress.XtraNavBar: a side panel that shows its group's caption above the
' group's control container.
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class NavigationPaneViewInfoRegistrator
    End Class
End Namespace

Namespace DevExpress.XtraNavBar
    Public Enum NavBarGroupStyle
        [Default] = 0
        LargeIconsText = 1
        SmallIconsText = 2
        ControlContainer = 3
    End Enum

    Public Class NavPaneOptions
        Public Property ExpandedWidth As Integer
    End Class

    Public Class NavBarGroupControlContainer
        Inherits Panel
    End Class

    Public Class NavBarGroup
        Inherits Component

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property ControlContainer As NavBarGroupControlContainer
        Public Property Expanded As Boolean
        Public Property GroupClientHeight As Integer
        Public Property GroupStyle As NavBarGroupStyle
    End Class

    Public Class NavBarGroupCollection
        Inherits List(Of NavBarGroup)
    End Class

    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Groups As New NavBarGroupCollection
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property OptionsNavPane As New NavPaneOptions
        Public Property ActiveGroup As NavBarGroup
        Public Property ContentButtonHint As Object
        Public Property View As Object

        ''' <summary>Shows each group's caption above its control container once the designer has set them.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each group As NavBarGroup In Groups
                Dim caption As New Label With {.Text = group.Caption, .Dock = DockStyle.Top, .Height = 24, .Font = New Font(Font, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleLeft, .BackColor = SystemColors.ControlDark}
                Controls.Add(caption)
                If group.ControlContainer IsNot Nothing Then
                    group.ControlContainer.Dock = DockStyle.Fill
                    group.ControlContainer.BringToFront()
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
    End Class
End Namespace
