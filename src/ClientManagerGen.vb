''' <summary>
''' Every holder in this namespace is NotInheritable, so no class can derive from it. Protected
''' Friend on its fields therefore reaches the same code as Friend: this assembly only. The classes
''' hold no instance state; only their Shared fields carry values.
''' </summary>
Friend NotInheritable Class BitmapLoaderSelectionSite
    ''' <summary>
    ''' A Shared ReadOnly field can be assigned only by its own initializer or by a Shared Sub New
    ''' of this class, and nothing can replace it after type initialization ends. Until then, and
    ''' whenever neither sets it, a read returns Nothing, so callers have to allow for Nothing.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As BitmapLoaderSelectionSite
End Class
Friend NotInheritable Class BitmapManager
    Protected Friend Shared ReadOnly lastCaption As BitmapManager
End Class
Friend NotInheritable Class BitmapManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapManagerRegistryOptions
End Class
Friend NotInheritable Class BitmapOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapOptions
End Class
Friend NotInheritable Class BitmapOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapOptionsRegistryOptions
End Class
Friend NotInheritable Class BitmapProvider
    Protected Friend Shared ReadOnly lastCaption As BitmapProvider
    ''' <summary>
    ''' Reads the AdvTree_PearsonUnlocks member of the passed FunctionStream at the moment of the
    ''' call and hands it back. This class stores nothing, so two calls with a reassignment of that
    ''' member between them return different trees. A Nothing form makes the member access throw
    ''' NullReferenceException. The result can itself be Nothing if the member holds nothing, so
    ''' callers that go on to use the tree should check it first.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_PearsonUnlocks
    End Function
End Class
Friend NotInheritable Class BitmapProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapProviderRegistryOptions
End Class
Friend NotInheritable Class BitmapProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapProviderSelectionSite
End Class
Friend NotInheritable Class BitmapQueue
    Protected Friend Shared ReadOnly lastCaption As BitmapQueue
End Class
Friend NotInheritable Class BitmapQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapQueueRegistryOptions
End Class
Friend NotInheritable Class BitmapQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapQueueSelectionSite
End Class
Friend NotInheritable Class BitmapRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapRegistryOptions
End Class
Friend NotInheritable Class BitmapResolver
    Protected Friend Shared ReadOnly lastCaption As BitmapResolver
End Class
Friend NotInheritable Class BitmapResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapResolverRegistryOptions
End Class
Friend NotInheritable Class BitmapScope
    Protected Friend Shared ReadOnly lastCaption As BitmapScope
    ''' <summary>
    ''' Writes text straight into item.Text with no trimming, length check or conversion, so the
    ''' item receives exactly the string passed. The item is resolved before the assignment, so a
    ''' Nothing item throws NullReferenceException and nothing changes. BitmapStream.ProcessProject
    ''' has the same body, and calling either has the same effect.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal text As String)
        item.Text = text
    End Sub
End Class
Friend NotInheritable Class BitmapScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapScopeRegistryOptions
    ''' <summary>
    ''' Returns the LabelX8 member of the given QueueProvider as it stands at call time. Several
    ''' holders here follow this pattern against the same form type, each for a different label
    ''' (LabelX6, LabelX7, LabelX10, LabelX16, LabelX34, LabelX57, LabelX119). Calling one holder in
    ''' place of another therefore targets a different label without any error. A Nothing form
    ''' throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX8
    End Function
End Class
Friend NotInheritable Class BitmapScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapScopeSelectionSite
End Class
Friend NotInheritable Class BitmapSelectionSite
    ''' <summary>
    ''' Declared Friend rather than Protected Friend. Because the class is sealed, this reaches the
    ''' same code as its siblings' fields, and it follows the same ReadOnly rules.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As BitmapSelectionSite
End Class
Friend NotInheritable Class BitmapSerializer
    Friend Shared ReadOnly lastCaption As BitmapSerializer
End Class
Friend NotInheritable Class BitmapSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapSerializerRegistryOptions
End Class
Friend NotInheritable Class BitmapSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapSerializerSelectionSite
End Class
Friend NotInheritable Class BitmapService
    Protected Friend Shared ReadOnly lastCaption As BitmapService
End Class
Friend NotInheritable Class BitmapServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapServiceRegistryOptions
End Class
Friend NotInheritable Class BitmapServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapServiceSelectionSite
    ''' <summary>
    ''' VB array creation takes the upper bound, not the element count, so one is subtracted: with
    ''' length 3 the bound is 2, giving indexes 0, 1 and 2 and exactly three elements. Length 0
    ''' yields bound -1, which VB accepts as an empty array whose Length is 0, so For Each over it
    ''' runs zero times. Each element starts at EmulatorSite's default value and must be filled by
    ''' the caller. A negative length produces a negative element count, and the array creation
    ''' throws.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal length As Integer) As EmulatorSite()
        Return New EmulatorSite(length - 1) {}
    End Function
End Class
Friend NotInheritable Class BitmapSet
    Friend Shared ReadOnly lastCaption As BitmapSet
    ''' <summary>
    ''' This holder keeps two slots of its own type. Both are ReadOnly, so each is fixed once type
    ''' initialization finishes. The two are independent and may refer to the same instance, to
    ''' different ones, or to Nothing.
    ''' </summary>
    Protected Friend Shared ReadOnly firstGenerator As BitmapSet
End Class
Friend NotInheritable Class BitmapSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapSetRegistryOptions
End Class
Friend NotInheritable Class BitmapSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapSetSelectionSite
End Class
Friend NotInheritable Class BitmapSettings
    Friend Shared ReadOnly lastCaption As BitmapSettings
End Class
Friend NotInheritable Class BitmapSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapSettingsRegistryOptions
End Class
Friend NotInheritable Class BitmapSite
    Protected Friend Shared ReadOnly lastCaption As BitmapSite
    ''' <summary>
    ''' Sets the column width in pixels directly. DataGridViewColumn rejects a width below its
    ''' MinimumWidth (5 by default) or above 65536 with ArgumentOutOfRangeException. With default
    ''' settings a width of 3 therefore throws, while 5 and 120 are accepted. A Nothing column
    ''' throws NullReferenceException before any width is checked.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal column As Global.System.Windows.Forms.DataGridViewColumn, ByVal width As Integer)
        column.Width = width
    End Sub
