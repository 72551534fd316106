Namespace My.Resources

    'Classe de ressources fortement typée, pour rechercher des images et des sons.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CAR_GAME.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property web_images_pc_wrong1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("web_images_pc_wrong1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property finish() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("finish"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OIP__83_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OIP__83_"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OIP__76_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OIP__76_"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1__3_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1__3_"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2__3_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2__3_"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2__4_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2__4_"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property motorcyclist_top_view_3d_rendering_260nw_469353797__2_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("motorcyclist_top_view_3d_rendering_260nw_469353797__2_"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property racing_cars_finish_line_top_view_racing_illustrations_80590_1117__2_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("racing_cars_finish_line_top_view_racing_illustrations_80590_1117__2_"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property racing_cars_finish_line_top_view_racing_illustrations_80590_1117__3_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("racing_cars_finish_line_top_view_racing_illustrations_80590_1117__3_"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tutu() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("tutu")
            End Get
        End Property
    End Module
End Namespace
