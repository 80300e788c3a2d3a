Namespace My.Resources

    'This module is the strongly typed access to the project's Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("LEDTool5.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Minimize() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Minimize", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ArrowCloseRigth() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ArrowCloseRigth", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ArrowCloseLeft() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ArrowCloseLeft", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HIX2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HIX2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PR() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PR", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HIZ2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HIZ2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HI7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HI7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HI2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HI2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HI4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HI4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HIX3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HIX3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
