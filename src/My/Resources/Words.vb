Namespace My.Resources

    ''' <summary>
    ''' Word resources of the general options page, looked up by name in the program's resources.
    ''' </summary>
    Friend Module Words
        Friend ReadOnly Property Tags2() As String
            Get
                Return ResourceManager.GetString("Tags2", Culture)
            End Get
        End Property
        Friend ReadOnly Property Signatures() As String
            Get
                Return ResourceManager.GetString("Signatures", Culture)
            End Get
        End Property
        Friend ReadOnly Property Repair() As String
            Get
                Return ResourceManager.GetString("Repair", Culture)
            End Get
        End Property
        Friend ReadOnly Property QuickSearch() As String
            Get
                Return ResourceManager.GetString("QuickSearch", Culture)
            End Get
        End Property
        Friend ReadOnly Property Errors() As String
            Get
                Return ResourceManager.GetString("Errors", Culture)
            End Get
        End Property
        Friend ReadOnly Property FullScree() As String
            Get
                Return ResourceManager.GetString("FullScree", Culture)
            End Get
        End Property
        Friend ReadOnly Property NetworkDebug1() As String
            Get
                Return ResourceManager.GetString("NetworkDebug1", Culture)
            End Get
        End Property
        Friend ReadOnly Property Database() As String
            Get
                Return ResourceManager.GetString("Database", Culture)
            End Get
        End Property
        Friend ReadOnly Property Database2() As String
            Get
                Return ResourceManager.GetString("Database2", Culture)
            End Get
        End Property
    End Module

    Partial Friend Module Resources
        Friend ReadOnly Property DataEngineeringSourceManagement() As String
            Get
                Return ResourceManager.GetString("DataEngineeringSourceManagement", resourceCulture)
            End Get
        End Property
        Friend ReadOnly Property HexEditor() As String
            Get
                Return ResourceManager.GetString("HexEditor", resourceCulture)
            End Get
        End Property
        Friend ReadOnly Property TextEditor() As String
            Get
                Return ResourceManager.GetString("TextEditor", resourceCulture)
            End Get
        End Property
        Friend ReadOnly Property TextFile() As String
            Get
                Return ResourceManager.GetString("TextFile", resourceCulture)
            End Get
        End Property
        Friend ReadOnly Property KeyAttri() As String
            Get
                Return ResourceManager.GetString("KeyAttri", resourceCulture)
            End Get
        End Property
    End Module

End Namespace
