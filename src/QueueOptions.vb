''' <summary>
''' Another group of sealed classes that each carry a shared self-typed field, which starts as
''' Nothing because it has no initializer, and a few of which add a one-line shared helper. Those
''' helpers return a control held by a QueueProvider or FunctionStream form, set one visual property
''' (alignment, grid background, cell fore colour), add a control to a Controls collection, return a
''' list element, or read the row index from a grid cell event. A handful of writable shared fields
''' hold process-wide references that any caller can replace. The helpers keep no state of their
''' own, so their results depend only on their arguments.
''' </summary>
Friend NotInheritable Class Queue
    Protected Friend Shared ReadOnly lastCaption As Queue
End Class

Friend NotInheritable Class QueueAttribute
    Protected Friend Shared ReadOnly lastCaption As QueueAttribute
End Class

Friend NotInheritable Class QueueAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueAttributeRegistryOptions
End Class

Friend NotInheritable Class QueueCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueCollectionRegistryOptions
    ''' <summary>
    ''' Returns the QueueProvider form's Input_Beats_Main_8 IntegerInput by reference.
    ''' ProjectDictionaryRegistryOptions does the same for Input_Deed_Status on the same form type.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Main_8
    End Function
End Class

Friend NotInheritable Class QueueCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueCollectionSelectionSite
End Class

Friend NotInheritable Class QueueContext
    Protected Friend Shared ReadOnly lastCaption As QueueContext
    ''' <summary>
    ''' StringAlignment has three values, Near, Center and Far. Writing one here changes how text is
    ''' placed inside items that use this ItemStyle, and it leaves every other style property alone.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle, ByVal alignment As Global.System.Drawing.StringAlignment)
        style.Alignment = alignment
    End Sub
End Class

Friend NotInheritable Class QueueContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueContextRegistryOptions
    ''' <summary>
    ''' One of several getters that each return a different LabelX from a QueueProvider form.
    ''' QueueListRegistryOptions returns LabelX43, QueueSiteRegistryOptions returns LabelX101, and
    ''' RegistryFactoryRegistryOptions returns LabelX138.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX17
    End Function
End Class

Friend NotInheritable Class QueueContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueContextSelectionSite
End Class

Friend NotInheritable Class QueueConverter
    Protected Friend Shared ReadOnly lastCaption As QueueConverter
End Class

Friend NotInheritable Class QueueConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueConverterRegistryOptions
End Class

Friend NotInheritable Class QueueDesigner
    Protected Friend Shared ReadOnly lastCaption As QueueDesigner
End Class

Friend NotInheritable Class QueueDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueDesignerRegistryOptions
End Class

Friend NotInheritable Class QueueDictionary
    Protected Friend Shared ReadOnly lastCaption As QueueDictionary
End Class

Friend NotInheritable Class QueueDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueDictionaryRegistryOptions
End Class

Friend NotInheritable Class QueueDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueDictionarySelectionSite
End Class

Friend NotInheritable Class QueueEditor
    Protected Friend Shared ReadOnly lastCaption As QueueEditor
    ''' <summary>
    ''' RowIndex is -1 when the event comes from the column header row, so callers must check for a
    ''' negative result before using it to index the grid's Rows. A click on the first data row
    ''' gives 0.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal e As Global.System.Windows.Forms.DataGridViewCellEventArgs) As Integer
        Return e.RowIndex
    End Function
End Class

Friend NotInheritable Class QueueEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueEditorRegistryOptions
End Class

Friend NotInheritable Class QueueEventArgs
    Protected Friend Shared ReadOnly lastCaption As QueueEventArgs
End Class

Friend NotInheritable Class QueueEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueEventArgsRegistryOptions
End Class

Friend NotInheritable Class QueueFactory
    Protected Friend Shared ReadOnly lastCaption As QueueFactory
End Class

Friend NotInheritable Class QueueFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueFactoryRegistryOptions
End Class

Friend NotInheritable Class QueueFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueFactorySelectionSite
End Class

Friend NotInheritable Class QueueHelper
    Protected Friend Shared ReadOnly lastCaption As QueueHelper
End Class

Friend NotInheritable Class QueueHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueHelperRegistryOptions
End Class

Friend NotInheritable Class QueueInfo
    Friend Shared ReadOnly lastCaption As QueueInfo
End Class

Friend NotInheritable Class QueueInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueInfoRegistryOptions
End Class

Friend NotInheritable Class QueueInfoSelectionSite
    ''' <summary>
    ''' A single SHA1CryptoServiceProvider slot shared by every caller, which starts as Nothing. A
    ''' hash algorithm instance carries internal state across its block calls, so two threads must
    ''' not hash through this one object at the same time.
    ''' </summary>
    Friend Shared lastCaption As System.Security.Cryptography.SHA1CryptoServiceProvider
