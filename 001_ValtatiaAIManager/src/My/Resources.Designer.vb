Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to My/Resources.resx.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Valtatia.AI.Manager.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Application64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Application64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BarcodeScannerBlue64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BarcodeScannerBlue64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cancel64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancel64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CardboardBoxOpenWithDollarSign64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CardboardBoxOpenWithDollarSign64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Connected64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Connected64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DatabaseConfigure64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DatabaseConfigure64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Delete64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Download64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Download64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlobeRefresh64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlobeRefresh64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Group_of_Users64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Group_of_Users64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo32_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo32_32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ReportWithNumbersRightArrow64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ReportWithNumbersRightArrow64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Settings64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Settings64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sitemap64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sitemap64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Upload64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Upload64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
