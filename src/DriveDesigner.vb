''' <summary>
''' Every class in this file follows the pattern described at the top of the docking file: a
''' NotInheritable class holding one Shared ReadOnly reference to its own type. The field can be
''' set only from within the class itself.
''' </summary>
Friend NotInheritable Class Drive
    ''' <summary>
    ''' Reading Drive.lastCaption gives whatever the type's shared initialization stored there, or
    ''' Nothing if it stored nothing. Because the field is ReadOnly, that value cannot change once
    ''' shared initialization has finished, so a caller may read it once and keep it.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As Drive
End Class

Friend NotInheritable Class DriveAttribute
    Protected Friend Shared ReadOnly lastCaption As DriveAttribute
End Class

Friend NotInheritable Class DriveAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveAttributeRegistryOptions
End Class

Friend NotInheritable Class DriveAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveAttributeSelectionSite
    ''' <summary>
    ''' TryCast returns the same enumerator object typed as IDisposable when its runtime type
    ''' implements that interface, and Nothing otherwise, without throwing. A Nothing enumerator
    ''' also gives Nothing, so callers must test the result before calling Dispose. For example, a
    ''' List(Of T) enumerator passed in as IEnumerator is a boxed structure that implements
    ''' IDisposable, so the same boxed object comes back.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal enumerator As Global.System.Collections.IEnumerator) As Global.System.IDisposable
        Return TryCast(enumerator, Global.System.IDisposable)
    End Function
End Class

Friend NotInheritable Class DriveCollection
    Protected Friend Shared ReadOnly lastCaption As DriveCollection
    ''' <summary>
    ''' Assigns the sort mode straight to the column. The grid throws InvalidOperationException when
    ''' the value conflicts with its SelectionMode, for example Automatic while the grid uses
    ''' FullColumnSelect. A Nothing column throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal column As Global.System.Windows.Forms.DataGridViewColumn, ByVal mode As Global.System.Windows.Forms.DataGridViewColumnSortMode)
        column.SortMode = mode
    End Sub
End Class

Friend NotInheritable Class DriveCollectionRegistryOptions
    ''' <summary>
    ''' Plain Friend and Protected Friend both occur in this file. On a NotInheritable class
    ''' they grant the same access, so changing one to the other does not change who can read
    ''' the field.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As DriveCollectionRegistryOptions
End Class

Friend NotInheritable Class DriveContext
    Friend Shared ReadOnly lastCaption As DriveContext
End Class

Friend NotInheritable Class DriveContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveContextRegistryOptions
End Class

Friend NotInheritable Class DriveConverter
    Protected Friend Shared ReadOnly lastCaption As DriveConverter
End Class

Friend NotInheritable Class DriveConverterRegistryOptions
    Friend Shared ReadOnly lastCaption As DriveConverterRegistryOptions
End Class

Friend NotInheritable Class DriveDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveDesignerRegistryOptions
End Class

Friend NotInheritable Class DriveDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveDesignerSelectionSite
End Class

Friend NotInheritable Class DriveDictionary
    Friend Shared ReadOnly lastCaption As DriveDictionary
End Class

Friend NotInheritable Class DriveDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveDictionaryRegistryOptions
End Class

Friend NotInheritable Class DriveEditor
    Protected Friend Shared ReadOnly lastCaption As DriveEditor
End Class

Friend NotInheritable Class DriveEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveEditorRegistryOptions
End Class

Friend NotInheritable Class DriveEventArgs
    Protected Friend Shared ReadOnly lastCaption As DriveEventArgs
End Class

Friend NotInheritable Class DriveEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveEventArgsRegistryOptions
End Class

Friend NotInheritable Class DriveEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveEventArgsSelectionSite
End Class

Friend NotInheritable Class DriveFactory
    Protected Friend Shared ReadOnly lastCaption As DriveFactory
End Class

Friend NotInheritable Class DriveFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveFactoryRegistryOptions
End Class

Friend NotInheritable Class DriveHelper
    Protected Friend Shared ReadOnly lastCaption As DriveHelper
    ''' <summary>
    ''' GetObject looks the name up for the current UI culture and falls back through the parent
    ''' cultures to the neutral resources. It returns Nothing when no entry matches, so a caller
    ''' that casts the result to Image or Icon gets Nothing for a misspelled key rather than an
    ''' error. A Nothing name throws ArgumentNullException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal resources As Global.System.ComponentModel.ComponentResourceManager, ByVal name As String) As Object
        Return resources.GetObject(name)
    End Function
End Class

Friend NotInheritable Class DriveHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveHelperRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX10 member as it stands at the moment of the call. Nothing is cached
    ''' here, so if that member is replaced later, the next call sees the change. A Nothing form
    ''' throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX10
    End Function
End Class

Friend NotInheritable Class DriveHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveHelperSelectionSite
End Class

