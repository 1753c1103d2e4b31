Namespace My.Resources

    ''' <summary>
    ''' The project's images (My Project\Resources.resx), read through a ResourceManager.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("MathGraphAddIn.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property graph3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("graph3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AnaGeo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnaGeo", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pfeil1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pfeil1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pfeil2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pfeil2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pfeil3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pfeil3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property KoordSystem() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("KoordSystem", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Koordsystem2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Koordsystem2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Koordsystem3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Koordsystem3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Koordsystem4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Koordsystem4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Koordsystem5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Koordsystem5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Koordsystem6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Koordsystem6", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SaveFileDialog() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SaveFileDialog", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FileOpen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FileOpen", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property StopHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("StopHS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Zoomout() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Zoomout", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kaestchen1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kaestchen1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kaestchen2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kaestchen2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FormRunHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FormRunHS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dreieck() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dreieck", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hilfe() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hilfe", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DeleteHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DeleteHS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FillUpHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FillUpHS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FillDownHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FillDownHS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