End Class
Friend NotInheritable Class BitmapSiteRegistryOptions
    Friend Shared ReadOnly lastCaption As BitmapSiteRegistryOptions
End Class
Friend NotInheritable Class BitmapSiteSelectionSite
    ''' <summary>
    ''' Unlike most holders here, this field is not ReadOnly, so any code in the assembly can
    ''' replace it at any time. Being Shared, there is one copy per AppDomain, and every later
    ''' reader sees the newest assignment. Code that copied the value into a local keeps the earlier
    ''' token after a replacement.
    ''' </summary>
    Friend Shared lastCaption As DockingPaneToken
End Class
Friend NotInheritable Class BitmapStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapStackRegistryOptions
End Class
Friend NotInheritable Class BitmapStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapStackSelectionSite
End Class
Friend NotInheritable Class BitmapStream
    Protected Friend Shared ReadOnly lastCaption As BitmapStream
    ''' <summary>
    ''' Same body as BitmapScope.ProcessProject: the string is stored in item.Text unchanged, and a
    ''' Nothing item throws NullReferenceException. The two bodies are separate code, so an edit to
    ''' one does not reach callers of the other.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal text As String)
        item.Text = text
    End Sub
End Class
Friend NotInheritable Class BitmapStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapStreamRegistryOptions
End Class
Friend NotInheritable Class BitmapStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapStreamSelectionSite
End Class
Friend NotInheritable Class BitmapTable
    Protected Friend Shared ReadOnly lastCaption As BitmapTable
End Class
Friend NotInheritable Class BitmapTableRegistryOptions
    Friend Shared ReadOnly lastCaption As BitmapTableRegistryOptions
End Class
Friend NotInheritable Class BitmapToken
    Protected Friend Shared ReadOnly lastCaption As BitmapToken
    ''' <summary>
    ''' With TabStop False, the Tab key skips the control when the user moves focus, but the control
    ''' can still take focus by mouse click or by a call to Focus or Select. TabIndex is kept, so
    ''' setting True again restores the control's former place in the tab order. A Nothing control
    ''' throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal tabStop As Boolean)
        control.TabStop = tabStop
    End Sub
End Class
Friend NotInheritable Class BitmapTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapTokenRegistryOptions
End Class
Friend NotInheritable Class BitmapTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapTokenSelectionSite
End Class
Friend NotInheritable Class BitmapTree
    Protected Friend Shared ReadOnly lastCaption As BitmapTree
End Class
Friend NotInheritable Class BitmapTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapTreeRegistryOptions
    ''' <summary>
    ''' Control.Visible reports whether the control is actually shown, not only its own setting: a
    ''' control whose Visible was set True inside a hidden parent form or panel reads False here.
    ''' Callers that need the control's own flag rather than its effective display state cannot get
    ''' it from this value. A Nothing control throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal control As Global.System.Windows.Forms.Control) As Boolean
        Return control.Visible
    End Function
End Class
Friend NotInheritable Class BitmapType
    Protected Friend Shared ReadOnly lastCaption As BitmapType
End Class
Friend NotInheritable Class BitmapTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapTypeRegistryOptions
End Class
Friend NotInheritable Class Bookmark
    Protected Friend Shared ReadOnly lastCaption As Bookmark
    ''' <summary>
    ''' SortedDictionary finds keys by binary search with its comparer, so a lookup costs about
    ''' log2(n) comparisons, roughly 10 for 1,000 entries. Two keys count as equal when the comparer
    ''' returns 0, even if Equals would say otherwise. For a reference-type TKey, a Nothing key
    ''' throws ArgumentNullException; a Nothing dictionary throws NullReferenceException. Only keys
    ''' are tested, never values.
    ''' </summary>
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of TKey, TValue), ByVal key As TKey) As Boolean
        Return dictionary.ContainsKey(key)
    End Function
End Class
Friend NotInheritable Class BookmarkAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkAttributeRegistryOptions
    ''' <summary>
    ''' Returns the Input_Deed_LastCompletedTime member of the given QueueProvider, a DevComponents
    ''' IntegerInput editor. The control itself is returned, not the number it holds, so reading or
    ''' writing that number is left to the caller. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_LastCompletedTime
    End Function
End Class
Friend NotInheritable Class BookmarkAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkAttributeSelectionSite
End Class
Friend NotInheritable Class BookmarkCollection
    Protected Friend Shared ReadOnly lastCaption As BookmarkCollection
End Class
Friend NotInheritable Class BookmarkCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkCollectionRegistryOptions
End Class
Friend NotInheritable Class BookmarkContext
    Protected Friend Shared ReadOnly lastCaption As BookmarkContext
End Class
Friend NotInheritable Class BookmarkContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkContextRegistryOptions
End Class
Friend NotInheritable Class BookmarkConverter
    Protected Friend Shared ReadOnly lastCaption As BookmarkConverter
End Class
Friend NotInheritable Class BookmarkConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkConverterRegistryOptions
End Class
Friend NotInheritable Class BookmarkConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkConverterSelectionSite
End Class
Friend NotInheritable Class BookmarkDesigner
    Protected Friend Shared ReadOnly lastCaption As BookmarkDesigner
End Class
Friend NotInheritable Class BookmarkDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkDesignerRegistryOptions
End Class
Friend NotInheritable Class BookmarkDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkDesignerSelectionSite
End Class
Friend NotInheritable Class BookmarkDictionary
    Protected Friend Shared ReadOnly lastCaption As BookmarkDictionary
    ''' <summary>
    ''' Returns the NodeConnector1 member of the given FunctionStream as it is at call time.
    ''' ClientStack.ProcessProject writes NodeConnector9 on the same form type, which is a different
    ''' member, so this read does not see writes made there. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.NodeConnector
        Return form.NodeConnector1
    End Function
End Class
Friend NotInheritable Class BookmarkDictionaryRegistryOptions
    Friend Shared ReadOnly lastCaption As BookmarkDictionaryRegistryOptions
End Class
Friend NotInheritable Class BookmarkDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkDictionarySelectionSite
End Class
Friend NotInheritable Class BookmarkEditor
    Friend Shared ReadOnly lastCaption As BookmarkEditor
    ''' <summary>
    ''' Creates a fresh SuperTabControlPanel on every call, and no instance is shared or kept here,
    ''' so two calls give two separate panels. The panel derives from Control and is therefore
    ''' IDisposable. The caller owns it and must either add it to a parent that will dispose it or
    ''' dispose it itself.
    ''' </summary>
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.SuperTabControlPanel
        Return New DevComponents.DotNetBar.SuperTabControlPanel()
    End Function
End Class
Friend NotInheritable Class BookmarkEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkEditorRegistryOptions
End Class
Friend NotInheritable Class BookmarkEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkEditorSelectionSite
End Class
Friend NotInheritable Class BookmarkEventArgs
    Protected Friend Shared ReadOnly lastCaption As BookmarkEventArgs
End Class
Friend NotInheritable Class BookmarkEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkEventArgsRegistryOptions
End Class
Friend NotInheritable Class BookmarkEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkEventArgsSelectionSite
End Class
Friend NotInheritable Class BookmarkFactory
    Friend Shared ReadOnly lastCaption As BookmarkFactory
    ''' <summary>
    ''' Array.Reverse works in place, so the caller's own array changes and nothing new is returned.
    ''' For example, {1, 2, 3, 4} becomes {4, 3, 2, 1}, and a second call restores {1, 2, 3, 4}.
    ''' Empty and one-element arrays come back unchanged. A Nothing array throws
    ''' ArgumentNullException. Every other holder of the same array reference sees the reversed
    ''' order too.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal bytes As Byte())
        Global.System.Array.Reverse(bytes)
    End Sub
End Class
Friend NotInheritable Class BookmarkFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkFactoryRegistryOptions
End Class
Friend NotInheritable Class BookmarkFactorySelectionSite
    Friend Shared ReadOnly lastCaption As BookmarkFactorySelectionSite
End Class
Friend NotInheritable Class BookmarkHelper
    Protected Friend Shared ReadOnly lastCaption As BookmarkHelper
    ''' <summary>
    ''' Replaces the tooltip component's DefaultTooltipSettings with the passed SuperTooltipInfo in
    ''' a single assignment; nothing here merges the new settings with the old ones. A Nothing
    ''' tooltip throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal tooltip As DevComponents.DotNetBar.SuperTooltip, ByVal info As DevComponents.DotNetBar.SuperTooltipInfo)
        tooltip.DefaultTooltipSettings = info
    End Sub
End Class
Friend NotInheritable Class BookmarkHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkHelperRegistryOptions
    ''' <summary>
    ''' Returns the LabelX34 member of the given QueueProvider at call time; it is one of the
    ''' sibling label accessors listed at BitmapScopeRegistryOptions. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX34
    End Function
