Namespace My.Resources

    Partial Friend Module Resources
        Friend ReadOnly Property RDR2_SAVE_BUNDLE_EXISTS() As String
            Get
                Return ResourceManager.GetString("RDR2_SAVE_BUNDLE_EXISTS", resourceCulture)
            End Get
        End Property
        Friend ReadOnly Property RDR2_SAVE_BUNDLE_EXISTS_MESSAGE() As String
            Get
                Return ResourceManager.GetString("RDR2_SAVE_BUNDLE_EXISTS_MESSAGE", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
