''' <summary>
''' Declares sealed classes with shared fields, one of them a writable PageService slot that starts
''' as Nothing and is replaced for every caller on each assignment, the rest self-typed ReadOnly
''' fields with no initializer.
''' </summary>
Friend NotInheritable Class RegistryDictionarySelectionSite
    Friend Shared lastCaption As PageService
End Class

Friend NotInheritable Class RegistryEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As RegistryEditorSelectionSite
End Class

Friend NotInheritable Class RegistryEventArgsSelectionSite
    Friend Shared ReadOnly lastCaption As RegistryEventArgsSelectionSite
End Class

Friend NotInheritable Class RegistryFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As RegistryFactorySelectionSite
End Class

Friend NotInheritable Class RegistryHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As RegistryHelperSelectionSite
End Class
