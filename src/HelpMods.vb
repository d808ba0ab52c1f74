''' <summary>
''' Every holder in this file is a NotInheritable class whose members are Shared fields, so each
''' field has one value per AppDomain and is reached as ClassName.lastCaption. No constructor is
''' declared, so Visual Basic adds a public parameterless one, and instances carry no state of
''' their own. Protected Friend on a member of a NotInheritable class grants nothing beyond
''' Friend, because no derived class can exist.
''' </summary>
Friend NotInheritable Class PageDesigner
    ''' <summary>
    ''' A Shared ReadOnly field can be assigned only in its initializer or in a Shared Sub New
    ''' of its own class. With neither present here, it reads as Nothing.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As PageDesigner
End Class
Friend NotInheritable Class PageDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageDesignerRegistryOptions
End Class
Friend NotInheritable Class PageDictionary
    Friend Shared ReadOnly lastCaption As PageDictionary
End Class
Friend NotInheritable Class PageDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageDictionaryRegistryOptions
    ''' <summary>
    ''' Reads the LabelX79 member of the QueueProvider passed in and returns that same control
    ''' reference, so Text or other properties the caller sets on the result change the label the
    ''' form holds. Passing Nothing throws NullReferenceException inside this method. If the member
    ''' has not been assigned yet, the result is Nothing, and the caller must check for that before
    ''' using it.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        ' Thirteen methods in this file read one LabelX member of a QueueProvider in this same
        ' way, each a different member. Pick the holder by the member you need, because the class
        ' names do not say which label each one returns.
        Return form.LabelX79
    End Function
End Class
Friend NotInheritable Class PageDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageDictionarySelectionSite
End Class
Friend NotInheritable Class PageEditor
    Friend Shared ReadOnly lastCaption As PageEditor
End Class
Friend NotInheritable Class PageEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageEditorRegistryOptions
End Class
Friend NotInheritable Class PageEventArgs
    Protected Friend Shared ReadOnly lastCaption As PageEventArgs
End Class
Friend NotInheritable Class PageEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageEventArgsRegistryOptions
End Class
Friend NotInheritable Class PageEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageEventArgsSelectionSite
End Class
Friend NotInheritable Class PageFactory
    Protected Friend Shared ReadOnly lastCaption As PageFactory
    ''' <summary>
    ''' Returns the ControlBox object of the given SuperTabControl. This is the object the control
    ''' itself keeps, so changes made through the result affect that control directly. A Nothing
    ''' control throws NullReferenceException here.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal control As DevComponents.DotNetBar.SuperTabControl) As DevComponents.DotNetBar.TabControlBox
        Return control.ControlBox
    End Function
End Class
Friend NotInheritable Class PageFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageFactoryRegistryOptions
End Class
Friend NotInheritable Class PageFactorySelectionSite
    Friend Shared ReadOnly lastCaption As PageFactorySelectionSite
End Class
Friend NotInheritable Class PageHelper
    Protected Friend Shared ReadOnly lastCaption As PageHelper
End Class
Friend NotInheritable Class PageHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageHelperRegistryOptions
End Class
Friend NotInheritable Class PageInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageInfoRegistryOptions
    ''' <summary>
    ''' Writes value into the CustomSearchButton member of the PathEditor passed in, replacing the
    ''' button reference it held. PartitionFactoryRegistryOptions.ProcessProject reads that same
    ''' member, so after this call it returns value. Passing Nothing as value clears the member,
    ''' while passing Nothing as form throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonItem)
        form.CustomSearchButton = value
    End Sub
End Class
Friend NotInheritable Class PageInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageInvokerRegistryOptions
    ''' <summary>
    ''' Returns the Input_Vignettas_Ambient_4 integer editor of the QueueProvider. Four methods here
    ''' return IntegerInput members of that type: this one, PathRegistryOptions (Ambient_2),
    ''' PathSerializerRegistryOptions (Regions_Main_1) and PartitionInvokerRegistryOptions
    ''' (Beats_Main_3). Each returns the live editor, so reading or setting its value through the
    ''' result acts on the form's own control.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Vignettas_Ambient_4
    End Function
End Class
Friend NotInheritable Class PageInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageInvokerSelectionSite
End Class
Friend NotInheritable Class PageLayout
    Protected Friend Shared ReadOnly lastCaption As PageLayout
End Class
Friend NotInheritable Class PageLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageLayoutRegistryOptions
End Class
Friend NotInheritable Class PageList
    Protected Friend Shared ReadOnly lastCaption As PageList
End Class
Friend NotInheritable Class PageListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageListRegistryOptions
End Class
Friend NotInheritable Class PageLoader
    Protected Friend Shared ReadOnly lastCaption As PageLoader
    ''' <summary>
    ''' Reads ForeColor from the ItemStyle passed in and changes nothing on the style. The result is
    ''' whatever ColorEx the style holds at the moment of the call, so later changes to the style
    ''' are not reflected in a value the caller has already read. A Nothing style throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle) As DevComponents.DotNetBar.ColorEx
        Return style.ForeColor
    End Function
End Class
Friend NotInheritable Class PageLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageLoaderRegistryOptions
    ''' <summary>
    ''' Returns the LabelX23 member of the given QueueProvider. Nothing is created or copied, so two
    ''' calls with the same form return the same control until that member is reassigned.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX23
    End Function
End Class
Friend NotInheritable Class PageLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageLoaderSelectionSite
End Class
Friend NotInheritable Class PageManager
    Protected Friend Shared ReadOnly lastCaption As PageManager
End Class
Friend NotInheritable Class PageManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageManagerRegistryOptions
End Class
Friend NotInheritable Class PageOptions
    Protected Friend Shared ReadOnly lastCaption As PageOptions
    ''' <summary>
    ''' Returns length characters of value, starting at the zero-based startIndex. For example,
    ''' "ABCDEFG" with startIndex 2 and length 3 gives "CDE". The call throws
    ''' ArgumentOutOfRangeException when startIndex or length is negative or when startIndex +
    ''' length exceeds value.Length: "ABCDEFG" with 5 and 3 needs 8 characters out of 7 and throws.
    ''' A Nothing value throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As String, ByVal startIndex As Integer, ByVal length As Integer) As String
        Return value.Substring(startIndex, length)
    End Function
