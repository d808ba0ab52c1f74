''' <summary>
''' More sealed classes with self-typed shared fields, which start as Nothing because they have no
''' initializer. A few add a new-tooltip factory, a form getter, or a helper that advances a list
''' enumerator held by the caller. Three classes expose writable shared fields, holding a
''' RegistryQueue, an Assembly and other references that any caller can replace.
''' </summary>
Friend NotInheritable Class ReferenceAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceAttributeSelectionSite
End Class

Friend NotInheritable Class ReferenceCollectionSelectionSite
    Friend Shared ReadOnly lastCaption As ReferenceCollectionSelectionSite
End Class

Friend NotInheritable Class ReferenceContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceContextSelectionSite
End Class

Friend NotInheritable Class ReferenceConverter
    Friend Shared ReadOnly lastCaption As ReferenceConverter
    ''' <summary>
    ''' Builds a new, empty SuperTooltipInfo on every call, so callers can fill in their own tooltip
    ''' without changing one that another control is using.
    ''' </summary>
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.SuperTooltipInfo
        Return New DevComponents.DotNetBar.SuperTooltipInfo()
    End Function
End Class

Friend NotInheritable Class ReferenceConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceConverterSelectionSite
End Class

Friend NotInheritable Class ReferenceDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceDictionarySelectionSite
End Class

Friend NotInheritable Class ReferenceEventArgsSelectionSite
    ''' <summary>
    ''' A writable shared field of type RegistryQueue. It starts as Nothing, and each assignment
    ''' changes the value for every reader in the process.
    ''' </summary>
    Friend Shared lastCaption As RegistryQueue
End Class

Friend NotInheritable Class ReferenceFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceFactorySelectionSite
End Class

Friend NotInheritable Class ReferenceHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceHelperSelectionSite
End Class

Friend NotInheritable Class ReferenceInfoSelectionSite
    ''' <summary>
    ''' A writable shared slot for one Assembly reference, which is Nothing until a caller stores
    ''' one.
    ''' </summary>
    Friend Shared lastCaption As System.Reflection.Assembly
End Class

Friend NotInheritable Class ReferenceInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceInvokerSelectionSite
End Class

Friend NotInheritable Class ReferenceLayoutSelectionSite
    Friend Shared ReadOnly lastCaption As ReferenceLayoutSelectionSite
End Class

Friend NotInheritable Class ReferenceListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceListSelectionSite
End Class

Friend NotInheritable Class ReferenceOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceOptionsSelectionSite
End Class

Friend NotInheritable Class ReferenceResolverSelectionSite
    Friend Shared ReadOnly lastCaption As ReferenceResolverSelectionSite
    ''' <summary>
    ''' List(Of T).Enumerator is a structure, so the parameter must be ByRef. Passed ByVal, MoveNext
    ''' would advance a copy, and the caller's Current would never move. It returns False once the
    ''' last element has been passed, and it throws InvalidOperationException if the list changed
    ''' after the enumerator was created.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByRef enumerator As Global.System.Collections.Generic.List(Of T).Enumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
End Class

Friend NotInheritable Class ReferenceSelectionSite
    Friend Shared ReadOnly lastCaption As ReferenceSelectionSite
End Class

Friend NotInheritable Class ReferenceSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceSerializerSelectionSite
    ''' <summary>
    ''' Returns the SuperTabItem_Saddle tab item from a ProjectDictionary form.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Saddle
    End Function
End Class

Friend NotInheritable Class ReferenceSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceSettingsSelectionSite
End Class

Friend NotInheritable Class ReferenceSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceSiteSelectionSite
End Class

Friend NotInheritable Class ReferenceTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceTableSelectionSite
End Class

Friend NotInheritable Class ReferenceTokenSelectionSite
    Friend Shared ReadOnly lastCaption As ReferenceTokenSelectionSite
End Class

Friend NotInheritable Class ReferenceTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ReferenceTypeSelectionSite
End Class
