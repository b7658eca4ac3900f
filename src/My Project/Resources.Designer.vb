Namespace My.Resources

    'Obrázky tlačítek Vrátit a Uložit (Resources.resx).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Sklad.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Save_6530_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save_6530_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Undo_16x_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Undo_16x_32"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
