''' <summary>
''' Sealed helper classes whose shared ProcessProject members each do one small step. Most return a
''' particular label, integer input, combo box or tab item member of a QueueProvider. The others
''' read a collection count, a selected tab or a key code, trim a string, or set a switch width or a
''' left padding. Getters return the control itself as a reference, so setting Text or Value on the
''' result changes what the form shows. No method depends on another having run first, and every one
''' uses its first or only argument without a check, so Nothing there raises NullReferenceException.
''' </summary>
Friend NotInheritable Class EditorSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorSerializerRegistryOptions
End Class

Friend NotInheritable Class EditorServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorServiceRegistryOptions
    ''' <summary>
    ''' Returns the form's Label_Deed member. EmulatorEditorRegistryOptions returns
    ''' Input_Deed_Status from the same kind of form, so both are needed when a caller works on that
    ''' label and that input together.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.Label_Deed
    End Function
End Class

Friend NotInheritable Class EditorSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorSetRegistryOptions
End Class

Friend NotInheritable Class EditorSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorSettingsRegistryOptions
End Class

Friend NotInheritable Class EditorSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorSiteRegistryOptions
End Class

Friend NotInheritable Class EditorStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorStackRegistryOptions
End Class

Friend NotInheritable Class EditorStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorStreamRegistryOptions
End Class

Friend NotInheritable Class EditorTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorTableRegistryOptions
End Class

Friend NotInheritable Class EditorTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorTokenRegistryOptions
End Class

Friend NotInheritable Class EditorTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorTreeRegistryOptions
    ''' <summary>
    ''' Returns LabelX148, read at the time of the call. If the form later replaces that label, a
    ''' reference kept from an earlier call still points at the old control.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX148
    End Function
End Class

Friend NotInheritable Class EditorTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorTypeRegistryOptions
End Class

Friend NotInheritable Class EmulatorAttributeRegistryOptions
    Friend Shared ReadOnly lastCaption As EmulatorAttributeRegistryOptions
End Class

Friend NotInheritable Class EmulatorCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorCollectionRegistryOptions
End Class

Friend NotInheritable Class EmulatorContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorContextRegistryOptions
End Class

Friend NotInheritable Class EmulatorConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorConverterRegistryOptions
End Class

Friend NotInheritable Class EmulatorDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorDesignerRegistryOptions
End Class

Friend NotInheritable Class EmulatorDictionaryRegistryOptions
    Friend Shared ReadOnly lastCaption As EmulatorDictionaryRegistryOptions
End Class

Friend NotInheritable Class EmulatorEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorEditorRegistryOptions
    ''' <summary>
    ''' Returns the Input_Deed_Status integer input. Reading or writing Value through the result
    ''' acts directly on that control. Any limits on the number belong to the control's own
    ''' settings, because this helper adds none.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_Status
    End Function
End Class

Friend NotInheritable Class EmulatorEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorEventArgsRegistryOptions
End Class

Friend NotInheritable Class EmulatorFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorFactoryRegistryOptions
End Class

Friend NotInheritable Class EmulatorHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorHelperRegistryOptions
End Class

Friend NotInheritable Class EmulatorInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorInfoRegistryOptions
End Class

Friend NotInheritable Class EmulatorInvokerRegistryOptions
    Friend Shared ReadOnly lastCaption As EmulatorInvokerRegistryOptions
End Class

Friend NotInheritable Class EmulatorLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorLayoutRegistryOptions
    ''' <summary>
    ''' Returns the ComboBox_Beats_UsedLocations combo box. FormInvoker.ProcessProject can then set
    ''' its SelectedIndex, with the ComboBox range rules that method follows.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Beats_UsedLocations
    End Function
End Class

Friend NotInheritable Class EmulatorListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorListRegistryOptions
End Class

Friend NotInheritable Class EmulatorLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorLoaderRegistryOptions
End Class

Friend NotInheritable Class EmulatorManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorManagerRegistryOptions
    ''' <summary>
    ''' Returns Input_Beats_Main_1. EmulatorRegistryOptions has the identical signature but returns
    ''' Input_Beats_Main_2, so the choice of helper alone decides which of the two inputs a caller
    ''' gets.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Main_1
    End Function
End Class

Friend NotInheritable Class EmulatorOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorOptionsRegistryOptions
    ''' <summary>
    ''' Returns the element count of a non-generic ICollection. Arrays qualify and report their
    ''' length, and a List(Of T) qualifies too. A three-element array gives 3 and an empty one gives
    ''' 0. A HashSet(Of T) implements only the generic ICollection(Of T), so it does not implement
    ''' this interface.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal list As Global.System.Collections.ICollection) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class EmulatorProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorProviderRegistryOptions
End Class

Friend NotInheritable Class EmulatorQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorQueueRegistryOptions
    ''' <summary>
    ''' Sets the width of the switch part of the DotNetBar switch button item. The value is passed
    ''' on unchanged, with no range check here.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal width As Integer)
        item.SwitchWidth = width
    End Sub
End Class

