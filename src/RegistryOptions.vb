''' <summary>
''' Keeps the same pattern of sealed classes whose shared self-typed field starts as Nothing, some
''' with a one-line shared helper. The helpers read a point's X coordinate, set a NumericUpDown
''' minimum or a switch item's on-colour, store or read panels and tab items on the forms, or return
''' a list element.
''' </summary>
Friend NotInheritable Class Registry
    Friend Shared ReadOnly lastCaption As Registry
    ''' <summary>
    ''' Point is a structure, so the caller's point arrives as a copy and is not changed. For
    ''' example, a point at (12, 40) returns 12.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal point As Global.System.Drawing.Point) As Integer
        Return point.X
    End Function
End Class

Friend NotInheritable Class RegistryAttribute
    Protected Friend Shared ReadOnly lastCaption As RegistryAttribute
End Class

Friend NotInheritable Class RegistryAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryAttributeRegistryOptions
End Class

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
    ''' <summary>
    ''' Returns the panel that ProjectToken.ProcessProject stores, so after that call this method
    ''' yields the same SuperTabControlPanel.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabControlPanel
        Return form.SuperTabControlPanel12
    End Function
End Class

Friend NotInheritable Class RegistryEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryEditorRegistryOptions
End Class

Friend NotInheritable Class RegistryEventArgs
    Protected Friend Shared ReadOnly lastCaption As RegistryEventArgs
    ''' <summary>
    ''' Raising Minimum above the current Value moves Value up to the new Minimum. Raising it above
    ''' Maximum also raises Maximum to match.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal input As Global.System.Windows.Forms.NumericUpDown, ByVal value As Decimal)
        input.Minimum = value
    End Sub
End Class

Friend NotInheritable Class RegistryEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryEventArgsRegistryOptions
End Class

Friend NotInheritable Class RegistryFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryFactoryRegistryOptions
    ''' <summary>
    ''' Returns LabelX138 from a QueueProvider form, one of the label getters on that form type.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX138
    End Function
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
    ''' <summary>
    ''' Replaces the PanelEx reference the form keeps in UploadButtonPanel.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.UploadButtonPanel = value
    End Sub
End Class

Friend NotInheritable Class RegistryInvoker
    Protected Friend Shared ReadOnly lastCaption As RegistryInvoker
End Class

Friend NotInheritable Class RegistryInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryInvokerRegistryOptions
    ''' <summary>
    ''' Sets the background colour the switch item shows only while it is in its on state. The
    ''' off-state colour is a separate property that this call leaves unchanged.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As Global.System.Drawing.Color)
        item.OnBackColor = value
    End Sub
End Class

Friend NotInheritable Class RegistryLayout
    Protected Friend Shared ReadOnly lastCaption As RegistryLayout
End Class

Friend NotInheritable Class RegistryLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryLayoutRegistryOptions
End Class






Friend NotInheritable Class RegistryStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryStackRegistryOptions
    ''' <summary>
    ''' Returns SuperTabItem5 from a QueueProvider form. QueueScopeRegistryOptions reads
    ''' SuperTabItem6 from the same form type.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem5
    End Function
End Class

Friend NotInheritable Class RegistryTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As RegistryTokenRegistryOptions
    ''' <summary>
    ''' Same lookup as QueueSerializer: indexes from 0 to Count - 1 return an element, and any other
    ''' index throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class


