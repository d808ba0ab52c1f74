''' <summary>
''' The values the horses page's teardown gives its fields back: no editor, no picture, no
''' picture list.
''' </summary>
Friend NotInheritable Class ProjectDictionaryDefaults
    Friend Shared ReadOnly nextCodeword As RegistryQueue = Nothing
    Friend Shared ReadOnly resultCache As Image = Nothing
    Friend Shared ReadOnly proceduresList As Image() = Nothing
End Class