End Class
Friend NotInheritable Class BookmarkHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkHelperSelectionSite
End Class
Friend NotInheritable Class BookmarkInfo
    Protected Friend Shared ReadOnly lastCaption As BookmarkInfo
    ''' <summary>
    ''' Stores the passed ElementStyle in the ElementStyle7 member of the given FunctionStream,
    ''' overwriting whatever it held without disposing or detaching it. ClientTree.ProcessProject
    ''' reads ElementStyle9 on the same form type, a different member, so a write here does not show
    ''' up there. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.ElementStyle)
        form.ElementStyle7 = value
    End Sub
End Class
Friend NotInheritable Class BookmarkInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkInfoRegistryOptions
End Class
Friend NotInheritable Class BookmarkInvoker
    Protected Friend Shared ReadOnly lastCaption As BookmarkInvoker
End Class
Friend NotInheritable Class BookmarkInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkInvokerRegistryOptions
End Class
Friend NotInheritable Class BookmarkInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkInvokerSelectionSite
End Class
Friend NotInheritable Class BookmarkLayout
    Protected Friend Shared ReadOnly lastCaption As BookmarkLayout
End Class
Friend NotInheritable Class BookmarkLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkLayoutRegistryOptions
End Class
Friend NotInheritable Class BookmarkLayoutSelectionSite
    ''' <summary>
    ''' Any code in the assembly can swap this array reference. Nothing and a zero-length array are
    ''' different states: reading Length on Nothing throws NullReferenceException, while For Each
    ''' over an empty array runs zero times. Elements can also be overwritten in place through the
    ''' shared reference, and every holder of that same array sees the change.
    ''' </summary>
    Friend Shared lastCaption As Emulator.StoreLayout.SolutionScope()
End Class
Friend NotInheritable Class BookmarkList
    Protected Friend Shared ReadOnly lastCaption As BookmarkList
End Class
Friend NotInheritable Class BookmarkListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkListRegistryOptions
End Class
Friend NotInheritable Class BookmarkListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkListSelectionSite
End Class
Friend NotInheritable Class BookmarkLoader
    Protected Friend Shared ReadOnly lastCaption As BookmarkLoader
End Class
Friend NotInheritable Class BookmarkLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkLoaderRegistryOptions
    ''' <summary>
    ''' Returns the ItemStyle's BackColor1 value as a DotNetBar ColorEx; only BackColor1 is read. A
    ''' Nothing style throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle) As DevComponents.DotNetBar.ColorEx
        Return style.BackColor1
    End Function
End Class
Friend NotInheritable Class BookmarkManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkManagerRegistryOptions
    ''' <summary>
    ''' Returns the Input_Beats_UsedLocations_5 member of the given QueueProvider, a DevComponents
    ''' DoubleInput editor. The control is returned, not its number, so reading or writing the value
    ''' is left to the caller. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.DoubleInput
        Return form.Input_Beats_UsedLocations_5
    End Function
End Class
Friend NotInheritable Class BookmarkManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkManagerSelectionSite
End Class
Friend NotInheritable Class BookmarkOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkOptionsRegistryOptions
End Class
Friend NotInheritable Class BookmarkOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkOptionsSelectionSite
End Class
Friend NotInheritable Class BookmarkProvider
    Friend Shared ReadOnly lastCaption As BookmarkProvider
