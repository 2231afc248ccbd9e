Namespace My.Resources
    ' Strongly typed access to My Project\Resources.resx (blank placeholder images).
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("briroLix.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property removepivotfield_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("removepivotfield_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _48x48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_48x48", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preview_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("preview_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deletetable() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deletetable", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chartsrotate_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chartsrotate_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backward_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("backward_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property out_minuscol() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("out_minuscol", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property out_pluscol() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("out_pluscol", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
