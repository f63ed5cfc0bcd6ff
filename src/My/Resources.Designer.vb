Option Strict On
Option Explicit On

Namespace My.Resources

    'The message strings of My\Resources.resx.
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Chronos.EStockCard.CustomReport.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property MSG_ENTER_DATE() As String
            Get
                Return ResourceManager.GetString("MSG_ENTER_DATE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_ENTER_GROUP() As String
            Get
                Return ResourceManager.GetString("MSG_ENTER_GROUP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_ENTER_RANGE() As String
            Get
                Return ResourceManager.GetString("MSG_ENTER_RANGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_NO_CUSTOMER() As String
            Get
                Return ResourceManager.GetString("MSG_NO_CUSTOMER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_NO_RECORD() As String
            Get
                Return ResourceManager.GetString("MSG_NO_RECORD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_REPORT_NOT_FOUND() As String
            Get
                Return ResourceManager.GetString("MSG_REPORT_NOT_FOUND", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_TITLE_ERROR() As String
            Get
                Return ResourceManager.GetString("MSG_TITLE_ERROR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_TITLE_INFO() As String
            Get
                Return ResourceManager.GetString("MSG_TITLE_INFO", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