''' <summary>
''' Inside this namespace, this class takes precedence over the imported System.IO.DriveInfo,
''' because members of the enclosing namespace are found before Imports. Code here that needs
''' the framework type must write System.IO.DriveInfo in full.
''' </summary>
Friend NotInheritable Class DriveInfo
    Protected Friend Shared ReadOnly lastCaption As DriveInfo
End Class

Friend NotInheritable Class DriveInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveInfoRegistryOptions
End Class

Friend NotInheritable Class DriveInvoker
    Protected Friend Shared ReadOnly lastCaption As DriveInvoker
End Class

Friend NotInheritable Class DriveInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveInvokerRegistryOptions
End Class

Friend NotInheritable Class DriveInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveInvokerSelectionSite
End Class

Friend NotInheritable Class DriveLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveLayoutRegistryOptions
End Class

Friend NotInheritable Class DriveLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveLayoutSelectionSite
End Class

Friend NotInheritable Class DriveList
    Protected Friend Shared ReadOnly lastCaption As DriveList
End Class

Friend NotInheritable Class DriveListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveListRegistryOptions
End Class

Friend NotInheritable Class DriveLoader
    Protected Friend Shared ReadOnly lastCaption As DriveLoader
End Class

Friend NotInheritable Class DriveLoaderRegistryOptions
    Friend Shared ReadOnly lastCaption As DriveLoaderRegistryOptions
End Class

Friend NotInheritable Class DriveManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveManagerRegistryOptions
End Class

Friend NotInheritable Class DriveManagerSelectionSite
    Friend Shared ReadOnly lastCaption As DriveManagerSelectionSite
End Class

Friend NotInheritable Class DriveOptions
    Protected Friend Shared ReadOnly lastCaption As DriveOptions
End Class

Friend NotInheritable Class DriveOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveOptionsRegistryOptions
End Class

Friend NotInheritable Class DriveOptionsSelectionSite
    Friend Shared ReadOnly lastCaption As DriveOptionsSelectionSite
End Class

Friend NotInheritable Class DriveProvider
    Protected Friend Shared ReadOnly lastCaption As DriveProvider
    ''' <summary>
    ''' This is a second ReadOnly slot of the same type. It is fixed once shared initialization
    ''' finishes, and it may or may not refer to the same instance as lastCaption, so compare
    ''' the two with Is.
    ''' </summary>
    Friend Shared ReadOnly firstGenerator As DriveProvider
End Class

Friend NotInheritable Class DriveProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveProviderRegistryOptions
End Class

Friend NotInheritable Class DriveProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveProviderSelectionSite
End Class

Friend NotInheritable Class DriveQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveQueueRegistryOptions
End Class

Friend NotInheritable Class DriveQueueSelectionSite
    Friend Shared ReadOnly lastCaption As DriveQueueSelectionSite
    ''' <summary>
    ''' Advances a non-generic enumerator and returns True while an element is available; False
    ''' means the end was reached and Current must not be read. If a structure enumerator arrives
    ''' here as IEnumerator, it is already boxed, so only the boxed object the caller's interface
    ''' reference points to moves, not any unboxed variable it was copied from.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal enumerator As Global.System.Collections.IEnumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
    ''' <summary>
    ''' ByRef is required here because List(Of T).Enumerator is a structure. Passed ByVal, a private
    ''' copy would advance while the caller's enumerator stayed put, and a loop driven by this call
    ''' would never end. MoveNext throws InvalidOperationException if the list was changed after the
    ''' enumerator was created.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByRef enumerator As Global.System.Collections.Generic.List(Of T).Enumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
    ''' <summary>
    ''' Dictionary(Of TKey, TValue).Enumerator is also a structure, so it is taken ByRef for the
    ''' same reason as the List overload: the caller's own variable must move. Adding entries after
    ''' enumeration starts makes MoveNext throw InvalidOperationException.
    ''' </summary>
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByRef enumerator As Global.System.Collections.Generic.Dictionary(Of TKey, TValue).Enumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
End Class

Friend NotInheritable Class DriveRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveRegistryOptions
End Class

Friend NotInheritable Class DriveResolver
    ''' <summary>
    ''' This Friend field is fixed after type initialization like the others. ReadOnly stops
    ''' reassignment of the reference only, not changes made through the instance it points to.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As DriveResolver
    ''' <summary>
    ''' Formats through IFormattable with a Nothing provider, which built-in types treat as the
    ''' current culture, so the output depends on machine settings. For example, a Double 1234.5
    ''' with format "N2" gives "1,234.50" under en-US and "1.234,50" under de-DE. Built-in types
    ''' treat a Nothing or empty format as "G", and a Nothing value throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Global.System.IFormattable, ByVal format As String) As String
        Return value.ToString(format, Nothing)
    End Function
End Class

Friend NotInheritable Class DriveResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveResolverRegistryOptions
End Class

Friend NotInheritable Class DriveResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveResolverSelectionSite
End Class

Friend NotInheritable Class DriveScope
    Protected Friend Shared ReadOnly lastCaption As DriveScope
    ''' <summary>
    ''' Font is an ambient property in Windows Forms. Child controls that have no font of their own
    ''' follow what is set here, and assigning Nothing clears this control's own font so that it
    ''' inherits its parent's font again. A Nothing control throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal font As Global.System.Drawing.Font)
        control.Font = font
    End Sub
End Class

Friend NotInheritable Class DriveScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveScopeRegistryOptions
    ''' <summary>
    ''' Works like the LabelX10 accessor above but returns LabelX60, read fresh on every call; a
    ''' Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX60
    End Function
