' Stand-in for DevExpress.Utils, DevExpress.LookAndFeel and DevExpress.Data: the enums, format
' and appearance settings the module sets, holding their values.

Namespace DevExpress.Utils
    Public Enum Locations
        [Default] = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    ''' <summary>A format applied to a value: FormatString is either "{0:n2}" or a bare format such as "yyyy/MM/dd".</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            If FormatType = FormatType.None OrElse FormatString = "" Then Return Convert.ToString(value)
            If FormatString.Contains("{0") Then Return String.Format(FormatString, value)
            Return String.Format("{0:" & FormatString & "}", value)
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
        Public Property WordWrap As WordWrap = WordWrap.Default
    End Class

    Public Class AppearanceOptions
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class AppearanceObject
        Public Event Changed As EventHandler
        Private m_backColor As Color = Color.Empty
        Private m_foreColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Property BackColor As Color
            Get
                Return m_backColor
            End Get
            Set(ByVal value As Color)
                m_backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return m_foreColor
            End Get
            Set(ByVal value As Color)
                ' In this stub, setting ForeColor or BackColor leaves the Options flags as they
                ' were. DevExpress turns on the matching Use option, such as UseForeColor, when
                ' the colour is set.
                m_foreColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>Serialized image collection of a bar manager; the preview's toolbar shows captions instead.</summary>
    <Serializable()>
    Public Class ImageCollectionStreamer
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum
End Namespace
