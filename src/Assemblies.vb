#Region "Assembly"
''' <summary>
''' Inside this namespace the bare name Assembly binds to this class, not to
''' System.Reflection.Assembly, even where System.Reflection is imported. Types of the enclosing
''' namespace are found before imported ones. Reflection code in this namespace must write
''' System.Reflection.Assembly in full, or it will compile against this class instead.
''' </summary>
NotInheritable Class Assembly
    Protected Friend Shared ReadOnly lastCaption As Assembly
End Class

NotInheritable Class AssemblyRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyRegistryOptions
End Class
#End Region

#Region "AssemblyScope"
''' <summary>
''' Same pattern as the rest of the file: one Shared ReadOnly field of the class's own type. It is
''' assignable only by a Shared Sub New of the class and reads Nothing otherwise.
''' </summary>
NotInheritable Class AssemblyScope
    Protected Friend Shared ReadOnly lastCaption As AssemblyScope
    ''' <summary>
    ''' Stores result in e.Result inside a BackgroundWorker DoWork handler. The worker hands that
    ''' object to RunWorkerCompleted, where RunWorkerCompletedEventArgs.Result returns it. If the
    ''' handler later throws or sets e.Cancel, the completed event reports Error or Cancelled, and
    ''' reading Result there raises an exception instead of returning the value. Calling this twice
    ''' keeps only the second result.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal e As Global.System.ComponentModel.DoWorkEventArgs, ByVal result As Object)
        e.Result = result
    End Sub
End Class

NotInheritable Class AssemblyScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyScopeRegistryOptions
End Class

NotInheritable Class AssemblyScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyScopeSelectionSite
End Class
#End Region

#Region "AssemblyAttribute"
NotInheritable Class AssemblyAttribute
    Protected Friend Shared ReadOnly lastCaption As AssemblyAttribute
    ''' <summary>
    ''' Refresh invalidates the control and all of its children and repaints them at once, rather
    ''' than waiting for the next queued paint. It must run on the thread that created the control,
    ''' so a worker thread has to marshal the call with Invoke or BeginInvoke. Calling it inside a
    ''' tight loop repaints every time and can make the form sluggish.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control)
        control.Refresh()
    End Sub
End Class

NotInheritable Class AssemblyAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyAttributeRegistryOptions
End Class

NotInheritable Class AssemblyAttributeSelectionSite
    ''' <summary>
    ''' This field is writable and holds an AssistantTree, unlike its ReadOnly neighbours. Being
    ''' Shared, one value is seen by every caller in the process. A later assignment silently
    ''' replaces the earlier one for everybody, and readers get Nothing until something sets it.
    ''' </summary>
    Friend Shared lastCaption As AssistantTree
End Class
#End Region

#Region "AssemblyInfo"
NotInheritable Class AssemblyInfo
    Protected Friend Shared ReadOnly lastCaption As AssemblyInfo
End Class

NotInheritable Class AssemblyInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyInfoRegistryOptions
End Class
#End Region

#Region "AssemblyManager"
NotInheritable Class AssemblyManager
    Protected Friend Shared ReadOnly lastCaption As AssemblyManager
End Class

NotInheritable Class AssemblyManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyManagerRegistryOptions
End Class

NotInheritable Class AssemblyManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyManagerSelectionSite
End Class
#End Region

#Region "AssemblySet"
NotInheritable Class AssemblySet
    Protected Friend Shared ReadOnly lastCaption As AssemblySet
End Class

NotInheritable Class AssemblySetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblySetRegistryOptions
End Class
#End Region

#Region "AssemblySelectionSite"
''' <summary>
''' Despite the region's name, this class and the next one use the AssemblySite prefix. Only the
''' third class in the region, AssemblySelectionSite, matches the region name. Regions affect only
''' editor folding, so their grouping has no effect at run time.
''' </summary>
NotInheritable Class AssemblySiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblySiteSelectionSite
End Class

NotInheritable Class AssemblySiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblySiteRegistryOptions
End Class

NotInheritable Class AssemblySelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblySelectionSite
End Class
#End Region

#Region "AssemblySettings"
''' <summary>
''' The field is Friend without Protected. Because the class is NotInheritable, that is the same
''' access the Protected Friend fields have.
''' </summary>
NotInheritable Class AssemblySettings
    Friend Shared ReadOnly lastCaption As AssemblySettings
    ''' <summary>
    ''' Math.Round without a mode rounds halves to the nearest even number. So 2.5 gives 2, 3.5
    ''' gives 4, -2.5 gives -2, and 2.6 gives 3. A caller that wants 2.5 to become 3 has to use
    ''' another rounding mode. The result is still a Double, and NaN or infinity comes back
    ''' unchanged.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Double) As Double
        Return Global.System.Math.Round(value)
    End Function
End Class

NotInheritable Class AssemblySettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblySettingsRegistryOptions
End Class

