''' <summary>
''' Holds more sealed classes, each with a shared field of its own type that has no initializer and
''' so starts as Nothing. A few add a one-line shared helper that either reads or replaces a control
''' held by a FunctionStream or PathEditor form, or sets a single control property (switch value,
''' cell editor type), counts a non-generic collection, or returns the system ControlText colour.
''' None of the helpers keeps state, and none depends on another being called first.
''' </summary>
Friend NotInheritable Class Reference
    Protected Friend Shared ReadOnly lastCaption As Reference
End Class

Friend NotInheritable Class ReferenceAttribute
    Protected Friend Shared ReadOnly lastCaption As ReferenceAttribute
End Class

Friend NotInheritable Class ReferenceAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceAttributeRegistryOptions
End Class

Friend NotInheritable Class ReferenceCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceCollectionRegistryOptions
End Class

Friend NotInheritable Class ReferenceContext
    Protected Friend Shared ReadOnly lastCaption As ReferenceContext
End Class

Friend NotInheritable Class ReferenceContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceContextRegistryOptions
End Class

Friend NotInheritable Class ReferenceConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceConverterRegistryOptions
End Class

Friend NotInheritable Class ReferenceDesigner
    Protected Friend Shared ReadOnly lastCaption As ReferenceDesigner
End Class

Friend NotInheritable Class ReferenceDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceDesignerRegistryOptions
End Class

Friend NotInheritable Class ReferenceDictionary
    Protected Friend Shared ReadOnly lastCaption As ReferenceDictionary
    ''' <summary>
    ''' Replaces the SuperTabItem reference the form keeps in SuperTabItem8 with value, so later
    ''' reads of that member return the new item.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabItem)
        form.SuperTabItem8 = value
    End Sub
End Class

Friend NotInheritable Class ReferenceDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceDictionaryRegistryOptions
End Class

Friend NotInheritable Class ReferenceEditor
    Protected Friend Shared ReadOnly lastCaption As ReferenceEditor
End Class

Friend NotInheritable Class ReferenceEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceEditorRegistryOptions
End Class

Friend NotInheritable Class ReferenceEventArgs
    Protected Friend Shared ReadOnly lastCaption As ReferenceEventArgs
    ''' <summary>
    ''' Moves the switch to the on state when value is True and to the off state when it is False.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal switchButton As DevComponents.DotNetBar.Controls.SwitchButton, ByVal value As Boolean)
        switchButton.Value = value
    End Sub
End Class

Friend NotInheritable Class ReferenceEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceEventArgsRegistryOptions
End Class

Friend NotInheritable Class ReferenceFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceFactoryRegistryOptions
    ''' <summary>
    ''' Works for anything that implements the non-generic ICollection, which includes arrays,
    ''' ArrayList and List(Of T). An array of 5 elements returns 5, and an empty collection returns
    ''' 0. ReferenceResolverRegistryOptions has the identical body.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal list As Global.System.Collections.ICollection) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class ReferenceHelper
    Protected Friend Shared ReadOnly lastCaption As ReferenceHelper
End Class

Friend NotInheritable Class ReferenceHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceHelperRegistryOptions
End Class

Friend NotInheritable Class ReferenceInfo
    Friend Shared ReadOnly lastCaption As ReferenceInfo
End Class

Friend NotInheritable Class ReferenceInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceInfoRegistryOptions
End Class

Friend NotInheritable Class ReferenceInvoker
    Protected Friend Shared ReadOnly lastCaption As ReferenceInvoker
End Class

Friend NotInheritable Class ReferenceInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceInvokerRegistryOptions
End Class

Friend NotInheritable Class ReferenceLayout
    Protected Friend Shared ReadOnly lastCaption As ReferenceLayout
End Class

Friend NotInheritable Class ReferenceLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceLayoutRegistryOptions
End Class

Friend NotInheritable Class ReferenceList
    Protected Friend Shared ReadOnly lastCaption As ReferenceList
End Class

Friend NotInheritable Class ReferenceListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceListRegistryOptions
End Class

Friend NotInheritable Class ReferenceLoader
    Protected Friend Shared ReadOnly lastCaption As ReferenceLoader
    ''' <summary>
    ''' Sets which editor the AdvTree uses when this one cell is edited. Other cells in the same
    ''' node keep their own editor type.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal cell As DevComponents.AdvTree.Cell, ByVal editorType As DevComponents.AdvTree.eCellEditorType)
        cell.EditorType = editorType
    End Sub
End Class

Friend NotInheritable Class ReferenceLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceLoaderRegistryOptions
    ''' <summary>
    ''' Returns the PathEditor form's MyFavoritesButton ButtonX reference, without creating a new
    ''' button.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonX
        Return form.MyFavoritesButton
    End Function