End Class

Friend NotInheritable Class DriveScopeSelectionSite
    Friend Shared ReadOnly lastCaption As DriveScopeSelectionSite
End Class

Friend NotInheritable Class DriveSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveSelectionSite
End Class

Friend NotInheritable Class DriveSerializer
    Protected Friend Shared ReadOnly lastCaption As DriveSerializer
End Class

Friend NotInheritable Class DriveSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveSerializerRegistryOptions
End Class

Friend NotInheritable Class DriveService
    Protected Friend Shared ReadOnly lastCaption As DriveService
End Class

Friend NotInheritable Class DriveServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveServiceRegistryOptions
End Class

Friend NotInheritable Class DriveServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveServiceSelectionSite
End Class

Friend NotInheritable Class DriveSet
    Protected Friend Shared ReadOnly lastCaption As DriveSet
    ''' <summary>
    ''' Returns the grid's live column collection, not a snapshot, so columns added or removed later
    ''' appear in the same object. Item(0) is the column with index 0, whose on-screen position
    ''' follows DisplayIndex and may differ. A Nothing grid throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView) As Global.System.Windows.Forms.DataGridViewColumnCollection
        Return grid.Columns
    End Function
End Class

Friend NotInheritable Class DriveSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveSetRegistryOptions
End Class

Friend NotInheritable Class DriveSettings
    Protected Friend Shared ReadOnly lastCaption As DriveSettings
End Class

Friend NotInheritable Class DriveSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveSettingsRegistryOptions
End Class

Friend NotInheritable Class DriveSettingsSelectionSite
    Friend Shared ReadOnly lastCaption As DriveSettingsSelectionSite
End Class

Friend NotInheritable Class DriveSite
    Protected Friend Shared ReadOnly lastCaption As DriveSite
End Class

Friend NotInheritable Class DriveSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveSiteRegistryOptions
End Class

Friend NotInheritable Class DriveSiteSelectionSite
    Friend Shared ReadOnly lastCaption As DriveSiteSelectionSite
End Class

Friend NotInheritable Class DriveStack
    Protected Friend Shared ReadOnly lastCaption As DriveStack
End Class

Friend NotInheritable Class DriveStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveStackRegistryOptions
End Class

Friend NotInheritable Class DriveStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveStreamRegistryOptions
End Class

Friend NotInheritable Class DriveStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveStreamSelectionSite
End Class

Friend NotInheritable Class DriveTable
    ''' <summary>
    ''' The first access to DriveTable.lastCaption triggers the class's shared initialization,
    ''' if any, once per application domain.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As DriveTable
End Class

Friend NotInheritable Class DriveTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveTableRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX73 member as it is at call time, with no caching, in the same way
    ''' as the other QueueProvider label accessors.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX73
    End Function
End Class

Friend NotInheritable Class DriveTableSelectionSite
    Friend Shared ReadOnly lastCaption As DriveTableSelectionSite
End Class

Friend NotInheritable Class DriveToken
    Protected Friend Shared ReadOnly lastCaption As DriveToken
End Class

Friend NotInheritable Class DriveTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveTokenRegistryOptions
    ''' <summary>
    ''' Only assigns the panel to the form's MainPanel member; a Nothing value is stored as given,
    ''' and a Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.MainPanel = value
    End Sub
End Class

Friend NotInheritable Class DriveTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveTreeRegistryOptions
    ''' <summary>
    ''' Returns the number of elements actually stored, not Capacity. For example, a list created
    ''' with New List(Of Integer)(10) that holds three items returns 3. An empty list gives 0, and a
    ''' Nothing list throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class DriveTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveTreeSelectionSite
    ''' <summary>
    ''' Reads Text at call time, so for an editable control such as a TextBox it returns the content
    ''' the user currently sees, and for a form it returns the caption. A Nothing control throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal control As Global.System.Windows.Forms.Control) As String
        Return control.Text
    End Function
End Class

Friend NotInheritable Class DriveTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DriveTypeRegistryOptions
End Class

Friend NotInheritable Class DriveTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DriveTypeSelectionSite
End Class
