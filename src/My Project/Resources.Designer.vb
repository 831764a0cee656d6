Namespace My.Resources

    'Imágenes del formulario principal, leídas de My Project/Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("dalnoNix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function Imagen(ByVal nombre As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(nombre), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property Back() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Back")
            End Get
        End Property

        Friend ReadOnly Property Fwd() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Fwd")
            End Get
        End Property

        Friend ReadOnly Property Go() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Go")
            End Get
        End Property

        Friend ReadOnly Property Cruz() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Cruz")
            End Get
        End Property

        Friend ReadOnly Property Refresh() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Refresh")
            End Get
        End Property

        Friend ReadOnly Property Favourites() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Favourites")
            End Get
        End Property

        Friend ReadOnly Property Cerrar() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Cerrar")
            End Get
        End Property

        Friend ReadOnly Property Display_p() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Display_p")
            End Get
        End Property

        Friend ReadOnly Property Mundo_azul() As Global.System.Drawing.Bitmap
            Get
                Return Imagen("Mundo_azul")
            End Get
        End Property
    End Module
End Namespace
