Namespace My.Resources

    ''' <summary>The program's images (Resources.resx, embedded as JaldaLia.Resources).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("JaldaLia.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Private Function gambar(ByVal nama As String) As System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(nama), System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property bPlay() As System.Drawing.Bitmap
            Get
                Return gambar("bPlay")
            End Get
        End Property
        Friend ReadOnly Property bPause() As System.Drawing.Bitmap
            Get
                Return gambar("bPause")
            End Get
        End Property
        Friend ReadOnly Property pbRecord() As System.Drawing.Bitmap
            Get
                Return gambar("pbRecord")
            End Get
        End Property
        Friend ReadOnly Property soundeffectBG() As System.Drawing.Bitmap
            Get
                Return gambar("soundeffectBG")
            End Get
        End Property
        Friend ReadOnly Property TblSpin() As System.Drawing.Bitmap
            Get
                Return gambar("TblSpin")
            End Get
        End Property
        Friend ReadOnly Property BGSpin3() As System.Drawing.Bitmap
            Get
                Return gambar("BGSpin3")
            End Get
        End Property
        Friend ReadOnly Property BGNA() As System.Drawing.Bitmap
            Get
                Return gambar("BGNA")
            End Get
        End Property
        Friend ReadOnly Property BG01() As System.Drawing.Bitmap
            Get
                Return gambar("BG01")
            End Get
        End Property
        Friend ReadOnly Property BG02() As System.Drawing.Bitmap
            Get
                Return gambar("BG02")
            End Get
        End Property
        Friend ReadOnly Property BG03() As System.Drawing.Bitmap
            Get
                Return gambar("BG03")
            End Get
        End Property
        Friend ReadOnly Property Lock() As System.Drawing.Bitmap
            Get
                Return gambar("Lock")
            End Get
        End Property
        Friend ReadOnly Property unlock() As System.Drawing.Bitmap
            Get
                Return gambar("unlock")
            End Get
        End Property
        Friend ReadOnly Property kursor() As System.Drawing.Bitmap
            Get
                Return gambar("kursor")
            End Get
        End Property
        Friend ReadOnly Property kosong() As System.Drawing.Bitmap
            Get
                Return gambar("kosong")
            End Get
        End Property
    End Module
End Namespace
