' Typed placeholder fields that the obfuscated files read (never assigned: each is Nothing).
Friend NotInheritable Class ConfigAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As String
End Class

Friend NotInheritable Class PcitureServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As Image
End Class


Friend NotInheritable Class TemplateConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As WindowStack
End Class

Friend NotInheritable Class TreeNodeTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EventArgs
End Class


Friend NotInheritable Class ServerHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As List(Of DevComponents.AdvTree.Node)
End Class








Friend NotInheritable Class GroupResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As WindowStack()
End Class





Friend NotInheritable Class CommandTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As Dictionary(Of String, WindowStack())
End Class

Friend NotInheritable Class NodeTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DevComponents.AdvTree.Node
End Class