End Class
Friend NotInheritable Class BookmarkProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkProviderRegistryOptions
End Class
Friend NotInheritable Class BookmarkQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkQueueRegistryOptions
    ''' <summary>
    ''' Returns the LabelX10 member of the given QueueProvider at call time; it is one of the
    ''' sibling label accessors listed at BitmapScopeRegistryOptions. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX10
    End Function
End Class
Friend NotInheritable Class BookmarkQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkQueueSelectionSite
End Class
Friend NotInheritable Class BookmarkRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkRegistryOptions
End Class
Friend NotInheritable Class BookmarkResolver
    Friend Shared ReadOnly lastCaption As BookmarkResolver
    ''' <summary>
    ''' Every call returns Nothing. No Image is created, loaded or cached here, so there is nothing
    ''' for a caller to dispose. Code that uses the result must allow for Nothing, for example
    ''' before reading Width or Height, which would throw NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject() As Global.System.Drawing.Image
        Return Nothing
    End Function
End Class
Friend NotInheritable Class BookmarkResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkResolverRegistryOptions
    ''' <summary>
    ''' Returns the LabelX6 member of the given QueueProvider at call time; it is one of the sibling
    ''' label accessors listed at BitmapScopeRegistryOptions. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX6
    End Function
End Class
Friend NotInheritable Class BookmarkResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkResolverSelectionSite
End Class
Friend NotInheritable Class BookmarkScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkScopeRegistryOptions
    ''' <summary>
    ''' Returns the Switch_Beats_1 member of the given QueueProvider, a DotNetBar SwitchButton. The
    ''' control itself is returned, not its on or off state. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.Switch_Beats_1
    End Function
End Class
Friend NotInheritable Class BookmarkScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkScopeSelectionSite
End Class
Friend NotInheritable Class BookmarkSerializer
    Protected Friend Shared ReadOnly lastCaption As BookmarkSerializer
End Class
Friend NotInheritable Class BookmarkSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkSerializerRegistryOptions
End Class
Friend NotInheritable Class BookmarkService
    Protected Friend Shared ReadOnly lastCaption As BookmarkService
End Class
Friend NotInheritable Class BookmarkServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkServiceRegistryOptions
    ''' <summary>
    ''' Returns the SuperTabItem_Deeds tab item of the given QueueProvider.
    ''' ClientSettingsRegistryOptions.ProcessProject returns SuperTabItem_Vignettes from the same
    ''' form type, so the two holders address different tabs. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Deeds
    End Function
End Class
Friend NotInheritable Class BookmarkServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkServiceSelectionSite
End Class
Friend NotInheritable Class BookmarkSet
    Protected Friend Shared ReadOnly lastCaption As BookmarkSet
End Class
Friend NotInheritable Class BookmarkSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkSetRegistryOptions
End Class
Friend NotInheritable Class BookmarkSettings
    Protected Friend Shared ReadOnly lastCaption As BookmarkSettings
End Class
Friend NotInheritable Class BookmarkSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkSettingsRegistryOptions
    ''' <summary>
    ''' Stores the passed ButtonItem in the TopPostersButton member of the given PathEditor. This
    ''' method neither disposes nor detaches the button previously held there. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonItem)
        form.TopPostersButton = value
    End Sub
End Class
Friend NotInheritable Class BookmarkSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkSite
    ''' <summary>
    ''' Returns the My.Computer object, the Visual Basic My-namespace entry point to services of the
    ''' local machine such as Clock, FileSystem, Registry, Keyboard and Network. The return type is
    ''' Object, so callers must cast the result or use late binding to reach those members. Under
    ''' Option Strict On, a direct member call on the result does not compile.
    ''' </summary>
    Friend Shared Function ProcessProject() As Object
        Return My.Computer
    End Function
End Class
Friend NotInheritable Class BookmarkSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkSiteRegistryOptions
End Class
Friend NotInheritable Class BookmarkSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkSiteSelectionSite
End Class
Friend NotInheritable Class BookmarkStack
    Protected Friend Shared ReadOnly lastCaption As BookmarkStack
End Class
Friend NotInheritable Class BookmarkStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkStackRegistryOptions
End Class
Friend NotInheritable Class BookmarkStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkStackSelectionSite
End Class
Friend NotInheritable Class BookmarkStream
    Protected Friend Shared ReadOnly lastCaption As BookmarkStream
End Class
Friend NotInheritable Class BookmarkStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkStreamRegistryOptions
End Class
Friend NotInheritable Class BookmarkStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkStreamSelectionSite
End Class
Friend NotInheritable Class BookmarkTable
    Protected Friend Shared ReadOnly lastCaption As BookmarkTable
End Class
Friend NotInheritable Class BookmarkTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkTableRegistryOptions
End Class
Friend NotInheritable Class BookmarkTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BookmarkTableSelectionSite
End Class
Friend NotInheritable Class BookmarkToken
    Protected Friend Shared ReadOnly lastCaption As BookmarkToken
End Class
Friend NotInheritable Class BookmarkTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkTokenRegistryOptions
End Class
Friend NotInheritable Class BookmarkTokenSelectionSite
    Friend Shared ReadOnly lastCaption As BookmarkTokenSelectionSite
End Class
Friend NotInheritable Class BookmarkTree
    Protected Friend Shared ReadOnly lastCaption As BookmarkTree
End Class
Friend NotInheritable Class BookmarkTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkTreeRegistryOptions
End Class
Friend NotInheritable Class BookmarkTreeSelectionSite
    ''' <summary>
    ''' Font implements IDisposable and wraps a GDI+ font handle. Assigning a new Font here does not
    ''' dispose the previous one, which stays usable by any control it was handed to. Disposing an
    ''' instance while a control still draws with it makes later painting of that control fail. The
    ''' field reads as Nothing before its first assignment.
    ''' </summary>
    Friend Shared lastCaption As System.Drawing.Font
End Class
Friend NotInheritable Class BookmarkType
    Friend Shared ReadOnly lastCaption As BookmarkType
End Class
Friend NotInheritable Class BookmarkTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BookmarkTypeRegistryOptions
End Class
Friend NotInheritable Class Builder
    Protected Friend Shared ReadOnly lastCaption As Builder
