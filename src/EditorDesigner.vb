''' <summary>
''' Inside this namespace, this class takes precedence over an imported
''' System.ComponentModel.EditorAttribute. The short attribute form Editor also looks up
''' EditorAttribute, so code here that needs the framework attribute must qualify it in full.
''' </summary>
Friend NotInheritable Class EditorAttribute
    ''' <summary>
    ''' This is plain Friend and has the same reach as Protected Friend on a NotInheritable
    ''' class. It is ReadOnly, so only this class's own initializer or Shared constructor can
    ''' set it.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As EditorAttribute
    ''' <summary>
    ''' Conversions.ToLong follows Visual Basic conversion rules rather than Long.Parse. A Nothing
    ''' string gives 0, the "&amp;H" and "&amp;O" prefixes are read as hexadecimal and octal, and
    ''' fractional text is rounded half to even. For example, "&amp;HFF" gives 255, "2.5" gives 2
    ''' and "3.5" gives 4. Non-numeric text throws InvalidCastException, and a value outside the
    ''' Long range throws OverflowException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal text As String) As Long
        Return Microsoft.VisualBasic.CompilerServices.Conversions.ToLong(text)
    End Function
End Class

Friend NotInheritable Class EditorAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorAttributeRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX72 member read at call time; nothing is cached, and a Nothing form
    ''' throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX72
    End Function
End Class

Friend NotInheritable Class EditorAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorAttributeSelectionSite
End Class

Friend NotInheritable Class EditorCollection
    Protected Friend Shared ReadOnly lastCaption As EditorCollection
End Class

Friend NotInheritable Class EditorCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorCollectionRegistryOptions
    ''' <summary>
    ''' Stores the content type text in the form's FileContentType member without checking its
    ''' format, so Nothing or an empty string passes through unchanged. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As MultipartForm, ByVal value As String)
        form.FileContentType = value
    End Sub
End Class

Friend NotInheritable Class EditorContext
    Protected Friend Shared ReadOnly lastCaption As EditorContext
End Class

Friend NotInheritable Class EditorContextRegistryOptions
    Friend Shared ReadOnly lastCaption As EditorContextRegistryOptions
End Class

''' <summary>
''' This class holds a writable OptionsDictionary rather than a ReadOnly reference to itself.
''' </summary>
Friend NotInheritable Class EditorContextSelectionSite
    ''' <summary>
    ''' Any code in the assembly may replace this value, and the change is seen by every reader
    ''' in the application domain. It reads Nothing until something assigns it.
    ''' </summary>
    Friend Shared lastCaption As OptionsDictionary
End Class

Friend NotInheritable Class EditorConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorConverterRegistryOptions
End Class

Friend NotInheritable Class EditorConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorConverterSelectionSite
End Class

Friend NotInheritable Class EditorDesigner
    Friend Shared ReadOnly lastCaption As EditorDesigner
End Class

Friend NotInheritable Class EditorDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorDesignerRegistryOptions
    ''' <summary>
    ''' Assigns the text box column to the form's Column1 member and changes nothing else; a Nothing
    ''' form throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As Global.System.Windows.Forms.DataGridViewTextBoxColumn)
        form.Column1 = value
    End Sub
End Class

Friend NotInheritable Class EditorDictionary
    Protected Friend Shared ReadOnly lastCaption As EditorDictionary
End Class

Friend NotInheritable Class EditorDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorDictionaryRegistryOptions
End Class

Friend NotInheritable Class EditorDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorDictionarySelectionSite
End Class

Friend NotInheritable Class EditorEditor
    Protected Friend Shared ReadOnly lastCaption As EditorEditor
End Class

Friend NotInheritable Class EditorEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorEditorRegistryOptions
End Class

Friend NotInheritable Class EditorEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorEventArgsRegistryOptions
    ''' <summary>
    ''' Returns LabelX137 from the form at call time, like the other label accessors on
    ''' QueueProvider.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX137
    End Function
End Class

Friend NotInheritable Class EditorEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorEventArgsSelectionSite
End Class

Friend NotInheritable Class EditorFactory
    Protected Friend Shared ReadOnly lastCaption As EditorFactory
End Class

