Option Strict On
Option Explicit On

Namespace My.Resources
    ''' <summary>主畫面依螢幕大小選用的背景圖（空白佔位圖）。</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("JALRORIA.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1980X1010() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1980X1010"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1366X719() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1366X719"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1440X828() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1440X828"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1280X956() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1280X956"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1601X896() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1601X896"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