Friend NotInheritable Class EmulatorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorRegistryOptions
    ''' <summary>
    ''' Returns Input_Beats_Main_2, the sibling of the input returned by
    ''' EmulatorManagerRegistryOptions.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Main_2
    End Function
End Class

Friend NotInheritable Class EmulatorResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorResolverRegistryOptions
End Class

Friend NotInheritable Class EmulatorScopeRegistryOptions
    Friend Shared ReadOnly lastCaption As EmulatorScopeRegistryOptions
End Class

Friend NotInheritable Class EmulatorSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorSerializerRegistryOptions
End Class

Friend NotInheritable Class EmulatorServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorServiceRegistryOptions
End Class

Friend NotInheritable Class EmulatorSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorSetRegistryOptions
End Class

Friend NotInheritable Class EmulatorSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorSettingsRegistryOptions
End Class

Friend NotInheritable Class EmulatorSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorSiteRegistryOptions
End Class

Friend NotInheritable Class EmulatorStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorStackRegistryOptions
End Class

Friend NotInheritable Class EmulatorStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorStreamRegistryOptions
End Class

Friend NotInheritable Class EmulatorTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorTableRegistryOptions
End Class

Friend NotInheritable Class EmulatorTokenRegistryOptions
    Friend Shared ReadOnly lastCaption As EmulatorTokenRegistryOptions
End Class

Friend NotInheritable Class EmulatorTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorTreeRegistryOptions
End Class

Friend NotInheritable Class EmulatorTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EmulatorTypeRegistryOptions
End Class

Friend NotInheritable Class FileAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileAttributeRegistryOptions
End Class

Friend NotInheritable Class FileCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileCollectionRegistryOptions
End Class

Friend NotInheritable Class FileContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileContextRegistryOptions
End Class

Friend NotInheritable Class FileConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileConverterRegistryOptions
End Class

Friend NotInheritable Class FileDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileDesignerRegistryOptions
End Class

Friend NotInheritable Class FileDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileDictionaryRegistryOptions
End Class

Friend NotInheritable Class FileEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileEditorRegistryOptions
End Class

Friend NotInheritable Class FileEventArgsRegistryOptions
    Friend Shared ReadOnly lastCaption As FileEventArgsRegistryOptions
End Class

Friend NotInheritable Class FileFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileFactoryRegistryOptions
End Class

Friend NotInheritable Class FileHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileHelperRegistryOptions
End Class

Friend NotInheritable Class FileInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileInfoRegistryOptions
End Class

Friend NotInheritable Class FileInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileInvokerRegistryOptions
End Class

Friend NotInheritable Class FileLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileLayoutRegistryOptions
End Class

Friend NotInheritable Class FileListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileListRegistryOptions
End Class

Friend NotInheritable Class FileLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileLoaderRegistryOptions
End Class

Friend NotInheritable Class FileManagerRegistryOptions
    Friend Shared ReadOnly lastCaption As FileManagerRegistryOptions
End Class

Friend NotInheritable Class FileOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileOptionsRegistryOptions
End Class

Friend NotInheritable Class FileProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileProviderRegistryOptions
    ''' <summary>
    ''' Returns the text with leading and trailing white space removed, as judged by
    ''' Char.IsWhiteSpace, while inner spacing stays. For example, "  a b  " becomes "a b", a string
    ''' of only spaces becomes an empty string, and Nothing raises NullReferenceException. The
    ''' original string is not changed, since .NET strings are immutable.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal text As String) As String
        Return text.Trim()
    End Function
End Class

Friend NotInheritable Class FileQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileQueueRegistryOptions
End Class

Friend NotInheritable Class FileRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileRegistryOptions
End Class

Friend NotInheritable Class FileResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileResolverRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX104 member as it currently stands, including Nothing if that member
    ''' is unset.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX104
    End Function
End Class

Friend NotInheritable Class FileScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileScopeRegistryOptions
End Class

Friend NotInheritable Class FileSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileSerializerRegistryOptions
End Class

Friend NotInheritable Class FileServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileServiceRegistryOptions
    ''' <summary>
    ''' Returns LabelX139 from the given QueueProvider; the label is looked up on each call, not
    ''' cached.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX139
    End Function
End Class

Friend NotInheritable Class FileSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileSetRegistryOptions
    ''' <summary>
    ''' Returns the form's SuperTabItem19 member, a fixed tab that does not depend on which tab is
    ''' selected. Compare FileSiteRegistryOptions, which follows the current selection.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem19
    End Function
End Class

Friend NotInheritable Class FileSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileSettingsRegistryOptions
End Class

Friend NotInheritable Class FileSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileSiteRegistryOptions
    ''' <summary>
    ''' Returns whichever tab the strip currently has selected. Two calls made before and after the
    ''' user switches tabs can therefore return different items, unlike the fixed tabs returned by
    ''' FileSetRegistryOptions and FormSetRegistryOptions.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal strip As DevComponents.DotNetBar.SuperTabStrip) As DevComponents.DotNetBar.SuperTabItem
        Return strip.SelectedTab
    End Function
End Class

Friend NotInheritable Class FileStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileStackRegistryOptions
End Class

Friend NotInheritable Class FileStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileStreamRegistryOptions
    ''' <summary>
    ''' Returns LabelX85. Changes made through the returned label, such as its Text, appear on that
    ''' form at once.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX85
    End Function
