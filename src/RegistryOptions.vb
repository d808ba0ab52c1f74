''' <summary>
''' Friend field, where the other types here use Protected Friend. With the class NotInheritable,
''' both forms reach the same code in this assembly.
''' </summary>
Friend NotInheritable Class Registry
    Friend Shared ReadOnly lastCaption As Registry
End Class

''' <summary>
''' A ReadOnly Shared field may be assigned only in its own initializer or in a Shared Sub New of
''' its class. Any later assignment fails to compile.
''' </summary>
Friend NotInheritable Class RegistryAttribute
    Protected Friend Shared ReadOnly lastCaption As RegistryAttribute
End Class

''' <summary>
''' This class is NotInheritable, so a value stored here can only be an exact
''' RegistryAttributeRegistryOptions, never a subtype.
''' </summary>
Friend NotInheritable Class RegistryAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryAttributeRegistryOptions
End Class

''' <summary>
''' Reference-type fields start as Nothing, so a reader must allow for Nothing until a value is set.
''' </summary>
Friend NotInheritable Class RegistryCollection
    Protected Friend Shared ReadOnly lastCaption As RegistryCollection
End Class

Friend NotInheritable Class RegistryCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryCollectionRegistryOptions
End Class

Friend NotInheritable Class RegistryContext
    Protected Friend Shared ReadOnly lastCaption As RegistryContext
End Class

Friend NotInheritable Class RegistryContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryContextRegistryOptions
End Class

Friend NotInheritable Class RegistryConverter
    Protected Friend Shared ReadOnly lastCaption As RegistryConverter
End Class

Friend NotInheritable Class RegistryConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryConverterRegistryOptions
End Class

Friend NotInheritable Class RegistryDesigner
    Protected Friend Shared ReadOnly lastCaption As RegistryDesigner
End Class

Friend NotInheritable Class RegistryDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryDesignerRegistryOptions
End Class

Friend NotInheritable Class RegistryDictionary
    Protected Friend Shared ReadOnly lastCaption As RegistryDictionary
End Class

Friend NotInheritable Class RegistryDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryDictionaryRegistryOptions
End Class

Friend NotInheritable Class RegistryEditor
    Protected Friend Shared ReadOnly lastCaption As RegistryEditor
End Class

Friend NotInheritable Class RegistryEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryEditorRegistryOptions
End Class

Friend NotInheritable Class RegistryEventArgs
    Protected Friend Shared ReadOnly lastCaption As RegistryEventArgs
End Class

Friend NotInheritable Class RegistryEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryEventArgsRegistryOptions
End Class

Friend NotInheritable Class RegistryFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryFactoryRegistryOptions
End Class

Friend NotInheritable Class RegistryHelper
    Protected Friend Shared ReadOnly lastCaption As RegistryHelper
End Class

Friend NotInheritable Class RegistryHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryHelperRegistryOptions
End Class

Friend NotInheritable Class RegistryInfo
    Protected Friend Shared ReadOnly lastCaption As RegistryInfo
End Class

Friend NotInheritable Class RegistryInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryInfoRegistryOptions
End Class

Friend NotInheritable Class RegistryInvoker
    Protected Friend Shared ReadOnly lastCaption As RegistryInvoker
End Class

Friend NotInheritable Class RegistryInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryInvokerRegistryOptions
End Class

''' <summary>
''' With no constructor declared, Visual Basic supplies a public parameterless one, so New
''' RegistryLayout() works anywhere in this assembly.
''' </summary>
Friend NotInheritable Class RegistryLayout
    Protected Friend Shared ReadOnly lastCaption As RegistryLayout
End Class

Friend NotInheritable Class RegistryLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryLayoutRegistryOptions
End Class