End Class
Friend NotInheritable Class PageOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageOptionsRegistryOptions
End Class
Friend NotInheritable Class PageOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageOptionsSelectionSite
End Class
Friend NotInheritable Class PageProvider
    Friend Shared ReadOnly lastCaption As PageProvider
    ''' <summary>
    ''' Compares with the current culture's rules and returns a negative number, zero or a positive
    ''' number. Only the sign carries meaning, so test it against zero and not against -1 or 1. With
    ''' ignoreCase True, "abc" and "ABC" give 0. With False they differ, and the culture decides
    ''' their order. Nothing sorts before any string, and two Nothing arguments compare equal.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal strA As String, ByVal strB As String, ByVal ignoreCase As Boolean) As Integer
        Return String.Compare(strA, strB, ignoreCase)
    End Function
End Class
Friend NotInheritable Class PageProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageProviderRegistryOptions
End Class
Friend NotInheritable Class PageProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageProviderSelectionSite
End Class
Friend NotInheritable Class PageQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageQueueRegistryOptions
End Class
Friend NotInheritable Class PageQueueSelectionSite
    Friend Shared ReadOnly lastCaption As PageQueueSelectionSite
End Class
Friend NotInheritable Class PageRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageRegistryOptions
    ''' <summary>
    ''' Returns the LabelX107 member of the QueueProvider. A Nothing form throws
    ''' NullReferenceException, and an unassigned member yields Nothing.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX107
    End Function
End Class
Friend NotInheritable Class PageResolver
    Protected Friend Shared ReadOnly lastCaption As PageResolver
    ''' <summary>
    ''' Assigns style as the NodeStyle of the given AdvTree, replacing the style the tree held
    ''' before. A Nothing tree throws NullReferenceException. The style argument is passed to the
    ''' property as it is, without any check here.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal style As DevComponents.DotNetBar.ElementStyle)
        ' Nothing in this method redraws the tree or touches individual nodes. Any visual update
        ' comes from the AdvTree property setter itself.
        tree.NodeStyle = style
    End Sub
End Class
Friend NotInheritable Class PageResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageResolverRegistryOptions
End Class
Friend NotInheritable Class PageResolverSelectionSite
    Friend Shared ReadOnly lastCaption As PageResolverSelectionSite
End Class
Friend NotInheritable Class PageScope
    Protected Friend Shared ReadOnly lastCaption As PageScope
End Class
Friend NotInheritable Class PageScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageScopeRegistryOptions
End Class
Friend NotInheritable Class PageScopeSelectionSite
    Friend Shared ReadOnly lastCaption As PageScopeSelectionSite
End Class
Friend NotInheritable Class PageSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageSelectionSite
End Class
Friend NotInheritable Class PageSerializer
    Protected Friend Shared ReadOnly lastCaption As PageSerializer
End Class
Friend NotInheritable Class PageSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageSerializerRegistryOptions
End Class
Friend NotInheritable Class PageSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageSerializerSelectionSite
End Class
Friend NotInheritable Class PageServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageServiceRegistryOptions
End Class
Friend NotInheritable Class PageServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageServiceSelectionSite
End Class
Friend NotInheritable Class PageSet
    Protected Friend Shared ReadOnly lastCaption As PageSet
End Class
Friend NotInheritable Class PageSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageSetRegistryOptions
End Class
Friend NotInheritable Class PageSettings
    Protected Friend Shared ReadOnly lastCaption As PageSettings
End Class
Friend NotInheritable Class PageSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageSettingsRegistryOptions
End Class
Friend NotInheritable Class PageSite
    Protected Friend Shared ReadOnly lastCaption As PageSite
End Class
Friend NotInheritable Class PageSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageSiteRegistryOptions
    ''' <summary>
    ''' Sets the PaddingTop of the given LabelItem to value. The integer is passed through unchanged
    ''' with no range check here, so any limit on the value comes from the LabelItem property
    ''' itself. A Nothing item throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.LabelItem, ByVal value As Integer)
        item.PaddingTop = value
    End Sub
End Class
Friend NotInheritable Class PageStack
    Protected Friend Shared ReadOnly lastCaption As PageStack
End Class
Friend NotInheritable Class PageStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageStackRegistryOptions
End Class
Friend NotInheritable Class PageStream
    Protected Friend Shared ReadOnly lastCaption As PageStream
End Class
Friend NotInheritable Class PageStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageStreamRegistryOptions
End Class
Friend NotInheritable Class PageStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageStreamSelectionSite
End Class
Friend NotInheritable Class PageTable
    Protected Friend Shared ReadOnly lastCaption As PageTable
End Class
Friend NotInheritable Class PageTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageTableRegistryOptions
    ''' <summary>
    ''' Returns the LabelX39 member of the given QueueProvider, which is the same control reference
    ''' the form holds and not a copy.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX39
    End Function
End Class
Friend NotInheritable Class PageTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PageTableSelectionSite
End Class
Friend NotInheritable Class PageToken
    Protected Friend Shared ReadOnly lastCaption As PageToken
End Class
Friend NotInheritable Class PageTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageTokenRegistryOptions
End Class
Friend NotInheritable Class PageTree
    Protected Friend Shared ReadOnly lastCaption As PageTree
End Class
Friend NotInheritable Class PageTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageTreeRegistryOptions
End Class
Friend NotInheritable Class PageType
    Protected Friend Shared ReadOnly lastCaption As PageType
End Class
Friend NotInheritable Class PageTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PageTypeRegistryOptions
End Class
Friend NotInheritable Class Pane
    Protected Friend Shared ReadOnly lastCaption As Pane
End Class
Friend NotInheritable Class PaneAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneAttributeRegistryOptions
End Class
Friend NotInheritable Class PaneAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneAttributeSelectionSite
End Class
Friend NotInheritable Class PaneCollection
    Protected Friend Shared ReadOnly lastCaption As PaneCollection
End Class
Friend NotInheritable Class PaneCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneCollectionRegistryOptions
End Class
Friend NotInheritable Class PaneContext
    Protected Friend Shared ReadOnly lastCaption As PaneContext
    ''' <summary>
    ''' Renames the given DataGridViewColumn. DataGridView.Columns(String) lookups match on this
    ''' Name, so after the call the old string no longer finds the column and value does. Code
    ''' elsewhere that looks the column up by its previous name must change with it. A Nothing
    ''' column throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal column As Global.System.Windows.Forms.DataGridViewColumn, ByVal value As String)
        column.Name = value
    End Sub
