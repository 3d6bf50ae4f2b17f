Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  Strongly typed access to the images of My Project\Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HMP300.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property C_tools() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C_tools"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property E_tools() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("E_tools"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Light"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Ulight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED_Light_G() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Light_G"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED_Ulight_G() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Ulight_G"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Language() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Language"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NEW0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NEW0"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Red_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Red_Light"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Red_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Red_Ulight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Yellow_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Yellow_Light"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Yellow_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Yellow_Ulight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 保存() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("保存"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_合"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 通讯故障() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯故障"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 通讯正常() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯正常"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 通讯连接() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯连接"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
