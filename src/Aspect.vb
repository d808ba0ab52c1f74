' Declares a set of sealed internal classes, each holding one shared read-only field typed as its
' own class. Only AspectAttribute adds behaviour: it builds a System.Drawing.Font from a family
' name, a size and a style. No state passes between the classes, and no call order is required.
#Region " Imports "


#End Region

#Region " Classes "

Friend NotInheritable Class Aspect
    ''' <summary>
    ''' The field has no initializer and no shared constructor sets it, so it reads as Nothing;
    ''' every class below repeats this pattern.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As Aspect
End Class

Friend NotInheritable Class AspectAttribute
    Friend Shared ReadOnly lastCaption As AspectAttribute
    ''' <summary>
    ''' Each call returns a new Font, so the caller owns it and must dispose it. The Font
    ''' constructor throws ArgumentException when emSize is zero, negative or infinite.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal familyName As String, ByVal emSize As Single, ByVal style As Global.System.Drawing.FontStyle) As Global.System.Drawing.Font
        Return New Global.System.Drawing.Font(familyName, emSize, style)
    End Function
End Class

Friend NotInheritable Class AspectAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectAttributeRegistryOptions
End Class

Friend NotInheritable Class AspectAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectAttributeSelectionSite
End Class

Friend NotInheritable Class AspectCollection
    Protected Friend Shared ReadOnly lastCaption As AspectCollection
End Class

Friend NotInheritable Class AspectCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectCollectionRegistryOptions
End Class

Friend NotInheritable Class AspectCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectCollectionSelectionSite
End Class

Friend NotInheritable Class AspectContext
    Protected Friend Shared ReadOnly lastCaption As AspectContext
End Class

Friend NotInheritable Class AspectContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectContextRegistryOptions
End Class

Friend NotInheritable Class AspectContextSelectionSite
    Friend Shared ReadOnly lastCaption As AspectContextSelectionSite
End Class

Friend NotInheritable Class AspectConverter
    Protected Friend Shared ReadOnly lastCaption As AspectConverter
End Class

Friend NotInheritable Class AspectConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectConverterRegistryOptions
End Class

Friend NotInheritable Class AspectDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectDesignerRegistryOptions
End Class

Friend NotInheritable Class AspectDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectDesignerSelectionSite
End Class

#End Region
