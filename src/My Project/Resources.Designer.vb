Namespace My.Resources
    ' The program's pictures and icons, from Resources.resx (blank placeholders).
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("ClockNet.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property clock_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clock_48"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Music() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Music"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alphaclock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alphaclock"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property accept() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("accept"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remove"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tools_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tools_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pencil_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pencil_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 未命名_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("未命名_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 未命名_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("未命名_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AD19554586副本() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AD19554586副本"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prev() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("prev"), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property play() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("play"), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property pause() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("pause"), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _next() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("next"), Global.System.Drawing.Icon)
            End Get
        End Property

    End Module
End Namespace
