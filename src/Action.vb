#Region " Classes "

''' <summary>
''' Every class in this file is NotInheritable and holds one Shared ReadOnly field typed as the
''' class itself. Only the declaration initializer or a Shared Sub New may assign such a field.
''' Until one does, it reads as Nothing, so a member access through it throws.
''' </summary>
Friend NotInheritable Class ActionStack
    Protected Friend Shared ReadOnly lastCaption As ActionStack
End Class

Friend NotInheritable Class ActionStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionStackRegistryOptions
End Class

Friend NotInheritable Class ActionStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionStreamRegistryOptions
End Class

Friend NotInheritable Class ActionStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionStreamSelectionSite
End Class

Friend NotInheritable Class ActionTable
    Protected Friend Shared ReadOnly lastCaption As ActionTable
End Class

Friend NotInheritable Class ActionTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionTableRegistryOptions
End Class

Friend NotInheritable Class ActionTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionTableSelectionSite
End Class

Friend NotInheritable Class ActionTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionTokenRegistryOptions
End Class

Friend NotInheritable Class ActionTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionTokenSelectionSite
End Class

Friend NotInheritable Class ActionTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionTreeRegistryOptions
End Class

Friend NotInheritable Class ActionTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionTreeSelectionSite
End Class

Friend NotInheritable Class ActionType
    ''' <summary>
    ''' This field is Friend where its neighbours are Protected Friend. In a NotInheritable
    ''' class both reach exactly the same code, the whole assembly, so the difference changes no
    ''' caller.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As ActionType
End Class

Friend NotInheritable Class ActionTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionTypeRegistryOptions
End Class

Friend NotInheritable Class ActionTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionTypeSelectionSite
End Class

#End Region