Friend NotInheritable Class EditorFactoryRegistryOptions
    Friend Shared ReadOnly lastCaption As EditorFactoryRegistryOptions
    ''' <summary>
    ''' The pair arrives ByVal, which copies the KeyValuePair structure; that is harmless because
    ''' Key is read-only. A default pair, such as FirstOrDefault on an empty dictionary, gives the
    ''' default of TKey: Nothing for reference keys and 0 for Integer keys.
    ''' </summary>
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByVal pair As Global.System.Collections.Generic.KeyValuePair(Of TKey, TValue)) As TKey
        Return pair.Key
    End Function
End Class

Friend NotInheritable Class EditorHelper
    Protected Friend Shared ReadOnly lastCaption As EditorHelper
End Class

Friend NotInheritable Class EditorHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorHelperRegistryOptions
End Class

''' <summary>
''' This class holds a writable DotNetBar tooltip definition rather than a reference to itself.
''' </summary>
Friend NotInheritable Class EditorHelperSelectionSite
    ''' <summary>
    ''' The type is written in full, so this file needs no Imports of DevComponents.DotNetBar.
    ''' The field is Shared and not ReadOnly, so one assignment changes the tooltip definition
    ''' for every reader in the application domain.
    ''' </summary>
    Friend Shared lastCaption As DevComponents.DotNetBar.SuperTooltipInfo
End Class

Friend NotInheritable Class EditorInfo
    Protected Friend Shared ReadOnly lastCaption As EditorInfo
    ''' <summary>
    ''' PictureBox does not dispose the image it was showing when a new one is assigned, so whoever
    ''' created the old image still has to dispose it. Assigning Nothing clears the display, and a
    ''' Nothing box throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal box As Global.System.Windows.Forms.PictureBox, ByVal image As Global.System.Drawing.Image)
        box.Image = image
    End Sub
End Class

Friend NotInheritable Class EditorInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorInfoRegistryOptions
End Class

Friend NotInheritable Class EditorInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorInfoSelectionSite
End Class

Friend NotInheritable Class EditorInvoker
    Protected Friend Shared ReadOnly lastCaption As EditorInvoker
End Class

Friend NotInheritable Class EditorInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorInvokerRegistryOptions
End Class

Friend NotInheritable Class EditorInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorInvokerSelectionSite
End Class

Friend NotInheritable Class EditorLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorLayoutRegistryOptions
    ''' <summary>
    ''' Counts the stored elements, ignoring Capacity. For example, after three Add calls and one
    ''' RemoveAt, the result is 2. An empty list gives 0.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class EditorLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorLayoutSelectionSite
End Class

Friend NotInheritable Class EditorList
    Friend Shared ReadOnly lastCaption As EditorList
    ''' <summary>
    ''' Creates a new, empty AdvTree on every call, with no parent and no nodes. The caller owns it:
    ''' either add it to a container's Controls collection, which disposes it along with the
    ''' container, or dispose it directly.
    ''' </summary>
    Friend Shared Function ProcessProject() As DevComponents.AdvTree.AdvTree
        Return New DevComponents.AdvTree.AdvTree()
    End Function
End Class

Friend NotInheritable Class EditorListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorListRegistryOptions
End Class

Friend NotInheritable Class EditorListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorListSelectionSite
End Class

Friend NotInheritable Class EditorLoader
    Protected Friend Shared ReadOnly lastCaption As EditorLoader
End Class

Friend NotInheritable Class EditorLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorLoaderRegistryOptions
    ''' <summary>
    ''' Changes only the top padding; the other sides keep their values, and the value is not
    ''' range-checked here, so negative numbers are passed on as given.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal padding As DevComponents.DotNetBar.ItemPadding, ByVal value As Integer)
        padding.Top = value
    End Sub
End Class

Friend NotInheritable Class EditorManager
    Protected Friend Shared ReadOnly lastCaption As EditorManager
End Class

Friend NotInheritable Class EditorManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorManagerRegistryOptions
End Class

Friend NotInheritable Class EditorOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorOptionsRegistryOptions
    ''' <summary>
    ''' Returns the form's Input_Deed_UniqueHashID_FAKE member, an IntegerInput editor, read at call
    ''' time; a Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_UniqueHashID_FAKE
    End Function
End Class

Friend NotInheritable Class EditorOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorOptionsSelectionSite
    ''' <summary>
    ''' Reads the slider's current Value at call time with no clamping or check against Minimum and
    ''' Maximum here; a Nothing slider throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal slider As DevComponents.DotNetBar.SliderItem) As Integer
        Return slider.Value
    End Function
End Class

Friend NotInheritable Class EditorProvider
    Protected Friend Shared ReadOnly lastCaption As EditorProvider
End Class

Friend NotInheritable Class EditorProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorProviderRegistryOptions
End Class

Friend NotInheritable Class EditorProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorProviderSelectionSite
End Class

Friend NotInheritable Class EditorQueue
    Protected Friend Shared ReadOnly lastCaption As EditorQueue
End Class

Friend NotInheritable Class EditorQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorQueueRegistryOptions
End Class

Friend NotInheritable Class EditorQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorQueueSelectionSite
End Class

Friend NotInheritable Class EditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX40 member read at call time; a Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX40
    End Function
End Class

Friend NotInheritable Class EditorResolver
    Protected Friend Shared ReadOnly lastCaption As EditorResolver
End Class

Friend NotInheritable Class EditorResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorResolverRegistryOptions
End Class

Friend NotInheritable Class EditorResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorResolverSelectionSite
End Class

Friend NotInheritable Class EditorScope
    Protected Friend Shared ReadOnly lastCaption As EditorScope
End Class

Friend NotInheritable Class EditorScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As EditorScopeRegistryOptions
End Class

''' <summary>
''' Each Shared field belongs to its class and not to any instance, so creating
''' EditorSelectionSite objects never sets or changes lastCaption.
''' </summary>
Friend NotInheritable Class EditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As EditorSelectionSite
End Class

Friend NotInheritable Class EditorSerializer
    Protected Friend Shared ReadOnly lastCaption As EditorSerializer
End Class