End Class
Friend NotInheritable Class PaneContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneContextRegistryOptions
End Class
Friend NotInheritable Class PaneContextSelectionSite
    ''' <summary>
    ''' Unlike the ReadOnly holders, this field can be written from anywhere in the assembly. It
    ''' starts as Nothing, so every reader must handle Nothing until some caller assigns it.
    ''' Reassigning replaces the object for all later readers, but code that copied the earlier
    ''' reference keeps using the earlier object.
    ''' </summary>
    Friend Shared lastCaption As ProjectDictionary
End Class
Friend NotInheritable Class PaneConverter
    Protected Friend Shared ReadOnly lastCaption As PaneConverter
End Class
Friend NotInheritable Class PaneConverterRegistryOptions
    Friend Shared ReadOnly lastCaption As PaneConverterRegistryOptions
End Class
Friend NotInheritable Class PaneDesigner
    Protected Friend Shared ReadOnly lastCaption As PaneDesigner
End Class
Friend NotInheritable Class PaneDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneDesignerRegistryOptions
End Class
Friend NotInheritable Class PaneDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneDesignerSelectionSite
End Class
Friend NotInheritable Class PaneDictionary
    Protected Friend Shared ReadOnly lastCaption As PaneDictionary
End Class
Friend NotInheritable Class PaneDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneDictionaryRegistryOptions
End Class
Friend NotInheritable Class PaneEditor
    Protected Friend Shared ReadOnly lastCaption As PaneEditor
End Class
Friend NotInheritable Class PaneEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneEditorRegistryOptions
End Class
Friend NotInheritable Class PaneEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneEventArgsRegistryOptions
End Class
Friend NotInheritable Class PaneEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneEventArgsSelectionSite
End Class
Friend NotInheritable Class PaneFactory
    Protected Friend Shared ReadOnly lastCaption As PaneFactory
End Class
Friend NotInheritable Class PaneFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneFactoryRegistryOptions
End Class
Friend NotInheritable Class PaneFactorySelectionSite
    ''' <summary>
    ''' This array field starts as Nothing, so reading Length or indexing before an assignment
    ''' throws NullReferenceException. An array's length is fixed once it is created. Growing it
    ''' with ReDim Preserve allocates a new array, and any code still holding the old reference
    ''' does not see the added elements. Every reader reaches the same array, so a change to an
    ''' element through one path is seen by all the others.
    ''' </summary>
    Friend Shared lastCaption As RDR2_Class.Block()
End Class
Friend NotInheritable Class PaneHelper
    Protected Friend Shared ReadOnly lastCaption As PaneHelper
End Class
Friend NotInheritable Class PaneHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneHelperRegistryOptions
End Class
Friend NotInheritable Class PaneHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneHelperSelectionSite
End Class
Friend NotInheritable Class PaneInfo
    Protected Friend Shared ReadOnly lastCaption As PaneInfo
    ''' <summary>
    ''' Stores value into the AdvTree_ActiveCampStates member of the FunctionStream passed in,
    ''' replacing the tree reference it held. The previous tree object is not disposed or removed
    ''' from any parent by this assignment. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.AdvTree)
        form.AdvTree_ActiveCampStates = value
    End Sub
End Class
Friend NotInheritable Class PaneInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneInfoRegistryOptions
End Class
Friend NotInheritable Class PaneInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneInfoSelectionSite
End Class
Friend NotInheritable Class PaneInvoker
    Protected Friend Shared ReadOnly lastCaption As PaneInvoker
End Class
Friend NotInheritable Class PaneInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneInvokerRegistryOptions
End Class
Friend NotInheritable Class PaneLayout
    Protected Friend Shared ReadOnly lastCaption As PaneLayout
End Class
Friend NotInheritable Class PaneLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneLayoutRegistryOptions
End Class
Friend NotInheritable Class PaneList
    Protected Friend Shared ReadOnly lastCaption As PaneList
End Class
Friend NotInheritable Class PaneListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneListRegistryOptions
End Class
Friend NotInheritable Class PaneLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneLoaderRegistryOptions
End Class
Friend NotInheritable Class PaneLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneLoaderSelectionSite
End Class
Friend NotInheritable Class PaneManager
    Protected Friend Shared ReadOnly lastCaption As PaneManager
End Class
Friend NotInheritable Class PaneManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneManagerRegistryOptions
End Class
Friend NotInheritable Class PaneOptions
    Protected Friend Shared ReadOnly lastCaption As PaneOptions
End Class
Friend NotInheritable Class PaneOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneOptionsRegistryOptions
End Class
Friend NotInheritable Class PaneProvider
    Protected Friend Shared ReadOnly lastCaption As PaneProvider
End Class
Friend NotInheritable Class PaneProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneProviderRegistryOptions
End Class
Friend NotInheritable Class PaneProviderSelectionSite
    Friend Shared ReadOnly lastCaption As PaneProviderSelectionSite
End Class
Friend NotInheritable Class PaneQueue
    Protected Friend Shared ReadOnly lastCaption As PaneQueue
End Class
Friend NotInheritable Class PaneQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneQueueRegistryOptions
End Class
Friend NotInheritable Class PaneRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneRegistryOptions
End Class
Friend NotInheritable Class PaneResolver
    Protected Friend Shared ReadOnly lastCaption As PaneResolver
End Class
Friend NotInheritable Class PaneResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneResolverRegistryOptions
End Class
Friend NotInheritable Class PaneResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneResolverSelectionSite
    ''' <summary>
    ''' Visual Basic array bounds give the upper index, so the method passes length - 1 to get
    ''' exactly length slots. With length 3 the array has indices 0 to 2. With length 0 the upper
    ''' bound is -1, which gives an empty array. Every slot starts as Nothing, and no LabelX
    ''' controls are created. A negative length, such as -1, gives a size below zero, and creating
    ''' the array throws OverflowException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal length As Integer) As DevComponents.DotNetBar.LabelX()
        Return New DevComponents.DotNetBar.LabelX(length - 1) {}
    End Function
End Class
Friend NotInheritable Class PaneScope
    Protected Friend Shared ReadOnly lastCaption As PaneScope
End Class
Friend NotInheritable Class PaneScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneScopeRegistryOptions
End Class
Friend NotInheritable Class PaneSerializer
    Protected Friend Shared ReadOnly lastCaption As PaneSerializer
End Class
Friend NotInheritable Class PaneSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneSerializerRegistryOptions
End Class
Friend NotInheritable Class PaneService
    Protected Friend Shared ReadOnly lastCaption As PaneService
End Class
Friend NotInheritable Class PaneServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneServiceRegistryOptions
End Class
Friend NotInheritable Class PaneSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneSetRegistryOptions
    ''' <summary>
    ''' Returns the LabelX158 member of the QueueProvider. The result can be Nothing if the member
    ''' was never assigned, so check it before setting properties on it.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX158
    End Function
