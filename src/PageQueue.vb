''' <summary>
''' Holds one shared, read-only PageQueue reference visible across the assembly.
''' </summary>
Friend NotInheritable Class PageQueue
    Friend Shared ReadOnly lastCaption As PageQueue
End Class