End Class
Friend NotInheritable Class BuilderAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderAttributeRegistryOptions
    ''' <summary>
    ''' Returns the Input_Deed_UniqueHashID member of the given QueueProvider, a standard
    ''' NumericUpDown. Its Value is a Decimal held between Minimum and Maximum, which default to 0
    ''' and 100. Assigning a value outside that range in code throws ArgumentOutOfRangeException. A
    ''' Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As Global.System.Windows.Forms.NumericUpDown
        Return form.Input_Deed_UniqueHashID
    End Function
End Class
Friend NotInheritable Class BuilderAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderAttributeSelectionSite
End Class
Friend NotInheritable Class BuilderCollection
    Protected Friend Shared ReadOnly lastCaption As BuilderCollection
End Class
Friend NotInheritable Class BuilderCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderCollectionRegistryOptions
End Class
Friend NotInheritable Class BuilderContext
    Friend Shared ReadOnly lastCaption As BuilderContext
End Class
Friend NotInheritable Class BuilderContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderContextRegistryOptions
    ''' <summary>
    ''' Returns the LabelX119 member of the given QueueProvider at call time; it is one of the
    ''' sibling label accessors listed at BitmapScopeRegistryOptions. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX119
    End Function
End Class
Friend NotInheritable Class BuilderContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderContextSelectionSite
    ''' <summary>
    ''' Returns the Panel_Main member of the given ComponentTree, a DotNetBar PanelEx, as it is at
    ''' call time. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ComponentTree) As DevComponents.DotNetBar.PanelEx
        Return form.Panel_Main
    End Function
End Class
Friend NotInheritable Class BuilderConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderConverterRegistryOptions
End Class
Friend NotInheritable Class BuilderConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderConverterSelectionSite
End Class
Friend NotInheritable Class BuilderDesigner
    Protected Friend Shared ReadOnly lastCaption As BuilderDesigner
    ''' <summary>
    ''' PadLeft adds paddingChar on the left until the string is totalWidth characters long. For
    ''' example, text "42" with totalWidth 5 and paddingChar "0"c gives "00042", with three zeros
    ''' added. Text already at or beyond totalWidth keeps the same content and is never cut:
    ''' "123456" with width 4 stays "123456". A negative totalWidth throws
    ''' ArgumentOutOfRangeException, and a Nothing text throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal text As String, ByVal totalWidth As Integer, ByVal paddingChar As Char) As String
        Return text.PadLeft(totalWidth, paddingChar)
    End Function
End Class
Friend NotInheritable Class BuilderDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderDesignerRegistryOptions
End Class
Friend NotInheritable Class BuilderDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderDesignerSelectionSite
End Class
Friend NotInheritable Class BuilderDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderDictionaryRegistryOptions
End Class
Friend NotInheritable Class BuilderDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderDictionarySelectionSite
    ''' <summary>
    ''' Returns the ComboBox_Horse_Coat member of the given ProjectDictionary, a DotNetBar
    ''' ComboBoxEx. The control is returned, not its selected entry. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Horse_Coat
    End Function
End Class
Friend NotInheritable Class BuilderEditor
    Friend Shared ReadOnly lastCaption As BuilderEditor
End Class
Friend NotInheritable Class BuilderEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderEditorRegistryOptions
End Class
Friend NotInheritable Class BuilderEventArgs
    Friend Shared ReadOnly lastCaption As BuilderEventArgs
End Class
Friend NotInheritable Class BuilderEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderEventArgsRegistryOptions
    ''' <summary>
    ''' Stores the passed text-box column in the Column2 member of the given PathEditor and
    ''' overwrites the previous reference. BuilderHelperRegistryOptions.ProcessProject reads
    ''' Column4, a different member of the same form type. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As Global.System.Windows.Forms.DataGridViewTextBoxColumn)
        form.Column2 = value
    End Sub
End Class
Friend NotInheritable Class BuilderFactory
    Protected Friend Shared ReadOnly lastCaption As BuilderFactory
End Class
Friend NotInheritable Class BuilderFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderFactoryRegistryOptions
End Class
Friend NotInheritable Class BuilderFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderFactorySelectionSite
End Class
Friend NotInheritable Class BuilderHelper
    Friend Shared ReadOnly lastCaption As BuilderHelper
End Class
Friend NotInheritable Class BuilderHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderHelperRegistryOptions
    ''' <summary>
    ''' Returns the Column4 member of the given PathEditor at call time.
    ''' BuilderEventArgsRegistryOptions.ProcessProject writes Column2 on the same form type, so the
    ''' two never touch the same column member. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As Global.System.Windows.Forms.DataGridViewTextBoxColumn
        Return form.Column4
    End Function
End Class
Friend NotInheritable Class BuilderInfo
    Protected Friend Shared ReadOnly lastCaption As BuilderInfo
End Class
Friend NotInheritable Class BuilderInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderInfoRegistryOptions
End Class
Friend NotInheritable Class BuilderInvoker
    Protected Friend Shared ReadOnly lastCaption As BuilderInvoker
End Class
Friend NotInheritable Class BuilderInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderInvokerRegistryOptions
End Class
Friend NotInheritable Class BuilderInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderInvokerSelectionSite
End Class
Friend NotInheritable Class BuilderLayout
    Protected Friend Shared ReadOnly lastCaption As BuilderLayout
End Class
Friend NotInheritable Class BuilderLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderLayoutRegistryOptions
End Class
Friend NotInheritable Class BuilderList
    Protected Friend Shared ReadOnly lastCaption As BuilderList
End Class
Friend NotInheritable Class BuilderListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderListRegistryOptions
End Class
Friend NotInheritable Class BuilderLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderLoaderRegistryOptions
End Class
Friend NotInheritable Class BuilderLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderLoaderSelectionSite
End Class
Friend NotInheritable Class BuilderManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderManagerRegistryOptions
End Class
Friend NotInheritable Class BuilderManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderManagerSelectionSite
End Class
Friend NotInheritable Class BuilderOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderOptions
End Class
Friend NotInheritable Class BuilderOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderOptionsRegistryOptions
End Class
Friend NotInheritable Class BuilderProvider
    Protected Friend Shared ReadOnly lastCaption As BuilderProvider
    ''' <summary>
    ''' Stores the passed AdvTree in the AdvTree_Events member of the given FunctionStream; a
    ''' Nothing value is stored as it is. BitmapProvider.ProcessProject reads a different tree
    ''' member, AdvTree_PearsonUnlocks, of the same form type. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.AdvTree)
        form.AdvTree_Events = value
    End Sub
