Namespace My.Resources

    Partial Friend Module Resources
        Friend ReadOnly Property ui_table_tile_classic() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ui_table_tile_classic", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property buttons_new_not_owned() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("buttons_new_not_owned", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
