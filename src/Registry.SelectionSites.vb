''' <summary>
''' Declares a set of sealed holder classes. Most of them expose one shared read-only field typed as
''' the class itself, declared without an initializer, so it reads Nothing by default. A few classes
''' instead keep a writable shared reference to another type, which any code in the assembly may
''' overwrite, so every reader sees the last assignment. Four classes add a static ProcessProject
''' helper that forwards one operation to a collection or form passed in: clearing a Dictionary,
''' indexing a List, adding to a SortedDictionary, or setting a style member. None of the helpers
''' keep state between calls.
''' </summary>
Friend NotInheritable Class EditorSerializerSelectionSite
    ''' <summary>
    ''' The class is NotInheritable, so the Protected part of Protected Friend can never apply, and
    ''' the field is reachable only from within the assembly, the same as a plain Friend field.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As EditorSerializerSelectionSite
End Class

Friend NotInheritable Class EditorServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorServiceSelectionSite
End Class

Friend NotInheritable Class EditorSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorSettingsSelectionSite
End Class

Friend NotInheritable Class EditorTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorTreeSelectionSite
End Class

Friend NotInheritable Class EmulatorContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorContextSelectionSite
    ''' <summary>
    ''' Empties the caller's own dictionary in place rather than returning a new one, so every other
    ''' holder of the same reference also sees it empty afterwards; an already empty dictionary is
    ''' left unchanged, and passing Nothing fails with a NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(Of TKey, TValue)(ByVal dictionary As Global.System.Collections.Generic.Dictionary(Of TKey, TValue))
        dictionary.Clear()
    End Sub
End Class

Friend NotInheritable Class EmulatorEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorEditorSelectionSite
End Class

Friend NotInheritable Class EmulatorEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorEventArgsSelectionSite
End Class

Friend NotInheritable Class EmulatorLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorLayoutSelectionSite
End Class

Friend NotInheritable Class EmulatorListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorListSelectionSite
End Class

Friend NotInheritable Class EmulatorManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorManagerSelectionSite
    ''' <summary>
    ''' Reads straight through the List indexer with no range check of its own: for a list {7, 8,
    ''' 9}, index 1 returns 8, while index 3 or -1 throws ArgumentOutOfRangeException from the list
    ''' itself.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class

Friend NotInheritable Class EmulatorOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorOptionsSelectionSite
End Class

Friend NotInheritable Class EmulatorResolverSelectionSite
    ''' <summary>
    ''' Declared Friend rather than Protected Friend, which gives the same reach here because the
    ''' class cannot be derived from.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As EmulatorResolverSelectionSite
End Class

Friend NotInheritable Class EmulatorScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorScopeSelectionSite
End Class

Friend NotInheritable Class EmulatorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorSelectionSite
End Class

Friend NotInheritable Class EmulatorServiceSelectionSite
    ''' <summary>
    ''' Unlike the self-typed fields, this one is writable and shared across all callers, so
    ''' replacing it changes what every later reader gets.
    ''' </summary>
    Friend Shared lastCaption As ImageScope
End Class

Friend NotInheritable Class EmulatorSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorSetSelectionSite
End Class

Friend NotInheritable Class EmulatorSettingsSelectionSite
    Friend Shared ReadOnly lastCaption As EmulatorSettingsSelectionSite
End Class

Friend NotInheritable Class EmulatorSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorSiteSelectionSite
End Class

Friend NotInheritable Class EmulatorStackSelectionSite
    Friend Shared ReadOnly lastCaption As EmulatorStackSelectionSite
End Class

Friend NotInheritable Class EmulatorStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EmulatorStreamSelectionSite
End Class

Friend NotInheritable Class EmulatorTokenSelectionSite
    Friend Shared ReadOnly lastCaption As EmulatorTokenSelectionSite
End Class

Friend NotInheritable Class EmulatorTypeSelectionSite
    Friend Shared ReadOnly lastCaption As EmulatorTypeSelectionSite
End Class

Friend NotInheritable Class FileAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileAttributeSelectionSite
End Class

Friend NotInheritable Class FileContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileContextSelectionSite
    ''' <summary>
    ''' SortedDictionary keeps its keys ordered by its comparer, so adding key 3 and then key 1
    ''' still enumerates 1 before 3. Adding a key that is already present throws ArgumentException,
    ''' and a Nothing key throws ArgumentNullException; neither case changes the dictionary.
    ''' </summary>
    Friend Shared Sub ProcessProject(Of TKey, TValue)(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of TKey, TValue), ByVal key As TKey, ByVal value As TValue)
        dictionary.Add(key, value)
    End Sub
End Class

