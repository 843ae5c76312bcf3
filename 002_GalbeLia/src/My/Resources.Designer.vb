' Strongly-typed access to My/Resources.resx (blank placeholder images), as the resource designer writes it.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("GalbeLia.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property StringKey() As String
            Get
                Return ResourceManager.GetString("StringKey")
            End Get
        End Property

        Friend ReadOnly Property gearheart() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gearheart"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Template() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Template"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Selection() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Selection"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DilbertViewerIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DilbertViewerIcon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property E_mail_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("E_mail_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Import_File() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Import_File"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property New_tape_measure11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("New_tape_measure11"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Settings_icon1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Settings_icon1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Settings_icon2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Settings_icon2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Error() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_Error"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property brightnesscontrast1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("brightnesscontrast1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contrast1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contrast1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deleteSe() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deleteSe"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_export() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_export"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dsts() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dsts"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property h1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("h1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ico_alpha_Info_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ico_alpha_Info_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property licenseX() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("licenseX"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property op1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("op1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh_256() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh_256"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property scan32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("scan32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sv5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sv5"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property update() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("update"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property upload1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("upload1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