End Class

Friend NotInheritable Class FileTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileTableRegistryOptions
End Class

Friend NotInheritable Class FileTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileTokenRegistryOptions
End Class

Friend NotInheritable Class FileTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileTreeRegistryOptions
End Class

Friend NotInheritable Class FileTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FileTypeRegistryOptions
End Class

Friend NotInheritable Class FormAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormAttributeRegistryOptions
End Class

Friend NotInheritable Class FormCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormCollectionRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX142 member by reference; no copy of the label is made.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX142
    End Function
End Class

Friend NotInheritable Class FormContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormContextRegistryOptions
End Class

Friend NotInheritable Class FormConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormConverterRegistryOptions
End Class

Friend NotInheritable Class FormDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormDesignerRegistryOptions
End Class

Friend NotInheritable Class FormDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormDictionaryRegistryOptions
End Class

Friend NotInheritable Class FormEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormEditorRegistryOptions
End Class

Friend NotInheritable Class FormEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormEventArgsRegistryOptions
End Class

Friend NotInheritable Class FormFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormFactoryRegistryOptions
End Class

Friend NotInheritable Class FormHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormHelperRegistryOptions
    ''' <summary>
    ''' Returns LabelX90 from the supplied QueueProvider, following the same read-only getter
    ''' pattern as the other label helpers here.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX90
    End Function
End Class

Friend NotInheritable Class FormInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormInfoRegistryOptions
End Class

Friend NotInheritable Class FormInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormInvokerRegistryOptions
End Class

Friend NotInheritable Class FormLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormLayoutRegistryOptions
End Class

Friend NotInheritable Class FormListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormListRegistryOptions
End Class

Friend NotInheritable Class FormLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormLoaderRegistryOptions
End Class

Friend NotInheritable Class FormManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormManagerRegistryOptions
    ''' <summary>
    ''' Sets only the left padding of the label item; the other edges are untouched. The integer
    ''' reaches the item unchanged, so negative values are not filtered here.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.LabelItem, ByVal padding As Integer)
        item.PaddingLeft = padding
    End Sub
End Class

Friend NotInheritable Class FormOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormOptionsRegistryOptions
End Class

Friend NotInheritable Class FormProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormProviderRegistryOptions
    ''' <summary>
    ''' Returns the key code without modifier flags. Pressing Ctrl+S gives Keys.S here, while
    ''' KeyData on the same event would be Keys.S Or Keys.Control. Callers that need to tell Ctrl+S
    ''' from a plain S must read the modifiers separately.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal e As Global.System.Windows.Forms.KeyEventArgs) As Global.System.Windows.Forms.Keys
        Return e.KeyCode
    End Function
End Class

Friend NotInheritable Class FormQueueRegistryOptions
    Friend Shared ReadOnly lastCaption As FormQueueRegistryOptions
End Class

Friend NotInheritable Class FormRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormRegistryOptions
End Class

Friend NotInheritable Class FormResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormResolverRegistryOptions
End Class

Friend NotInheritable Class FormScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormScopeRegistryOptions
End Class

Friend NotInheritable Class FormSerializerRegistryOptions
    Friend Shared ReadOnly lastCaption As FormSerializerRegistryOptions
End Class

Friend NotInheritable Class FormServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormServiceRegistryOptions
End Class

Friend NotInheritable Class FormSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormSetRegistryOptions
    ''' <summary>
    ''' Returns the form's SuperTabItem1 member, a fixed tab distinct from the SuperTabItem19
    ''' returned by FileSetRegistryOptions.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem1
    End Function
End Class

Friend NotInheritable Class FormSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormSettingsRegistryOptions
End Class

Friend NotInheritable Class FormSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormSiteRegistryOptions
End Class

Friend NotInheritable Class FormStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormStackRegistryOptions
End Class

Friend NotInheritable Class FormStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormStreamRegistryOptions
End Class

Friend NotInheritable Class FormTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormTableRegistryOptions
End Class

Friend NotInheritable Class FormTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormTokenRegistryOptions
End Class

Friend NotInheritable Class FormTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormTreeRegistryOptions
End Class

Friend NotInheritable Class FormTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FormTypeRegistryOptions
End Class

Friend NotInheritable Class FunctionAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionAttributeRegistryOptions
    ''' <summary>
    ''' Returns LabelX116 from the given form; the result is Nothing whenever that member holds
    ''' Nothing.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX116
    End Function
End Class

Friend NotInheritable Class FunctionCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionCollectionRegistryOptions
End Class

Friend NotInheritable Class FunctionContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionContextRegistryOptions
End Class

Friend NotInheritable Class FunctionConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionConverterRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX78 member, read fresh on each call like every QueueProvider getter
    ''' in this file.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX78
    End Function
End Class

Friend NotInheritable Class FunctionDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionDesignerRegistryOptions
End Class

Friend NotInheritable Class FunctionDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionDictionaryRegistryOptions
End Class