NotInheritable Class AssemblySettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblySettingsSelectionSite
End Class
#End Region

#Region "AssemblyEditor"
NotInheritable Class AssemblyEditor
    Protected Friend Shared ReadOnly lastCaption As AssemblyEditor
End Class

NotInheritable Class AssemblyEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyEditorRegistryOptions
End Class
#End Region

#Region "AssemblyQueue"
NotInheritable Class AssemblyQueue
    Protected Friend Shared ReadOnly lastCaption As AssemblyQueue
    ''' <summary>
    ''' Returns NodeConnector7 of the given form as it stands when called, with no caching.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.NodeConnector
        Return form.NodeConnector7
    End Function
End Class

NotInheritable Class AssemblyQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyQueueRegistryOptions
End Class

NotInheritable Class AssemblyQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyQueueSelectionSite
End Class
#End Region

#Region "AssemblyLayout"
NotInheritable Class AssemblyLayout
    Friend Shared ReadOnly lastCaption As AssemblyLayout
End Class

NotInheritable Class AssemblyLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyLayoutRegistryOptions
End Class

NotInheritable Class AssemblyLayoutSelectionSite
    Friend Shared ReadOnly lastCaption As AssemblyLayoutSelectionSite
End Class
#End Region

#Region "AssemblyCollection"
NotInheritable Class AssemblyCollection
    Friend Shared ReadOnly lastCaption As AssemblyCollection
    ''' <summary>
    ''' This is a second, independent Shared slot of the same type as lastCaption. Both start as
    ''' Nothing and can only be set from a Shared Sub New of this class. Setting one never changes
    ''' the other, so code that wants them equal has to assign both.
    ''' </summary>
    Protected Friend Shared ReadOnly firstGenerator As AssemblyCollection
    ''' <summary>
    ''' Splits at every occurrence of any single character in separators. For example, "a,b;c" with
    ''' {","c, ";"c} gives "a", "b" and "c". Adjacent separators produce empty entries, so "a,,b"
    ''' gives three items with an empty middle one. Text with no separator comes back as a one-item
    ''' array holding the whole string. An empty or Nothing separators array splits on white space
    ''' instead. A Nothing text throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal text As String, ByVal separators As Char()) As String()
        Return text.Split(separators)
    End Function
End Class

NotInheritable Class AssemblyCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyCollectionRegistryOptions
End Class

NotInheritable Class AssemblyCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyCollectionSelectionSite
End Class
#End Region

#Region "AssemblyOptions"
NotInheritable Class AssemblyOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyOptions
End Class

NotInheritable Class AssemblyOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyOptionsRegistryOptions
End Class
#End Region

#Region "AssemblyTree"
NotInheritable Class AssemblyTree
    Protected Friend Shared ReadOnly lastCaption As AssemblyTree
End Class

NotInheritable Class AssemblyTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyTreeRegistryOptions
End Class
#End Region

#Region "AssemblyTable"
NotInheritable Class AssemblyTable
    Protected Friend Shared ReadOnly lastCaption As AssemblyTable
    ''' <summary>
    ''' Only the Color member of the ColorEx is read and written to BackColor, so the style never
    ''' receives the ColorEx object itself. Anything else the ColorEx carries is not transferred by
    ''' this method.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal color As DevComponents.DotNetBar.ColorEx)
        style.BackColor = color.Color
    End Sub
End Class

NotInheritable Class AssemblyTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyTableRegistryOptions
End Class

NotInheritable Class AssemblyTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyTableSelectionSite
End Class
#End Region

#Region "AssemblyStack"
NotInheritable Class AssemblyStack
    Protected Friend Shared ReadOnly lastCaption As AssemblyStack
End Class

NotInheritable Class AssemblyStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyStackRegistryOptions
End Class

NotInheritable Class AssemblyStackSelectionSite
    Friend Shared ReadOnly lastCaption As AssemblyStackSelectionSite
End Class
#End Region

#Region "AssemblyStream"
NotInheritable Class AssemblyStream
    Protected Friend Shared ReadOnly lastCaption As AssemblyStream
End Class

NotInheritable Class AssemblyStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyStreamRegistryOptions
End Class

NotInheritable Class AssemblyStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyStreamSelectionSite
End Class
#End Region

#Region "AssemblyList"
NotInheritable Class AssemblyList
    Protected Friend Shared ReadOnly lastCaption As AssemblyList
    ''' <summary>
    ''' Returns Input_Outfit_2 of the given object. The caller then reads or sets the IntegerInput's
    ''' value itself, because this method changes nothing.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ClientScope) As DevComponents.Editors.IntegerInput
        Return form.Input_Outfit_2
    End Function
End Class

