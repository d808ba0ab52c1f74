''' <summary>
''' Holds one shared, read-only PageInfo reference.
''' </summary>
Friend NotInheritable Class PageInfo
    ''' <summary>
    ''' Protected adds nothing here because the class is NotInheritable.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As PageInfo
End Class
