Namespace RDR2_Class

    ''' <summary>
    ''' The kind of a save as the upload page reports it: which game's editor layout reads it.
    ''' </summary>
    Public Enum SaveTypes
        UNKNOWN = 0
        RDR1 = 1
        RDR2 = 2
    End Enum

End Namespace

Namespace RDR2_Class

    ''' <summary>
    ''' A block of a save as the shared holder in HelpMods.vb types it; nothing else uses it.
    ''' </summary>
    Public NotInheritable Class Block
    End Class

End Namespace
