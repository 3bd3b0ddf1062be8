Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("MisaLix.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Private Function Imagem(ByVal nome As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(nome), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property _1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("1")
            End Get
        End Property

        Friend ReadOnly Property arquivoAzul16x16() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("arquivoAzul16x16")
            End Get
        End Property

        Friend ReadOnly Property arquivoAzul32x32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("arquivoAzul32x32")
            End Get
        End Property

        Friend ReadOnly Property Bom() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Bom")
            End Get
        End Property

        Friend ReadOnly Property btn1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("btn1")
            End Get
        End Property

        Friend ReadOnly Property caminhao48x48() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("caminhao48x48")
            End Get
        End Property

        Friend ReadOnly Property close1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("close1")
            End Get
        End Property

        Friend ReadOnly Property conference() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("conference")
            End Get
        End Property

        Friend ReadOnly Property cookie() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("cookie")
            End Get
        End Property

        Friend ReadOnly Property creditcard() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("creditcard")
            End Get
        End Property

        Friend ReadOnly Property currency_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("currency_16x16")
            End Get
        End Property

        Friend ReadOnly Property currency_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("currency_32x32")
            End Get
        End Property

        Friend ReadOnly Property desliga32x32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("desliga32x32")
            End Get
        End Property

        Friend ReadOnly Property Excelente() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Excelente")
            End Get
        End Property

        Friend ReadOnly Property final2() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("final2")
            End Get
        End Property

        Friend ReadOnly Property icon_sintegra() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("icon_sintegra")
            End Get
        End Property

        Friend ReadOnly Property logo143x245() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("logo143x245")
            End Get
        End Property

        Friend ReadOnly Property logo393x195transparente1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("logo393x195transparente1")
            End Get
        End Property

        Friend ReadOnly Property logo_gestor() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("logo_gestor")
            End Get
        End Property

        Friend ReadOnly Property logogw() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("logogw")
            End Get
        End Property

        Friend ReadOnly Property money() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("money")
            End Get
        End Property

        Friend ReadOnly Property organize() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("organize")
            End Get
        End Property

        Friend ReadOnly Property organize1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("organize1")
            End Get
        End Property

        Friend ReadOnly Property password32x32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("password32x32")
            End Get
        End Property

        Friend ReadOnly Property password48x48() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("password48x48")
            End Get
        End Property

        Friend ReadOnly Property Ruim() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Ruim")
            End Get
        End Property

        Friend ReadOnly Property scanner32x32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("scanner32x32")
            End Get
        End Property

        Friend ReadOnly Property sintegra() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("sintegra")
            End Get
        End Property

        Friend ReadOnly Property suport_M_online() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("suport_M_online")
            End Get
        End Property

        Friend ReadOnly Property Wallpapers_room_com___Edisso_by_yingjunjiu_1280x1024() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Wallpapers_room_com___Edisso_by_yingjunjiu_1280x1024")
            End Get
        End Property

    End Module
End Namespace