End Class
Friend NotInheritable Class PaneSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneSetSelectionSite
End Class
Friend NotInheritable Class PaneSettings
    Protected Friend Shared ReadOnly lastCaption As PaneSettings
    ''' <summary>
    ''' This is a second Shared ReadOnly field of the same type. Like lastCaption, it holds
    ''' Nothing unless a Shared Sub New of this class assigns it.
    ''' </summary>
    Friend Shared ReadOnly firstGenerator As PaneSettings
    ''' <summary>
    ''' Calls Dispose on any IDisposable passed in. After the call, the object's resources are
    ''' released, and further use of it may throw ObjectDisposedException. A Nothing component
    ''' throws NullReferenceException rather than being skipped, so callers that may hold Nothing
    ''' must test first.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal component As Global.System.IDisposable)
        component.Dispose()
    End Sub
    ''' <summary>
    ''' Disposing a Windows Forms control also disposes its child controls and removes the control
    ''' from its parent's Controls collection. Call this only on the thread that created the
    ''' control. Any shared field still holding the control afterward refers to a disposed object.
    ''' </summary>
    Friend Shared Sub DeployPackage(ByVal control As Global.System.Windows.Forms.Control)
        control.Dispose()
    End Sub
End Class
Friend NotInheritable Class PaneSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneSettingsRegistryOptions
End Class
Friend NotInheritable Class PaneSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneSettingsSelectionSite
End Class
Friend NotInheritable Class PaneSite
    Protected Friend Shared ReadOnly lastCaption As PaneSite
End Class
Friend NotInheritable Class PaneSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneSiteRegistryOptions
End Class
Friend NotInheritable Class PaneSiteSelectionSite
    Friend Shared ReadOnly lastCaption As PaneSiteSelectionSite
End Class
Friend NotInheritable Class PaneStack
    Protected Friend Shared ReadOnly lastCaption As PaneStack
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabControlPanel)
        form.SuperTabControlPanel4 = value
    End Sub
End Class
Friend NotInheritable Class PaneStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneStackRegistryOptions
End Class
Friend NotInheritable Class PaneStackSelectionSite
    Friend Shared ReadOnly lastCaption As PaneStackSelectionSite
End Class
Friend NotInheritable Class PaneStream
    Protected Friend Shared ReadOnly lastCaption As PaneStream
End Class
Friend NotInheritable Class PaneStreamRegistryOptions
    Friend Shared ReadOnly lastCaption As PaneStreamRegistryOptions
End Class
Friend NotInheritable Class PaneTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneTableRegistryOptions
End Class
Friend NotInheritable Class PaneTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneTableSelectionSite
End Class
Friend NotInheritable Class PaneToken
    Protected Friend Shared ReadOnly lastCaption As PaneToken
End Class
Friend NotInheritable Class PaneTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneTokenRegistryOptions
End Class
Friend NotInheritable Class PaneTree
    Protected Friend Shared ReadOnly lastCaption As PaneTree
End Class
Friend NotInheritable Class PaneTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneTreeRegistryOptions
End Class
Friend NotInheritable Class PaneTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PaneTreeSelectionSite
End Class
Friend NotInheritable Class PaneType
    Protected Friend Shared ReadOnly lastCaption As PaneType
End Class
Friend NotInheritable Class PaneTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PaneTypeRegistryOptions
End Class
Friend NotInheritable Class Partition
    Protected Friend Shared ReadOnly lastCaption As Partition
End Class
Friend NotInheritable Class PartitionAttribute
    Friend Shared ReadOnly lastCaption As PartitionAttribute
    ''' <summary>
    ''' This second Shared ReadOnly field follows the same rule as lastCaption: it is Nothing
    ''' unless a Shared Sub New of this class sets it.
    ''' </summary>
    Protected Friend Shared ReadOnly firstGenerator As PartitionAttribute
    ''' <summary>
    ''' Sets the icon shown in the title bar of the given form. Replacing the icon does not dispose
    ''' the previous Icon object, so whoever created that object still owns it.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As Global.System.Windows.Forms.Form, ByVal icon As Global.System.Drawing.Icon)
        form.Icon = icon
    End Sub
    ''' <summary>
    ''' This method performs the same single assignment as ProcessProject above, so the two have the
    ''' same effect and either one can be called.
    ''' </summary>
    Friend Shared Sub DeployPackage(ByVal form As Global.System.Windows.Forms.Form, ByVal icon As Global.System.Drawing.Icon)
        form.Icon = icon
    End Sub
End Class
Friend NotInheritable Class PartitionAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionAttributeRegistryOptions
    ''' <summary>
    ''' Returns the LabelX62 member of the given QueueProvider. Nothing is checked here, so a
    ''' Nothing form fails with NullReferenceException at this line.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX62
    End Function