End Class
Friend NotInheritable Class BuilderProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderProviderRegistryOptions
End Class
Friend NotInheritable Class BuilderProviderSelectionSite
    Friend Shared ReadOnly lastCaption As BuilderProviderSelectionSite
End Class
Friend NotInheritable Class BuilderQueue
    Friend Shared ReadOnly lastCaption As BuilderQueue
End Class
Friend NotInheritable Class BuilderQueueRegistryOptions
    Friend Shared ReadOnly lastCaption As BuilderQueueRegistryOptions
End Class
Friend NotInheritable Class BuilderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderRegistryOptions
End Class
Friend NotInheritable Class BuilderResolver
    Friend Shared ReadOnly lastCaption As BuilderResolver
End Class
Friend NotInheritable Class BuilderResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderResolverRegistryOptions
End Class
Friend NotInheritable Class BuilderScope
    Protected Friend Shared ReadOnly lastCaption As BuilderScope
End Class
Friend NotInheritable Class BuilderScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderScopeRegistryOptions
End Class
Friend NotInheritable Class BuilderSerializer
    Protected Friend Shared ReadOnly lastCaption As BuilderSerializer
End Class
Friend NotInheritable Class BuilderSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderSerializerRegistryOptions
End Class
Friend NotInheritable Class BuilderSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderSerializerSelectionSite
End Class
Friend NotInheritable Class BuilderService
    Protected Friend Shared ReadOnly lastCaption As BuilderService
End Class
Friend NotInheritable Class BuilderServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderServiceRegistryOptions
End Class
Friend NotInheritable Class BuilderSet
    Protected Friend Shared ReadOnly lastCaption As BuilderSet
End Class
Friend NotInheritable Class BuilderSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderSetRegistryOptions
End Class
Friend NotInheritable Class BuilderSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderSetSelectionSite
End Class
Friend NotInheritable Class BuilderSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderSettingsRegistryOptions
End Class
Friend NotInheritable Class BuilderSettingsSelectionSite
    Friend Shared ReadOnly lastCaption As BuilderSettingsSelectionSite
End Class
Friend NotInheritable Class BuilderSite
    Protected Friend Shared ReadOnly lastCaption As BuilderSite
End Class
Friend NotInheritable Class BuilderSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderSiteRegistryOptions
End Class
Friend NotInheritable Class BuilderSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderSiteSelectionSite
End Class
Friend NotInheritable Class BuilderStack
    Protected Friend Shared ReadOnly lastCaption As BuilderStack
End Class
Friend NotInheritable Class BuilderStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderStackRegistryOptions
End Class
Friend NotInheritable Class BuilderStream
    Protected Friend Shared ReadOnly lastCaption As BuilderStream
End Class
Friend NotInheritable Class BuilderStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderStreamRegistryOptions
End Class
Friend NotInheritable Class BuilderTable
    Protected Friend Shared ReadOnly lastCaption As BuilderTable
    ''' <summary>
    ''' Returns the given AdvTree's Styles collection itself; this method neither builds nor filters
    ''' it. A Nothing tree throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree) As DevComponents.DotNetBar.ElementStyleCollection
        Return tree.Styles
    End Function
End Class
Friend NotInheritable Class BuilderTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderTableRegistryOptions
End Class
Friend NotInheritable Class BuilderTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderTableSelectionSite
End Class
Friend NotInheritable Class BuilderToken
    Protected Friend Shared ReadOnly lastCaption As BuilderToken
End Class
Friend NotInheritable Class BuilderTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderTokenRegistryOptions
End Class
Friend NotInheritable Class BuilderTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BuilderTokenSelectionSite
End Class
Friend NotInheritable Class BuilderTree
    Protected Friend Shared ReadOnly lastCaption As BuilderTree
End Class
Friend NotInheritable Class BuilderTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderTreeRegistryOptions
End Class
Friend NotInheritable Class BuilderType
    Protected Friend Shared ReadOnly lastCaption As BuilderType
End Class
Friend NotInheritable Class BuilderTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BuilderTypeRegistryOptions
End Class
Friend NotInheritable Class Client
    Protected Friend Shared ReadOnly lastCaption As Client
End Class
Friend NotInheritable Class ClientAttribute
    Friend Shared ReadOnly lastCaption As ClientAttribute
End Class
Friend NotInheritable Class ClientAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientAttributeRegistryOptions
End Class
Friend NotInheritable Class ClientAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientAttributeSelectionSite
End Class
Friend NotInheritable Class ClientCollection
    Friend Shared ReadOnly lastCaption As ClientCollection
End Class
Friend NotInheritable Class ClientCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientCollectionRegistryOptions
End Class
Friend NotInheritable Class ClientContext
    Protected Friend Shared ReadOnly lastCaption As ClientContext
End Class
Friend NotInheritable Class ClientContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientContextRegistryOptions
    ''' <summary>
    ''' Returns the TextBox_Message member of the given DriveTree, a DotNetBar RichTextBoxEx. The
    ''' control is returned, not its text. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As DriveTree) As DevComponents.DotNetBar.Controls.RichTextBoxEx
        Return form.TextBox_Message
    End Function
End Class
Friend NotInheritable Class ClientConverter
    Protected Friend Shared ReadOnly lastCaption As ClientConverter
End Class
Friend NotInheritable Class ClientConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientConverterRegistryOptions
End Class
Friend NotInheritable Class ClientDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientDesignerRegistryOptions
End Class
Friend NotInheritable Class ClientDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientDesignerSelectionSite
End Class
Friend NotInheritable Class ClientDictionary
    Protected Friend Shared ReadOnly lastCaption As ClientDictionary
End Class
Friend NotInheritable Class ClientDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientDictionaryRegistryOptions
End Class
Friend NotInheritable Class ClientEditor
    Protected Friend Shared ReadOnly lastCaption As ClientEditor
