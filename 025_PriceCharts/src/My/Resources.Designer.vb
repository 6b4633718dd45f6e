Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The toolbar and menu images of frmChart, read from My/Resources.resx (blank placeholders).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PriceCharts.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Candle() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Candle", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ColorSettings2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ColorSettings2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CrossHair() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CrossHair", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LineChart() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LineChart", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OHLC() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OHLC", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WATCH() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WATCH", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property horizontal() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("horizontal", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property trendline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("trendline", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vertical() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vertical", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property xaxis() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("xaxis", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoomminus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoomminus", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoomplus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoomplus", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
