Namespace My.Resources

    ''' <summary>The images the screens load (blank placeholders).</summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Belvebex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Carrinho() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Carrinho", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Grafico32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Grafico32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gem_okay() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gem_okay", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock_large_locked() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lock_large_locked", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property office2007__12_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("office2007__12_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_small", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exclui() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exclui", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
