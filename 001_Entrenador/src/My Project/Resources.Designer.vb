Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Entrenador.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property DescargaBco() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DescargaBco", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FondoMain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FondoMain", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dtva1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dtva1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dtva2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dtva2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dtva3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dtva3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dtva4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dtva4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dtva5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dtva5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property slide_off() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("slide_off", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property slide_on() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("slide_on", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnAcceso0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnAcceso0", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnAcceso1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnAcceso1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_sin_Btn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("login_sin_Btn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Menu_Lista_icoCheck() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Menu_Lista_icoCheck", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