End Class
Friend NotInheritable Class ClientEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientEditorRegistryOptions
End Class
Friend NotInheritable Class ClientEventArgs
    Protected Friend Shared ReadOnly lastCaption As ClientEventArgs
End Class
Friend NotInheritable Class ClientEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientEventArgsRegistryOptions
End Class
Friend NotInheritable Class ClientFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientFactoryRegistryOptions
End Class
Friend NotInheritable Class ClientFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientFactorySelectionSite
End Class
Friend NotInheritable Class ClientHelper
    Protected Friend Shared ReadOnly lastCaption As ClientHelper
    ''' <summary>
    ''' Two independent ReadOnly slots of the holder's own type. Each is settable only during type
    ''' initialization of this class and reads as Nothing if not set there.
    ''' </summary>
    Friend Shared ReadOnly firstGenerator As ClientHelper
    ''' <summary>
    ''' Sets width and height together in one Size assignment, which resizes the control once
    ''' instead of twice, as separate Width and Height writes would. A Form keeps its size within
    ''' its MinimumSize and MaximumSize, so the size it ends up with can differ from the one passed.
    ''' A Nothing control throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal size As Global.System.Drawing.Size)
        control.Size = size
    End Sub
    ''' <summary>
    ''' Same body as ProcessProject above. Despite the parameter name, it accepts any Control, not
    ''' only a Form. The two are separate code, so an edit to one leaves callers of the other
    ''' unchanged.
    ''' </summary>
    Friend Shared Sub DeployPackage(ByVal form As Global.System.Windows.Forms.Control, ByVal size As Global.System.Drawing.Size)
        form.Size = size
    End Sub
End Class
Friend NotInheritable Class ClientHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientHelperRegistryOptions
    ''' <summary>
    ''' Returns the LabelX16 member of the given QueueProvider at call time; it is one of the
    ''' sibling label accessors listed at BitmapScopeRegistryOptions. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX16
    End Function
End Class
Friend NotInheritable Class ClientHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientHelperSelectionSite
End Class
Friend NotInheritable Class ClientInfo
    Protected Friend Shared ReadOnly lastCaption As ClientInfo
End Class
Friend NotInheritable Class ClientInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientInfoRegistryOptions
End Class
Friend NotInheritable Class ClientInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientInfoSelectionSite
End Class
Friend NotInheritable Class ClientInvoker
    Protected Friend Shared ReadOnly lastCaption As ClientInvoker
End Class
Friend NotInheritable Class ClientInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientInvokerRegistryOptions
End Class
Friend NotInheritable Class ClientInvokerSelectionSite
    Friend Shared ReadOnly lastCaption As ClientInvokerSelectionSite
End Class
Friend NotInheritable Class ClientLayout
    Protected Friend Shared ReadOnly lastCaption As ClientLayout
End Class
Friend NotInheritable Class ClientLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientLayoutRegistryOptions
End Class
Friend NotInheritable Class ClientList
    Protected Friend Shared ReadOnly lastCaption As ClientList
End Class
Friend NotInheritable Class ClientListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientListRegistryOptions
End Class
Friend NotInheritable Class ClientLoader
    Friend Shared ReadOnly lastCaption As ClientLoader
End Class
Friend NotInheritable Class ClientLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientLoaderRegistryOptions
    ''' <summary>
    ''' Returns the RecentFilesButton member of the given PathEditor, a DotNetBar ButtonX. The same
    ''' form's TopPostersButton, written by BookmarkSettingsRegistryOptions, is a ButtonItem
    ''' instead, so the two cannot be swapped. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonX
        Return form.RecentFilesButton
    End Function
End Class
Friend NotInheritable Class ClientManager
    Protected Friend Shared ReadOnly lastCaption As ClientManager
    ''' <summary>
    ''' Same rule as the other paired holders: both slots are fixed once type initialization ends,
    ''' and they need not refer to the same instance.
    ''' </summary>
    Friend Shared ReadOnly firstGenerator As ClientManager
    ''' <summary>
    ''' Calls the value's own ToString, so the text depends on the runtime type. A boxed Integer 42
    ''' gives "42", while a type with no override gives its full type name. Numeric types format
    ''' with the current culture, so a Double 1.5 becomes "1,5" where the decimal separator is a
    ''' comma. A Nothing value throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Object) As String
        Return value.ToString()
    End Function
End Class
Friend NotInheritable Class ClientManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientManagerRegistryOptions
End Class
Friend NotInheritable Class ClientManagerSelectionSite
    ''' <summary>
    ''' This shared byte buffer is Nothing until first assigned. Arrays are reference types, so a
    ''' reader that kept the reference sees later in-place writes, but not a later reassignment of
    ''' the field. Writing a reference is atomic in .NET, so a concurrent reader gets either the
    ''' whole old array or the whole new one. Byte-by-byte writes into one array carry no such
    ''' guarantee. Valid indexes run from 0 to Length - 1: for a 16-byte buffer the last index is
    ''' 15, and index 16 throws IndexOutOfRangeException.
    ''' </summary>
    Friend Shared lastCaption As Byte()
End Class
Friend NotInheritable Class ClientOptions
    Protected Friend Shared ReadOnly lastCaption As ClientOptions
End Class
Friend NotInheritable Class ClientOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientOptionsRegistryOptions
End Class
Friend NotInheritable Class ClientProvider
    Protected Friend Shared ReadOnly lastCaption As ClientProvider
    ''' <summary>
    ''' Attaches the given SuperTooltipInfo to one control through the tooltip component.
    ''' BookmarkHelper.ProcessProject, by contrast, sets the component's DefaultTooltipSettings. A
    ''' Nothing tooltip throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal tooltip As DevComponents.DotNetBar.SuperTooltip, ByVal control As Global.System.Windows.Forms.Control, ByVal info As DevComponents.DotNetBar.SuperTooltipInfo)
        tooltip.SetSuperTooltip(control, info)
    End Sub