End Class
Friend NotInheritable Class PartitionAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionAttributeSelectionSite
End Class
Friend NotInheritable Class PartitionCollection
    Protected Friend Shared ReadOnly lastCaption As PartitionCollection
End Class
Friend NotInheritable Class PartitionCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionCollectionRegistryOptions
End Class
Friend NotInheritable Class PartitionCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionCollectionSelectionSite
End Class
Friend NotInheritable Class PartitionContext
    Friend Shared ReadOnly lastCaption As PartitionContext
End Class
Friend NotInheritable Class PartitionContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionContextRegistryOptions
    ''' <summary>
    ''' Returns the LabelX64 member of the given QueueProvider, which is the live control the form
    ''' holds. Changes made through the result show on that form.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX64
    End Function
End Class
Friend NotInheritable Class PartitionContextSelectionSite
    Friend Shared ReadOnly lastCaption As PartitionContextSelectionSite
End Class
Friend NotInheritable Class PartitionConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionConverterRegistryOptions
End Class
Friend NotInheritable Class PartitionConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionConverterSelectionSite
End Class
Friend NotInheritable Class PartitionDesigner
    Protected Friend Shared ReadOnly lastCaption As PartitionDesigner
    ''' <summary>
    ''' Empties the image list so that Count becomes 0. Clear only drops the references. It does not
    ''' dispose the Image objects, so any caller that owns those images must dispose them separately
    ''' or they stay alive until collected. A Nothing list throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal list As Global.System.Collections.Generic.List(Of Global.System.Drawing.Image))
        list.Clear()
    End Sub
End Class
Friend NotInheritable Class PartitionDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionDesignerRegistryOptions
    ''' <summary>
    ''' Returns the LabelX70 member of the given QueueProvider. Repeated calls return the same
    ''' reference until that member is reassigned.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX70
    End Function
End Class
Friend NotInheritable Class PartitionDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionDesignerSelectionSite
End Class
Friend NotInheritable Class PartitionDictionary
    Protected Friend Shared ReadOnly lastCaption As PartitionDictionary
End Class
Friend NotInheritable Class PartitionDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionDictionaryRegistryOptions
End Class
Friend NotInheritable Class PartitionEditor
    Protected Friend Shared ReadOnly lastCaption As PartitionEditor
End Class
Friend NotInheritable Class PartitionEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionEditorRegistryOptions
End Class
Friend NotInheritable Class PartitionEditorSelectionSite
    ''' <summary>
    ''' This writable shared slot starts as Nothing. The one instance stored here is seen by
    ''' every caller, so state changed through it in one place is visible everywhere else.
    ''' Replacing it does not update references that callers already copied.
    ''' </summary>
    Friend Shared lastCaption As PathEditor
End Class
Friend NotInheritable Class PartitionEventArgs
    Protected Friend Shared ReadOnly lastCaption As PartitionEventArgs
    ''' <summary>
    ''' Returns the SuperTabItem2 member of the given FunctionStream. The tab item is returned by
    ''' reference, so selecting or changing it through the result acts on the form's own tab strip.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem2
    End Function
End Class
Friend NotInheritable Class PartitionEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionEventArgsRegistryOptions
    ''' <summary>
    ''' This extra Shared ReadOnly field can be assigned only inside this class's shared
    ''' initialization, and it otherwise reads as Nothing.
    ''' </summary>
    Friend Shared ReadOnly firstGenerator As PartitionEventArgsRegistryOptions
End Class
Friend NotInheritable Class PartitionEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionEventArgsSelectionSite
End Class
Friend NotInheritable Class PartitionFactory
    Protected Friend Shared ReadOnly lastCaption As PartitionFactory
End Class
Friend NotInheritable Class PartitionFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionFactoryRegistryOptions
    ''' <summary>
    ''' Reads the same CustomSearchButton member that PageInfoRegistryOptions.ProcessProject writes.
    ''' Called after that setter on the same PathEditor, it returns the button that was stored
    ''' there. It returns Nothing if no button was ever assigned.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonItem
        Return form.CustomSearchButton
    End Function
End Class
Friend NotInheritable Class PartitionHelper
    Protected Friend Shared ReadOnly lastCaption As PartitionHelper
    ''' <summary>
    ''' Setting AllowDrop to True registers the control as an OLE drop target so that DragEnter and
    ''' DragDrop events are raised. That registration needs a single-threaded apartment thread, and
    ''' on any other thread it throws InvalidOperationException. Setting it to False turns the
    ''' registration off again.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Boolean)
        control.AllowDrop = value
    End Sub
End Class
Friend NotInheritable Class PartitionHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionHelperRegistryOptions
End Class
Friend NotInheritable Class PartitionHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionHelperSelectionSite
End Class
Friend NotInheritable Class PartitionInfo
    Protected Friend Shared ReadOnly lastCaption As PartitionInfo
End Class
Friend NotInheritable Class PartitionInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionInfoRegistryOptions
End Class
Friend NotInheritable Class PartitionInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionInvokerRegistryOptions
    ''' <summary>
    ''' Returns the Input_Beats_Main_3 integer editor of the QueueProvider. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Main_3
    End Function
End Class
Friend NotInheritable Class PartitionInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionInvokerSelectionSite
End Class
Friend NotInheritable Class PartitionLayout
    Protected Friend Shared ReadOnly lastCaption As PartitionLayout
End Class
Friend NotInheritable Class PartitionLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionLayoutRegistryOptions
End Class
Friend NotInheritable Class PartitionList
    Protected Friend Shared ReadOnly lastCaption As PartitionList
End Class
Friend NotInheritable Class PartitionListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionListRegistryOptions
End Class
Friend NotInheritable Class PartitionListSelectionSite
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the thread that pumps the message loop, so its
    ''' handler may touch controls directly. Ticks only arrive while that loop is running, and a
    ''' long handler delays the next tick. Assigning a new timer here does not stop the previous
    ''' one. The old timer keeps firing until Stop or Dispose is called on it, so stop the old
    ''' instance before replacing it. The field starts as Nothing.
    ''' </summary>
    Friend Shared lastCaption As System.Windows.Forms.Timer
