Option Strict On
Option Explicit On

Namespace My.Resources

    ' The images this part's pages show (blank placeholders in My\Resources.resx).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager(GetType(Resources).Namespace.Replace(".My.Resources", ".Resources"), GetType(Resources).Assembly)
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

        Friend ReadOnly Property c3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("c3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED_Gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Gray", resourceCulture), System.Drawing.Bitmap)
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
