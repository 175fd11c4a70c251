Option Strict On
Option Explicit On

Namespace My.Resources
    '''<summary>The pictures of the monitor page (blank placeholders: the images are not in the repository).</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HAT660.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property c1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("c1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property c2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("c2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Gray_ULight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gray_ULight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Ulight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED亮", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_竖上右合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_竖上右合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_竖上右开() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_竖上右开", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_竖上左合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_竖上左合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_竖上左开() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_竖上左开", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