End Class
Friend NotInheritable Class PartitionLoader
    Protected Friend Shared ReadOnly lastCaption As PartitionLoader
End Class
Friend NotInheritable Class PartitionLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionLoaderRegistryOptions
End Class
Friend NotInheritable Class PartitionLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionLoaderSelectionSite
End Class
Friend NotInheritable Class PartitionManager
    Protected Friend Shared ReadOnly lastCaption As PartitionManager
End Class
Friend NotInheritable Class PartitionManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionManagerRegistryOptions
End Class
Friend NotInheritable Class PartitionManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionManagerSelectionSite
End Class
Friend NotInheritable Class PartitionOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionOptionsRegistryOptions
End Class
Friend NotInheritable Class PartitionOptionsSelectionSite
    Friend Shared ReadOnly lastCaption As PartitionOptionsSelectionSite
    ''' <summary>
    ''' Dictionary.Enumerator is a structure, so it is taken ByRef to read the caller's own
    ''' enumerator and not a copy. Current is meaningful only after a MoveNext call on that same
    ''' enumerator has returned True. The pair it returns holds the array reference stored in the
    ''' dictionary, so changes made to the array's elements show up in the dictionary too.
    ''' </summary>
    Friend Shared Function ProcessProject(ByRef enumerator As Global.System.Collections.Generic.Dictionary(Of String, WindowStack()).Enumerator) As Global.System.Collections.Generic.KeyValuePair(Of String, WindowStack())
        Return enumerator.Current
    End Function
End Class
Friend NotInheritable Class PartitionProvider
    Protected Friend Shared ReadOnly lastCaption As PartitionProvider
End Class
Friend NotInheritable Class PartitionProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionProviderRegistryOptions
End Class
Friend NotInheritable Class PartitionQueue
    Protected Friend Shared ReadOnly lastCaption As PartitionQueue
End Class
Friend NotInheritable Class PartitionQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionQueueRegistryOptions
End Class
Friend NotInheritable Class PartitionQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionQueueSelectionSite
End Class
Friend NotInheritable Class PartitionRegistryOptions
    Friend Shared ReadOnly lastCaption As PartitionRegistryOptions
End Class
Friend NotInheritable Class PartitionResolver
    Protected Friend Shared ReadOnly lastCaption As PartitionResolver
End Class
Friend NotInheritable Class PartitionResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionResolverRegistryOptions
End Class
Friend NotInheritable Class PartitionScope
    Protected Friend Shared ReadOnly lastCaption As PartitionScope
End Class
Friend NotInheritable Class PartitionScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionScopeRegistryOptions
End Class
Friend NotInheritable Class PartitionSerializer
    Protected Friend Shared ReadOnly lastCaption As PartitionSerializer
End Class
Friend NotInheritable Class PartitionSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionSerializerRegistryOptions
End Class
Friend NotInheritable Class PartitionSerializerSelectionSite
    ''' <summary>
    ''' This writable shared slot starts as Nothing, so callers must check for Nothing or assign
    ''' it first. Every part of the assembly reads and writes the same reference, and
    ''' reassigning it does not affect references that callers already copied.
    ''' </summary>
    Friend Shared lastCaption As GroupStream
End Class
Friend NotInheritable Class PartitionService
    Protected Friend Shared ReadOnly lastCaption As PartitionService
End Class
Friend NotInheritable Class PartitionServiceRegistryOptions
    Friend Shared ReadOnly lastCaption As PartitionServiceRegistryOptions
End Class
Friend NotInheritable Class PartitionSet
    Protected Friend Shared ReadOnly lastCaption As PartitionSet
End Class
Friend NotInheritable Class PartitionSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionSetRegistryOptions
End Class
Friend NotInheritable Class PartitionSetSelectionSite
    ''' <summary>
    ''' One cipher object is shared by every caller. Key, IV, Mode and Padding set by one caller
    ''' apply to every later CreateEncryptor or CreateDecryptor call. Each of those calls
    ''' captures the values in force at that moment, so Key and IV must be set before the
    ''' transform is created, not after. Unless changed, RijndaelManaged uses CBC mode, PKCS7
    ''' padding and a 128-bit block. Under those defaults, decrypting input whose length is not
    ''' a multiple of 16 bytes, or whose last block has invalid padding, throws
    ''' CryptographicException. For example, 4096 bytes is exactly 256 blocks and is accepted,
    ''' while 4100 bytes is rejected. Assigning a Key whose length the algorithm does not
    ''' support also throws CryptographicException. The instance is not safe to use from several
    ''' threads at once. It starts as Nothing.
    ''' </summary>
    Friend Shared lastCaption As System.Security.Cryptography.RijndaelManaged
End Class
Friend NotInheritable Class PartitionSettings
    Protected Friend Shared ReadOnly lastCaption As PartitionSettings
End Class
Friend NotInheritable Class PartitionSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionSettingsRegistryOptions
End Class
Friend NotInheritable Class PartitionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionSite
End Class
Friend NotInheritable Class PartitionSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionSiteRegistryOptions
End Class
Friend NotInheritable Class PartitionSiteSelectionSite
    ''' <summary>
    ''' This writable shared slot starts as Nothing. All readers share the one tree object held
    ''' here, so a change made through one caller is seen by all the others. Replacing the field
    ''' leaves any previously copied references pointing at the old tree.
    ''' </summary>
    Friend Shared lastCaption As ResourceTree
End Class
Friend NotInheritable Class PartitionStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionStackRegistryOptions
End Class
Friend NotInheritable Class PartitionStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionStackSelectionSite
    ''' <summary>
    ''' Adds one outer entry that maps key to an inner sorted dictionary. The dictionary keeps its
    ''' keys ordered by its comparer. It throws ArgumentException if that comparer finds a key equal
    ''' to key already present, and ArgumentNullException if key is Nothing. The inner dictionary is
    ''' stored by reference, so entries the caller adds to it later are visible through the outer
    ''' dictionary.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of WindowStack, Global.System.Collections.Generic.SortedDictionary(Of WindowStack, DevComponents.AdvTree.Node)), ByVal key As WindowStack, ByVal value As Global.System.Collections.Generic.SortedDictionary(Of WindowStack, DevComponents.AdvTree.Node))
        dictionary.Add(key, value)
    End Sub
