Namespace My.Resources

    'strongly typed access to the images in Resources.resx
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ImageViewer.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BlueTool_FitAll_DISABLED() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_FitAll_DISABLED"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_FitAll_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_FitAll_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_FitAll_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_FitAll_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_FitAll_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_FitAll_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_Print_DISABLED() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_Print_DISABLED"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_Print_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_Print_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_Print_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_Print_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_Print_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_Print_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_RotateAntiClock_DISABLED() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_RotateAntiClock_DISABLED"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_RotateAntiClock_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_RotateAntiClock_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_RotateAntiClock_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_RotateAntiClock_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_RotateAntiClock_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_RotateAntiClock_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_RotateClock_DISABLED() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_RotateClock_DISABLED"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_RotateClock_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_RotateClock_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_RotateClock_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_RotateClock_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_RotateClock_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_RotateClock_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_ZoomMinus_DISABLED() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_ZoomMinus_DISABLED"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_ZoomMinus_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_ZoomMinus_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_ZoomMinus_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_ZoomMinus_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_ZoomMinus_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_ZoomMinus_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_ZoomPlus_DISABLED() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_ZoomPlus_DISABLED"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_ZoomPlus_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_ZoomPlus_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_ZoomPlus_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_ZoomPlus_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueTool_ZoomPlus_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueTool_ZoomPlus_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalBlue_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalBlue_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalBlue_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalBlue_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalBlue_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalBlue_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLSilver_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalLSilver_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLSilver_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalLSilver_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLSilver_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalLSilver_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLongOpen_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalLongOpen_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLongOpen_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalLongOpen_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLongOpen_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalLongOpen_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalRed_DOWN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalRed_DOWN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalRed_HOVER() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalRed_HOVER"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalRed_UP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlossyButton_NormalRed_UP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IVAbout1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IVAbout1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NoImage() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NoImage"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpdateIcon16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UpdateIcon16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _vellaniaSymbolLogoTransP32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_vellaniaSymbolLogoTransP32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property target1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("target1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property target1down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("target1down"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