End Class

Friend NotInheritable Class QueueInvoker
    Protected Friend Shared ReadOnly lastCaption As QueueInvoker
End Class

Friend NotInheritable Class QueueInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueInvokerRegistryOptions
End Class

Friend NotInheritable Class QueueLayout
    Protected Friend Shared ReadOnly lastCaption As QueueLayout
End Class

Friend NotInheritable Class QueueLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueLayoutRegistryOptions
End Class

Friend NotInheritable Class QueueList
    Protected Friend Shared ReadOnly lastCaption As QueueList
    ''' <summary>
    ''' Adding a control that already belongs to another parent's Controls collection moves it. It
    ''' is removed from the old parent first, so a control is shown under one parent only.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal controls As Global.System.Windows.Forms.Control.ControlCollection, ByVal control As Global.System.Windows.Forms.Control)
        controls.Add(control)
    End Sub
End Class

Friend NotInheritable Class QueueListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueListRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX43 reference. It follows the same pattern as
    ''' QueueContextRegistryOptions, with a different label.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX43
    End Function
End Class

Friend NotInheritable Class QueueListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueListSelectionSite
End Class

Friend NotInheritable Class QueueLoader
    Protected Friend Shared ReadOnly lastCaption As QueueLoader
End Class

Friend NotInheritable Class QueueLoaderRegistryOptions
    Friend Shared ReadOnly lastCaption As QueueLoaderRegistryOptions
End Class

Friend NotInheritable Class QueueManager
    Protected Friend Shared ReadOnly lastCaption As QueueManager
End Class

Friend NotInheritable Class QueueManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueManagerRegistryOptions
End Class

Friend NotInheritable Class QueueManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueManagerSelectionSite
End Class

Friend NotInheritable Class QueueOptions
    Protected Friend Shared ReadOnly lastCaption As QueueOptions
    ''' <summary>
    ''' Returns the tree's BackgroundStyle object itself, so setting properties on the result
    ''' changes how this AdvTree paints its background.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree) As DevComponents.DotNetBar.ElementStyle
        Return tree.BackgroundStyle
    End Function
End Class

Friend NotInheritable Class QueueOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueOptionsRegistryOptions
End Class

Friend NotInheritable Class QueueOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueOptionsSelectionSite
End Class

Friend NotInheritable Class QueueProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueProviderRegistryOptions
End Class

Friend NotInheritable Class QueueProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueProviderSelectionSite
End Class

Friend NotInheritable Class QueueQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueQueueRegistryOptions
End Class

Friend NotInheritable Class QueueQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueQueueSelectionSite
End Class

Friend NotInheritable Class QueueRegistryOptions
    Friend Shared ReadOnly lastCaption As QueueRegistryOptions
End Class

Friend NotInheritable Class QueueResolver
    Protected Friend Shared ReadOnly lastCaption As QueueResolver
End Class

Friend NotInheritable Class QueueResolverRegistryOptions
    Friend Shared ReadOnly lastCaption As QueueResolverRegistryOptions
End Class

Friend NotInheritable Class QueueResolverSelectionSite
    ''' <summary>
    ''' A writable shared field of type VectorContext. It starts as Nothing, and every assignment
    ''' replaces the one value all callers see.
    ''' </summary>
    Friend Shared lastCaption As VectorContext
End Class

Friend NotInheritable Class QueueScope
    Protected Friend Shared ReadOnly lastCaption As QueueScope
End Class

Friend NotInheritable Class QueueScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueScopeRegistryOptions
    ''' <summary>
    ''' Returns SuperTabItem6 from a QueueProvider form. RegistryStackRegistryOptions returns
    ''' SuperTabItem5 from the same form type.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem6
    End Function
End Class

Friend NotInheritable Class QueueScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueScopeSelectionSite
End Class

