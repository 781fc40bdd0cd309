Namespace My.Resources

    'A strongly-typed resource class, for looking up localized strings and images.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        'Returns the cached ResourceManager instance used by this class.
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Quick_Process_Instrumentation_Diagram.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Astro_Libra__WF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Astro_Libra__WF"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bezier_Connector_WF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bezier_Connector_WF"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Brush_01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Brush_01"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Connection_port() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Connection_port"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Copy"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cut"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Export() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Export"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Form_06() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Form_06"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hand_03() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hand_03"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Landscape() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Landscape"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Orthogonal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Orthogonal"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paint_bucket_WF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Paint_bucket_WF"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paste() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Paste"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Polyline() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Polyline"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Portrait() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Portrait"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Product_Box_With_Disc() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Product_Box_With_Disc"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Redo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Redo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Restore_01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Restore_01"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save_01_WF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save_01_WF"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shape_Square_2_WF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shape_Square_2_WF"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SplineCurve() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SplineCurve"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Text_Edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Text_Edit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Undo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Undo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property directline() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("directline"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dot() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dot"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grid() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grid"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lineconnection() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lineconnection"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nogrid() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nogrid"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rotate_left() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rotate_left"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rotate_right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rotate_right"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ruler() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ruler"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property same_size() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("same_size"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property same_width() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("same_width"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property snap_to_grid() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("snap_to_grid"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
