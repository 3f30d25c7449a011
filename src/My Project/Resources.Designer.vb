'------------------------------------------------------------------------------
' Strongly typed access to the images of Resources.resx.
'------------------------------------------------------------------------------

Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Falcon_Vei.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Impressora32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Impressora32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Placa_256x92() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Placa_256x92"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Placa_Mod_1_256x92() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Placa_Mod_1_256x92"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Placa_Mod_2_256x92() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Placa_Mod_2_256x92"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property accept() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("accept"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remove"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_anterior() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seta_anterior"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_anterior32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seta_anterior32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_primeiro() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seta_primeiro"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_primeiro32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seta_primeiro32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_proximo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seta_proximo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_proximo32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seta_proximo32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_ultimo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seta_ultimo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seta_ultimo32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seta_ultimo32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property start32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("start32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