Friend NotInheritable Class QueueSerializer
    Protected Friend Shared ReadOnly lastCaption As QueueSerializer
    ''' <summary>
    ''' Same bounds rule as ProjectDictionarySelectionSite: valid indexes run from 0 to Count - 1,
    ''' and for an empty list every index throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class

Friend NotInheritable Class QueueSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueSerializerRegistryOptions
End Class

Friend NotInheritable Class QueueSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueSerializerSelectionSite
End Class

Friend NotInheritable Class QueueService
    Protected Friend Shared ReadOnly lastCaption As QueueService
End Class

Friend NotInheritable Class QueueServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueServiceRegistryOptions
End Class

Friend NotInheritable Class QueueSet
    Protected Friend Shared ReadOnly lastCaption As QueueSet
    ''' <summary>
    ''' BackgroundColor paints only the part of the grid that no cells cover, such as the space
    ''' below the last row. It does not change the colour of the cells themselves.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal color As Global.System.Drawing.Color)
        grid.BackgroundColor = color
    End Sub
End Class

Friend NotInheritable Class QueueSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueSetRegistryOptions
End Class

Friend NotInheritable Class QueueSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueSettingsRegistryOptions
End Class

Friend NotInheritable Class QueueSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueSettingsSelectionSite
End Class

Friend NotInheritable Class QueueSite
    Friend Shared ReadOnly lastCaption As QueueSite
End Class

Friend NotInheritable Class QueueSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueSiteRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        ' Returns the form's LabelX101 reference, one more entry in the set of label getters on
        ' QueueProvider.
        Return form.LabelX101
    End Function
End Class

Friend NotInheritable Class QueueSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueSiteSelectionSite
End Class

Friend NotInheritable Class QueueStack
    Protected Friend Shared ReadOnly lastCaption As QueueStack
End Class

Friend NotInheritable Class QueueStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueStackRegistryOptions
End Class

Friend NotInheritable Class QueueStream
    Protected Friend Shared ReadOnly lastCaption As QueueStream
    Friend Shared Sub ProcessProject(ByVal style As Global.System.Windows.Forms.DataGridViewCellStyle, ByVal color As Global.System.Drawing.Color)
        ' Setting ForeColor to Color.Empty clears this style's own colour, so the cell falls back
        ' to the fore colour of the style it inherits from. Any other colour overrides that
        ' inherited one.
        style.ForeColor = color
    End Sub
End Class

Friend NotInheritable Class QueueStreamRegistryOptions
    Friend Shared ReadOnly lastCaption As QueueStreamRegistryOptions
End Class

Friend NotInheritable Class QueueStreamSelectionSite
    ''' <summary>
    ''' Holds one SuperTabStripSelectedTabChangedEventArgs in a writable shared field. A later
    ''' assignment replaces the earlier one, so readers see only the most recent stored instance, or
    ''' Nothing before the first store.
    ''' </summary>
    Friend Shared lastCaption As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs
End Class

Friend NotInheritable Class QueueTable
    Protected Friend Shared ReadOnly lastCaption As QueueTable
End Class

Friend NotInheritable Class QueueTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueTableRegistryOptions
End Class

Friend NotInheritable Class QueueTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueTableSelectionSite
End Class

Friend NotInheritable Class QueueToken
    Friend Shared ReadOnly lastCaption As QueueToken
End Class

Friend NotInheritable Class QueueTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueTokenRegistryOptions
End Class

Friend NotInheritable Class QueueTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueTokenSelectionSite
End Class

Friend NotInheritable Class QueueTree
    Protected Friend Shared ReadOnly lastCaption As QueueTree
End Class

Friend NotInheritable Class QueueTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueTreeRegistryOptions
End Class

Friend NotInheritable Class QueueType
    Protected Friend Shared ReadOnly lastCaption As QueueType
    ''' <summary>
    ''' Reads SuperTabControlPanel1 from a FunctionStream form. ProjectContext writes
    ''' SuperTabControlPanel3 and ProjectToken writes SuperTabControlPanel12, so the three classes
    ''' touch three separate panels.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabControlPanel
        Return form.SuperTabControlPanel1
    End Function
End Class

Friend NotInheritable Class QueueTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As QueueTypeRegistryOptions
End Class

Friend NotInheritable Class QueueTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As QueueTypeSelectionSite
End Class