End Class
Friend NotInheritable Class ClientProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientProviderRegistryOptions
    ''' <summary>
    ''' Returns the LabelX7 member of the given QueueProvider at call time; it is one of the sibling
    ''' label accessors listed at BitmapScopeRegistryOptions. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX7
    End Function
End Class
Friend NotInheritable Class ClientProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientProviderSelectionSite
End Class
Friend NotInheritable Class ClientQueue
    Protected Friend Shared ReadOnly lastCaption As ClientQueue
End Class
Friend NotInheritable Class ClientQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientQueueRegistryOptions
End Class
Friend NotInheritable Class ClientRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientRegistryOptions
End Class
Friend NotInheritable Class ClientResolver
    Protected Friend Shared ReadOnly lastCaption As ClientResolver
End Class
Friend NotInheritable Class ClientResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientResolverRegistryOptions
End Class
Friend NotInheritable Class ClientResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientResolverSelectionSite
End Class
Friend NotInheritable Class ClientScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientScopeRegistryOptions
    ''' <summary>
    ''' Returns the MainPanel member of the given DriveStream, a DotNetBar PanelEx. The Panel_Main
    ''' read by BuilderContextSelectionSite belongs to a different form type, ComponentTree. A
    ''' Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As DriveStream) As DevComponents.DotNetBar.PanelEx
        Return form.MainPanel
    End Function
End Class
Friend NotInheritable Class ClientScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientScopeSelectionSite
    ''' <summary>
    ''' Returns the ThisUsersFilesButton member of the given AspectType, a DotNetBar ButtonX, as it
    ''' is at call time. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As AspectType) As DevComponents.DotNetBar.ButtonX
        Return form.ThisUsersFilesButton
    End Function
End Class
Friend NotInheritable Class ClientSelectionSite
    ''' <summary>
    ''' Any code in the assembly can replace this field, and it starts as Nothing. A caller that
    ''' needs one consistent record across several reads should read it once into a local. Otherwise
    ''' an assignment between two reads would mix values from two different records.
    ''' </summary>
    Friend Shared lastCaption As DeploymentStats
End Class
Friend NotInheritable Class ClientSerializer
    Protected Friend Shared ReadOnly lastCaption As ClientSerializer
End Class
Friend NotInheritable Class ClientSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientSerializerRegistryOptions
End Class
Friend NotInheritable Class ClientSerializerSelectionSite
    ''' <summary>
    ''' When no comparer is passed to its constructor, SortedDictionary orders keys with Comparer(Of
    ''' WindowStack).Default. WindowStack then has to implement IComparable(Of WindowStack) or
    ''' IComparable, or the first insert that needs a comparison throws InvalidOperationException.
    ''' </summary>
    Friend Shared lastCaption As System.Collections.Generic.SortedDictionary(Of WindowStack, WindowStack())
End Class
Friend NotInheritable Class ClientServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientServiceRegistryOptions
    ''' <summary>
    ''' Reads Count through the non-generic ICollection interface, so it accepts arrays, List(Of T)
    ''' and Dictionary(Of TKey, TValue). An array of 4 elements returns 4, and an empty one returns
    ''' 0. The count is taken once, so items added or removed afterwards do not change the returned
    ''' number. A Nothing argument throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal list As Global.System.Collections.ICollection) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class ClientServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ClientServiceSelectionSite
End Class
Friend NotInheritable Class ClientSet
    Friend Shared ReadOnly lastCaption As ClientSet
End Class
Friend NotInheritable Class ClientSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientSetRegistryOptions
    ''' <summary>
    ''' Returns the LabelX57 member of the given QueueProvider at call time; it is one of the
    ''' sibling label accessors listed at BitmapScopeRegistryOptions. A Nothing form throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX57
    End Function
End Class
Friend NotInheritable Class ClientSettings
    Protected Friend Shared ReadOnly lastCaption As ClientSettings
    ''' <summary>
    ''' Hands the whole array to the sub-items collection in one AddRange call rather than adding
    ''' items one at a time. A Nothing subItems throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal subItems As DevComponents.DotNetBar.SubItemsCollection, ByVal items As DevComponents.DotNetBar.BaseItem())
        subItems.AddRange(items)
    End Sub
End Class
Friend NotInheritable Class ClientSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientSettingsRegistryOptions
    ''' <summary>
    ''' Returns the SuperTabItem_Vignettes tab item of the given QueueProvider.
    ''' BookmarkServiceRegistryOptions.ProcessProject returns SuperTabItem_Deeds from the same form
    ''' type, a different tab. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Vignettes
    End Function
End Class
Friend NotInheritable Class ClientSite
    Protected Friend Shared ReadOnly lastCaption As ClientSite
    ''' <summary>
    ''' With value False, the user can no longer drag row borders to change row heights, but code
    ''' can still set row heights; True restores resizing with the mouse. This covers rows only,
    ''' since column resizing has its own AllowUserToResizeColumns switch. A Nothing grid throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal value As Boolean)
        grid.AllowUserToResizeRows = value
    End Sub
End Class
Friend NotInheritable Class ClientStack
    Protected Friend Shared ReadOnly lastCaption As ClientStack
    ''' <summary>
    ''' Stores the passed connector in the NodeConnector9 member of the given FunctionStream,
    ''' overwriting the previous one without disposing it. BookmarkDictionary.ProcessProject reads
    ''' NodeConnector1, a different member. A Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.NodeConnector)
        form.NodeConnector9 = value
    End Sub
End Class
Friend NotInheritable Class ClientTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ClientTableRegistryOptions
    ''' <summary>
    ''' Assigns the image to the node in one step. This method neither copies nor disposes the
    ''' image, nor the one the node held before, so the code that created the image stays
    ''' responsible for its lifetime. BookmarkResolver.ProcessProject always returns Nothing, so
    ''' passing its result here hands the node Nothing. A Nothing node throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal node As DevComponents.AdvTree.Node, ByVal image As Global.System.Drawing.Image)
        node.Image = image
    End Sub
End Class
Friend NotInheritable Class ClientTree
    Protected Friend Shared ReadOnly lastCaption As ClientTree
    ''' <summary>
    ''' Returns the ElementStyle9 member of the given FunctionStream. BookmarkInfo.ProcessProject
    ''' writes ElementStyle7, a different member, so the two methods never touch the same style. A
    ''' Nothing form throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.ElementStyle
        Return form.ElementStyle9
    End Function
End Class