Friend NotInheritable Class FileDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileDesignerSelectionSite
End Class

Friend NotInheritable Class FileEditorSelectionSite
    ''' <summary>
    ''' Two things can change here: the shared reference itself can be swapped for another list, and
    ''' the rows inside the current list can be added or removed by any holder of it.
    ''' </summary>
    Friend Shared lastCaption As List(Of DataGridViewRow)
End Class

Friend NotInheritable Class FileHelperSelectionSite
    Friend Shared ReadOnly lastCaption As FileHelperSelectionSite
End Class

Friend NotInheritable Class FileLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileLoaderSelectionSite
End Class

Friend NotInheritable Class FileQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileQueueSelectionSite
End Class

Friend NotInheritable Class FileResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileResolverSelectionSite
End Class

Friend NotInheritable Class FileScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileScopeSelectionSite
End Class

Friend NotInheritable Class FileSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileSerializerSelectionSite
End Class

Friend NotInheritable Class FileServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileServiceSelectionSite
End Class

Friend NotInheritable Class FileSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileSetSelectionSite
End Class

Friend NotInheritable Class FileSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileSettingsSelectionSite
End Class

Friend NotInheritable Class FileStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileStackSelectionSite
End Class

Friend NotInheritable Class FileStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileStreamSelectionSite
End Class

Friend NotInheritable Class FileTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileTokenSelectionSite
End Class

Friend NotInheritable Class FileTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FileTreeSelectionSite
End Class

Friend NotInheritable Class FormCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormCollectionSelectionSite
End Class

Friend NotInheritable Class FormContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormContextSelectionSite
End Class

Friend NotInheritable Class FormConverterSelectionSite
    Friend Shared ReadOnly lastCaption As FormConverterSelectionSite
End Class

Friend NotInheritable Class FormDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormDesignerSelectionSite
End Class

Friend NotInheritable Class FormDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormDictionarySelectionSite
End Class

Friend NotInheritable Class FormHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormHelperSelectionSite
End Class

Friend NotInheritable Class FormInvokerSelectionSite
    Friend Shared ReadOnly lastCaption As FormInvokerSelectionSite
End Class

Friend NotInheritable Class FormLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormLayoutSelectionSite
End Class

Friend NotInheritable Class FormLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormLoaderSelectionSite
End Class

Friend NotInheritable Class FormScopeSelectionSite
    ''' <summary>
    ''' Writable shared slot; with no synchronization shown, concurrent writers race and the last
    ''' write wins.
    ''' </summary>
    Friend Shared lastCaption As DriveStream
End Class

Friend NotInheritable Class FormSelectionSite
    ''' <summary>
    ''' Same writable shared pattern as the neighbouring holders, typed to VectorService instead of
    ''' the class itself.
    ''' </summary>
    Friend Shared lastCaption As VectorService
End Class

Friend NotInheritable Class FormSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormSerializerSelectionSite
End Class

Friend NotInheritable Class FormServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormServiceSelectionSite
End Class

Friend NotInheritable Class FormSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormSetSelectionSite
End Class

Friend NotInheritable Class FormSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormSiteSelectionSite
End Class

Friend NotInheritable Class FormStackSelectionSite
    Friend Shared ReadOnly lastCaption As FormStackSelectionSite
End Class

Friend NotInheritable Class FormTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FormTokenSelectionSite
End Class

Friend NotInheritable Class FormTreeSelectionSite
    Friend Shared ReadOnly lastCaption As FormTreeSelectionSite
End Class

Friend NotInheritable Class FunctionAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FunctionAttributeSelectionSite
    ''' <summary>
    ''' Assigns the given style to the form's ElementStyle1 member, so one call replaces whatever
    ''' style that member held. Passing Nothing as form throws a NullReferenceException before
    ''' anything is assigned.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As ComponentTree, ByVal value As DevComponents.DotNetBar.ElementStyle)
        form.ElementStyle1 = value
    End Sub
End Class

Friend NotInheritable Class FunctionConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FunctionConverterSelectionSite
End Class

Friend NotInheritable Class FunctionDesignerSelectionSite
    ''' <summary>
    ''' Friend access, read-only and never initialized here, so this field reads Nothing until
    ''' something assigns it.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As FunctionDesignerSelectionSite
End Class

Friend NotInheritable Class FunctionDictionarySelectionSite
    ''' <summary>
    ''' Writable shared PackageDictionary reference; as with the other writable holders, any code in
    ''' the assembly may replace it at any time.
    ''' </summary>
    Friend Shared lastCaption As PackageDictionary
End Class