End Class
Friend NotInheritable Class PartitionStream
    Friend Shared ReadOnly lastCaption As PartitionStream
End Class
Friend NotInheritable Class PartitionStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionStreamRegistryOptions
End Class
Friend NotInheritable Class PartitionStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionStreamSelectionSite
End Class
Friend NotInheritable Class PartitionTable
    Friend Shared ReadOnly lastCaption As PartitionTable
    ''' <summary>
    ''' This second Shared ReadOnly field can be set only by a Shared Sub New of this class, and
    ''' it is Nothing otherwise.
    ''' </summary>
    Protected Friend Shared ReadOnly firstGenerator As PartitionTable
    ''' <summary>
    ''' StartPosition is applied when the form is first shown, so this call has to come before Show
    ''' or ShowDialog to have any effect. Changing it after the form is visible does not move the
    ''' form. With FormStartPosition.Manual, the form's Location property decides where the form
    ''' appears.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As Global.System.Windows.Forms.Form, ByVal value As Global.System.Windows.Forms.FormStartPosition)
        form.StartPosition = value
    End Sub
End Class
Friend NotInheritable Class PartitionTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionTableRegistryOptions
    ''' <summary>
    ''' Returns the LabelX51 member of the given QueueProvider, the same control the form holds.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX51
    End Function
End Class
Friend NotInheritable Class PartitionTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionTableSelectionSite
End Class
Friend NotInheritable Class PartitionToken
    Protected Friend Shared ReadOnly lastCaption As PartitionToken
End Class
Friend NotInheritable Class PartitionTokenRegistryOptions
    Friend Shared ReadOnly lastCaption As PartitionTokenRegistryOptions
End Class
Friend NotInheritable Class PartitionTree
    Protected Friend Shared ReadOnly lastCaption As PartitionTree
End Class
Friend NotInheritable Class PartitionTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionTreeRegistryOptions
End Class
Friend NotInheritable Class PartitionTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PartitionTreeSelectionSite
End Class
Friend NotInheritable Class PartitionType
    Protected Friend Shared ReadOnly lastCaption As PartitionType
End Class
Friend NotInheritable Class PartitionTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PartitionTypeRegistryOptions
    ''' <summary>
    ''' Sets the Left component of the ItemPadding passed in to value, without any range check here.
    ''' A Nothing padding throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal padding As DevComponents.DotNetBar.ItemPadding, ByVal value As Integer)
        padding.Left = value
    End Sub
End Class
Friend NotInheritable Class PathAttribute
    Friend Shared ReadOnly lastCaption As PathAttribute
End Class
Friend NotInheritable Class PathAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathAttributeRegistryOptions
End Class
Friend NotInheritable Class PathCollection
    Protected Friend Shared ReadOnly lastCaption As PathCollection
End Class
Friend NotInheritable Class PathCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathCollectionRegistryOptions
End Class
Friend NotInheritable Class PathCollectionSelectionSite
    Friend Shared ReadOnly lastCaption As PathCollectionSelectionSite
    ''' <summary>
    ''' Rounds toward positive infinity to the nearest whole number and keeps the Decimal type. For
    ''' example, 2.1 gives 3, -2.1 gives -2, and 5 stays 5. No overflow is possible, because the
    ''' result is never larger in magnitude than the input by more than one.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Decimal) As Decimal
        Return Decimal.Ceiling(value)
    End Function
End Class
Friend NotInheritable Class PathContext
    Protected Friend Shared ReadOnly lastCaption As PathContext
End Class
Friend NotInheritable Class PathContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathContextRegistryOptions
End Class
Friend NotInheritable Class PathContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PathContextSelectionSite
End Class
Friend NotInheritable Class PathConverter
    Protected Friend Shared ReadOnly lastCaption As PathConverter
    ''' <summary>
    ''' Close releases the stream and, for buffered streams, writes out pending data first. Reading
    ''' from or writing to it afterward throws ObjectDisposedException. Calling Close on a stream
    ''' that is already closed has no further effect, but a Nothing stream throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal stream As Global.System.IO.Stream)
        stream.Close()
    End Sub
End Class
Friend NotInheritable Class PathConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathConverterRegistryOptions
    ''' <summary>
    ''' Returns the LabelX94 member of the QueueProvider. If that member has not been assigned, the
    ''' result is Nothing.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX94
    End Function
End Class
Friend NotInheritable Class PathConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PathConverterSelectionSite
End Class
Friend NotInheritable Class PathDesigner
    Protected Friend Shared ReadOnly lastCaption As PathDesigner
End Class
Friend NotInheritable Class PathDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathDesignerRegistryOptions
End Class
Friend NotInheritable Class PathDictionary
    Protected Friend Shared ReadOnly lastCaption As PathDictionary
End Class
Friend NotInheritable Class PathDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathDictionaryRegistryOptions
End Class
Friend NotInheritable Class PathEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathEditorRegistryOptions
    ''' <summary>
    ''' Returns the number of elements the list holds, which is not its Capacity. The method is
    ''' generic, so it works for a List of any element type. A Nothing list throws
    ''' NullReferenceException instead of giving 0.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class PathEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PathEditorSelectionSite
    ''' <summary>
    ''' Indexes the list with a zero-based index. Valid indices run from 0 to Count - 1: with Count
    ''' 3, index 2 returns the last element, while index 3 or -1 throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class