NotInheritable Class AssemblyListRegistryOptions
    ''' <summary>
    ''' Plain Friend here is equivalent to the Protected Friend used elsewhere, since nothing can
    ''' derive from a NotInheritable class.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As AssemblyListRegistryOptions
End Class
#End Region

#Region "AssemblyHelper"
NotInheritable Class AssemblyHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyHelperRegistryOptions
End Class
#End Region

#Region "AssemblyFactory"
NotInheritable Class AssemblyFactory
    Protected Friend Shared ReadOnly lastCaption As AssemblyFactory
End Class

NotInheritable Class AssemblyFactoryRegistryOptions
    Friend Shared ReadOnly lastCaption As AssemblyFactoryRegistryOptions
End Class
#End Region

#Region "AssemblyToken"
NotInheritable Class AssemblyToken
    Protected Friend Shared ReadOnly lastCaption As AssemblyToken
End Class

NotInheritable Class AssemblyTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyTokenRegistryOptions
End Class

NotInheritable Class AssemblyTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyTokenSelectionSite
End Class
#End Region

#Region "AssemblyType"
NotInheritable Class AssemblyType
    Protected Friend Shared ReadOnly lastCaption As AssemblyType
End Class

NotInheritable Class AssemblyTypeRegistryOptions
    Friend Shared ReadOnly lastCaption As AssemblyTypeRegistryOptions
End Class
#End Region

#Region "AssemblyProvider"
NotInheritable Class AssemblyProvider
    Protected Friend Shared ReadOnly lastCaption As AssemblyProvider
End Class

NotInheritable Class AssemblyProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyProviderRegistryOptions
End Class

NotInheritable Class AssemblyProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyProviderSelectionSite
End Class
#End Region

#Region "AssemblyDesigner"
NotInheritable Class AssemblyDesigner
    Protected Friend Shared ReadOnly lastCaption As AssemblyDesigner
End Class

NotInheritable Class AssemblyDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyDesignerRegistryOptions
End Class

NotInheritable Class AssemblyDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyDesignerSelectionSite
End Class
#End Region

#Region "AssemblyDictionary"
NotInheritable Class AssemblyDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyDictionaryRegistryOptions
End Class

NotInheritable Class AssemblyDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyDictionarySelectionSite
End Class
#End Region

#Region "AssemblyConverter"
NotInheritable Class AssemblyConverter
    Protected Friend Shared ReadOnly lastCaption As AssemblyConverter
End Class

NotInheritable Class AssemblyConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyConverterRegistryOptions
End Class
#End Region

#Region "AssemblySerializer"
NotInheritable Class AssemblySerializer
    Protected Friend Shared ReadOnly lastCaption As AssemblySerializer
End Class

NotInheritable Class AssemblySerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblySerializerRegistryOptions
End Class
#End Region

#Region "AssemblyInvoker"
NotInheritable Class AssemblyInvoker
    Protected Friend Shared ReadOnly lastCaption As AssemblyInvoker
End Class

NotInheritable Class AssemblyInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyInvokerRegistryOptions
End Class

NotInheritable Class AssemblyInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyInvokerSelectionSite
End Class
#End Region

#Region "AssemblyLoader"
NotInheritable Class AssemblyLoader
    Protected Friend Shared ReadOnly lastCaption As AssemblyLoader
End Class

NotInheritable Class AssemblyLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyLoaderRegistryOptions
End Class

NotInheritable Class AssemblyLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyLoaderSelectionSite
End Class
#End Region

#Region "AssemblyResolver"
NotInheritable Class AssemblyResolver
    Protected Friend Shared ReadOnly lastCaption As AssemblyResolver
    ''' <summary>
    ''' Assigns cursor to the bar item's Cursor exactly as given, with no check, so Nothing is
    ''' passed through to the item.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal cursor As Global.System.Windows.Forms.Cursor)
        item.Cursor = cursor
    End Sub
End Class

NotInheritable Class AssemblyResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyResolverRegistryOptions
    ''' <summary>
    ''' Returns LabelX1 of the given form, read afresh on each call.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX1
    End Function
End Class

NotInheritable Class AssemblyResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyResolverSelectionSite
End Class
#End Region

#Region "AssemblyContext"
NotInheritable Class AssemblyContext
    Protected Friend Shared ReadOnly lastCaption As AssemblyContext
End Class

NotInheritable Class AssemblyContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyContextRegistryOptions
End Class
#End Region

#Region "AssemblyService"
NotInheritable Class AssemblyService
    Protected Friend Shared ReadOnly lastCaption As AssemblyService
End Class

NotInheritable Class AssemblyServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyServiceRegistryOptions
End Class

NotInheritable Class AssemblyServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssemblyServiceSelectionSite
End Class
#End Region

#Region "AssemblyEventArgs"
NotInheritable Class AssemblyEventArgs
    Protected Friend Shared ReadOnly lastCaption As AssemblyEventArgs
End Class

NotInheritable Class AssemblyEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssemblyEventArgsRegistryOptions
End Class
#End Region