End Class

Friend NotInheritable Class ReferenceManager
    Protected Friend Shared ReadOnly lastCaption As ReferenceManager
End Class

Friend NotInheritable Class ReferenceManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceManagerRegistryOptions
    ''' <summary>
    ''' Returns the grid column the form keeps in Column2, typed as a text-box column. Changes to
    ''' its header or width through this reference apply to the form's grid.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As Global.System.Windows.Forms.DataGridViewTextBoxColumn
        Return form.Column2
    End Function
End Class

Friend NotInheritable Class ReferenceOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceOptionsRegistryOptions
End Class

Friend NotInheritable Class ReferenceProvider
    Protected Friend Shared ReadOnly lastCaption As ReferenceProvider
End Class

Friend NotInheritable Class ReferenceProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceProviderRegistryOptions
End Class

Friend NotInheritable Class ReferenceQueue
    Protected Friend Shared ReadOnly lastCaption As ReferenceQueue
End Class

Friend NotInheritable Class ReferenceQueueRegistryOptions
    Friend Shared ReadOnly lastCaption As ReferenceQueueRegistryOptions
End Class

Friend NotInheritable Class ReferenceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceRegistryOptions
End Class

Friend NotInheritable Class ReferenceResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceResolverRegistryOptions
    ''' <summary>
    ''' Same count as ReferenceFactoryRegistryOptions. For example, a List(Of String) holding 2
    ''' items returns 2.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal list As Global.System.Collections.ICollection) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class ReferenceScope
    Protected Friend Shared ReadOnly lastCaption As ReferenceScope
End Class

Friend NotInheritable Class ReferenceScopeRegistryOptions
    Friend Shared ReadOnly lastCaption As ReferenceScopeRegistryOptions
End Class

Friend NotInheritable Class ReferenceSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceSerializerRegistryOptions
End Class

Friend NotInheritable Class ReferenceService
    Protected Friend Shared ReadOnly lastCaption As ReferenceService
End Class

Friend NotInheritable Class ReferenceServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceServiceRegistryOptions
End Class

Friend NotInheritable Class ReferenceSet
    Protected Friend Shared ReadOnly lastCaption As ReferenceSet
End Class

Friend NotInheritable Class ReferenceSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceSetRegistryOptions
End Class

Friend NotInheritable Class ReferenceSettings
    Protected Friend Shared ReadOnly lastCaption As ReferenceSettings
End Class

Friend NotInheritable Class ReferenceSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceSettingsRegistryOptions
End Class

Friend NotInheritable Class ReferenceSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceSiteRegistryOptions
End Class

Friend NotInheritable Class ReferenceStack
    Protected Friend Shared ReadOnly lastCaption As ReferenceStack
End Class

Friend NotInheritable Class ReferenceStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceStackRegistryOptions
    ''' <summary>
    ''' Replaces the DataGridViewX reference the form keeps in its DataGridView member.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.Controls.DataGridViewX)
        form.DataGridView = value
    End Sub
End Class

Friend NotInheritable Class ReferenceStream
    Protected Friend Shared ReadOnly lastCaption As ReferenceStream
End Class

Friend NotInheritable Class ReferenceStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceStreamRegistryOptions
End Class

Friend NotInheritable Class ReferenceTable
    Friend Shared ReadOnly lastCaption As ReferenceTable
End Class

Friend NotInheritable Class ReferenceTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceTableRegistryOptions
End Class

Friend NotInheritable Class ReferenceToken
    Friend Shared ReadOnly lastCaption As ReferenceToken
    ''' <summary>
    ''' Reads the current system colour for control text on each call, so the result follows the
    ''' operating system's colour scheme at the moment of the call.
    ''' </summary>
    Friend Shared Function ProcessProject() As Global.System.Drawing.Color
        Return Global.System.Drawing.SystemColors.ControlText
    End Function
End Class

Friend NotInheritable Class ReferenceTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceTokenRegistryOptions
End Class

Friend NotInheritable Class ReferenceTree
    Protected Friend Shared ReadOnly lastCaption As ReferenceTree
End Class

Friend NotInheritable Class ReferenceTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceTreeRegistryOptions
End Class

Friend NotInheritable Class ReferenceType
    Protected Friend Shared ReadOnly lastCaption As ReferenceType
End Class

Friend NotInheritable Class ReferenceTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ReferenceTypeRegistryOptions
End Class