Friend NotInheritable Class PathEventArgs
    Protected Friend Shared ReadOnly lastCaption As PathEventArgs
    ''' <summary>
    ''' Sets which predefined eButtonColor scheme the ButtonX uses for drawing. The enumeration
    ''' value is passed through unchanged.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal button As DevComponents.DotNetBar.ButtonX, ByVal value As DevComponents.DotNetBar.eButtonColor)
        button.ColorTable = value
    End Sub
End Class
Friend NotInheritable Class PathEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathEventArgsRegistryOptions
End Class
Friend NotInheritable Class PathEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PathEventArgsSelectionSite
End Class
Friend NotInheritable Class PathFactory
    Protected Friend Shared ReadOnly lastCaption As PathFactory
End Class
Friend NotInheritable Class PathFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathFactoryRegistryOptions
End Class
Friend NotInheritable Class PathHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathHelperRegistryOptions
End Class
Friend NotInheritable Class PathHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PathHelperSelectionSite
End Class
Friend NotInheritable Class PathInfo
    Protected Friend Shared ReadOnly lastCaption As PathInfo
End Class
Friend NotInheritable Class PathInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathInfoRegistryOptions
End Class
Friend NotInheritable Class PathInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PathInfoSelectionSite
End Class
Friend NotInheritable Class PathInvoker
    Protected Friend Shared ReadOnly lastCaption As PathInvoker
End Class
Friend NotInheritable Class PathInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathInvokerRegistryOptions
End Class
Friend NotInheritable Class PathLayout
    Protected Friend Shared ReadOnly lastCaption As PathLayout
End Class
Friend NotInheritable Class PathLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathLayoutRegistryOptions
End Class
Friend NotInheritable Class PathList
    Protected Friend Shared ReadOnly lastCaption As PathList
End Class
Friend NotInheritable Class PathListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathListRegistryOptions
    ''' <summary>
    ''' Sets the Text of the given SwitchButtonItem. A Nothing item throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As String)
        item.Text = value
    End Sub
End Class
Friend NotInheritable Class PathLoader
    Protected Friend Shared ReadOnly lastCaption As PathLoader
End Class
Friend NotInheritable Class PathLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathLoaderRegistryOptions
End Class
Friend NotInheritable Class PathLoaderSelectionSite
    ''' <summary>
    ''' A DotNetBar LabelX is a Windows Forms control, so its Text and other properties may be
    ''' set only from the thread that created it. Work running on another thread must marshal
    ''' through Invoke or BeginInvoke. Keeping the label in a shared field keeps the object
    ''' reachable after its form has closed, so readers cannot assume it is still on screen.
    ''' </summary>
    Friend Shared lastCaption As DevComponents.DotNetBar.LabelX
End Class
Friend NotInheritable Class PathManager
    Protected Friend Shared ReadOnly lastCaption As PathManager
End Class
Friend NotInheritable Class PathManagerRegistryOptions
    Friend Shared ReadOnly lastCaption As PathManagerRegistryOptions
End Class
Friend NotInheritable Class PathManagerSelectionSite
    ''' <summary>
    ''' The list starts as Nothing, so calling Add before an assignment throws
    ''' NullReferenceException. List(Of String) keeps insertion order and accepts duplicates and
    ''' Nothing entries. It is not safe for concurrent writers. Adding or removing entries
    ''' inside a For Each over the list throws InvalidOperationException.
    ''' </summary>
    Friend Shared lastCaption As List(Of String)
End Class
Friend NotInheritable Class PathOptions
    Protected Friend Shared ReadOnly lastCaption As PathOptions
End Class
Friend NotInheritable Class PathOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathOptionsRegistryOptions
End Class
Friend NotInheritable Class PathOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PathOptionsSelectionSite
End Class
Friend NotInheritable Class PathProvider
    Protected Friend Shared ReadOnly lastCaption As PathProvider
End Class
Friend NotInheritable Class PathProviderRegistryOptions
    Friend Shared ReadOnly lastCaption As PathProviderRegistryOptions
    ''' <summary>
    ''' Returns the array stored as the pair's value. Arrays are reference types, so the result is
    ''' the same array that the source collection holds, and writing to its elements changes what
    ''' that collection sees.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal pair As Global.System.Collections.Generic.KeyValuePair(Of WindowStack, WindowStack())) As WindowStack()
        Return pair.Value
    End Function
End Class
Friend NotInheritable Class PathQueue
    Protected Friend Shared ReadOnly lastCaption As PathQueue
End Class
Friend NotInheritable Class PathQueueRegistryOptions
    Friend Shared ReadOnly lastCaption As PathQueueRegistryOptions
End Class
Friend NotInheritable Class PathRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathRegistryOptions
    ''' <summary>
    ''' Returns the Input_Vignettas_Ambient_2 integer editor of the QueueProvider, which is the live
    ''' control and not a snapshot of its value.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Vignettas_Ambient_2
    End Function
End Class
Friend NotInheritable Class PathSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathSerializerRegistryOptions
    ''' <summary>
    ''' Returns the Input_Regions_Main_1 integer editor of the given QueueProvider. A Nothing form
    ''' throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Regions_Main_1
    End Function
End Class
Friend NotInheritable Class PathService
    Protected Friend Shared ReadOnly lastCaption As PathService
    ''' <summary>
    ''' Returns the integer at the zero-based index of the list. An index below 0 or at or above
    ''' Count throws ArgumentOutOfRangeException: with Count 4, indices 0 to 3 are valid.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal list As Global.System.Collections.Generic.List(Of Integer), ByVal index As Integer) As Integer
        Return list(index)
    End Function
End Class
Friend NotInheritable Class PathStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathStackRegistryOptions
    ''' <summary>
    ''' Returns the LabelX69 member of the given QueueProvider. The result is Nothing if that member
    ''' is unassigned.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX69
    End Function
End Class
Friend NotInheritable Class PathStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathStreamRegistryOptions
    ''' <summary>
    ''' Returns the LabelX135 member of the QueueProvider, the same reference the form keeps.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX135
    End Function
End Class
Friend NotInheritable Class PathTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PathTokenRegistryOptions
    ''' <summary>
    ''' Returns the LabelX125 member of the given QueueProvider. Nothing is checked here, so a
    ''' Nothing form fails at this line.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX125
    End Function
End Class
Friend NotInheritable Class PathType
    Protected Friend Shared ReadOnly lastCaption As PathType
    ''' <summary>
    ''' Joins all elements in order with no separator. Nothing elements count as empty text, so
    ''' {"ab", Nothing, "cd"} gives "abcd". Passing Nothing for the array itself throws
    ''' ArgumentNullException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal values As String()) As String
        Return String.Concat(values)
    End Function
End Class
