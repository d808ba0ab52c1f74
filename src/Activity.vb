' Groups Shared ProcessProject helpers that each perform one operation. They assign a tab panel
' into a form object, set a tooltip color, a cell alignment and a form border style, read an
' AdvTree and a label from a QueueProvider, read the current element of a list enumerator,
' allocate a UInteger array and bring a tree node into view. The methods keep no state between
' calls and do not depend on one another, so they can run in any order. No method here reads or
' writes ActivityListSelectionSite's shared image array.
#Region " Imports "


#End Region

#Region " Classes "

''' <summary>
''' Every class in this file shares the same pattern: NotInheritable, with a Shared ReadOnly
''' field of its own type. That field can only be set by its initializer or a Shared Sub New.
''' Any read before such an assignment, or without one, yields Nothing.
''' </summary>
Friend NotInheritable Class Activity
    ''' <summary>
    ''' Because the class is NotInheritable, Protected Friend here gives the same access as
    ''' Friend, which is the whole assembly.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As Activity
    ''' <summary>
    ''' Stores the panel in the FunctionStream object's SuperTabControlPanel11 member, overwriting
    ''' the reference held before. Objects that kept the old panel still hold it, because only this
    ''' member changes.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabControlPanel)
        form.SuperTabControlPanel11 = value
    End Sub
End Class

''' <summary>
''' The class has no Inherits clause and so is not a System.Attribute. It cannot be applied with
''' angle-bracket syntax.
''' </summary>
Friend NotInheritable Class ActivityAttribute
    Protected Friend Shared ReadOnly lastCaption As ActivityAttribute
End Class

Friend NotInheritable Class ActivityAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityAttributeRegistryOptions
End Class

Friend NotInheritable Class ActivityAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityAttributeSelectionSite
End Class

''' <summary>
''' The class implements no IEnumerable and has no GetEnumerator, so it cannot be the target of
''' a For Each.
''' </summary>
Friend NotInheritable Class ActivityCollection
    Protected Friend Shared ReadOnly lastCaption As ActivityCollection
End Class

Friend NotInheritable Class ActivityCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityCollectionRegistryOptions
End Class

Friend NotInheritable Class ActivityCollectionSelectionSite
    Friend Shared ReadOnly lastCaption As ActivityCollectionSelectionSite
End Class

Friend NotInheritable Class ActivityContext
    Protected Friend Shared ReadOnly lastCaption As ActivityContext
End Class

Friend NotInheritable Class ActivityContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityContextRegistryOptions
End Class

Friend NotInheritable Class ActivityConverter
    Protected Friend Shared ReadOnly lastCaption As ActivityConverter
End Class

Friend NotInheritable Class ActivityConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityConverterRegistryOptions
End Class

Friend NotInheritable Class ActivityDesigner
    Friend Shared ReadOnly lastCaption As ActivityDesigner
End Class

Friend NotInheritable Class ActivityDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityDesignerRegistryOptions
End Class

Friend NotInheritable Class ActivityDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityDesignerSelectionSite
End Class

Friend NotInheritable Class ActivityDictionary
    Protected Friend Shared ReadOnly lastCaption As ActivityDictionary
End Class

Friend NotInheritable Class ActivityDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityDictionaryRegistryOptions
End Class

Friend NotInheritable Class ActivityEditor
    Protected Friend Shared ReadOnly lastCaption As ActivityEditor
End Class

Friend NotInheritable Class ActivityEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityEditorRegistryOptions
End Class

Friend NotInheritable Class ActivityEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityEditorSelectionSite
End Class

''' <summary>
''' The class derives only from Object, not EventArgs, so it cannot be raised as the e argument
''' of a standard EventHandler.
''' </summary>
Friend NotInheritable Class ActivityEventArgs
    Protected Friend Shared ReadOnly lastCaption As ActivityEventArgs
End Class

Friend NotInheritable Class ActivityEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityEventArgsRegistryOptions
End Class

Friend NotInheritable Class ActivityEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityEventArgsSelectionSite
End Class

Friend NotInheritable Class ActivityFactory
    Protected Friend Shared ReadOnly lastCaption As ActivityFactory
End Class

Friend NotInheritable Class ActivityFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityFactoryRegistryOptions
End Class

Friend NotInheritable Class ActivityFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityFactorySelectionSite
End Class

Friend NotInheritable Class ActivityHelper
    Protected Friend Shared ReadOnly lastCaption As ActivityHelper
End Class

Friend NotInheritable Class ActivityHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityHelperRegistryOptions
End Class

Friend NotInheritable Class ActivityInfo
    Protected Friend Shared ReadOnly lastCaption As ActivityInfo
    ''' <summary>
    ''' Changes the tooltip info object in place rather than taking a copy. Every holder of this
    ''' same SuperTooltipInfo reference therefore sees the new Color.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal info As DevComponents.DotNetBar.SuperTooltipInfo, ByVal color As DevComponents.DotNetBar.eTooltipColor)
        info.Color = color
    End Sub
End Class

Friend NotInheritable Class ActivityInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityInfoRegistryOptions
End Class

Friend NotInheritable Class ActivityInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityInfoSelectionSite
End Class

Friend NotInheritable Class ActivityInvoker
    Friend Shared ReadOnly lastCaption As ActivityInvoker
End Class

Friend NotInheritable Class ActivityInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityInvokerRegistryOptions
End Class

Friend NotInheritable Class ActivityLayout
    Protected Friend Shared ReadOnly lastCaption As ActivityLayout
End Class

Friend NotInheritable Class ActivityLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityLayoutRegistryOptions
End Class

Friend NotInheritable Class ActivityList
    Protected Friend Shared ReadOnly lastCaption As ActivityList
End Class

Friend NotInheritable Class ActivityListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityListRegistryOptions
End Class

Friend NotInheritable Class ActivityListSelectionSite
    ''' <summary>
    ''' This field is not ReadOnly, so any code in the assembly may replace the array or
    ''' overwrite its elements, and one copy is shared by every form. It is Nothing until first
    ''' assigned, and indexing it before then throws NullReferenceException. Once created, the
    ''' array's length is fixed.
    ''' </summary>
    Friend Shared lastCaption As Image()
End Class

Friend NotInheritable Class ActivityLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityLoaderRegistryOptions
End Class

Friend NotInheritable Class ActivityLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityLoaderSelectionSite
End Class

Friend NotInheritable Class ActivityManager
    Protected Friend Shared ReadOnly lastCaption As ActivityManager
End Class

Friend NotInheritable Class ActivityManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityManagerRegistryOptions
End Class

Friend NotInheritable Class ActivityOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityOptionsRegistryOptions
    ''' <summary>
    ''' Returns the AdvTree held in the QueueProvider's AdvTree_Beats_Main_CompletedLocations
    ''' member, as a reference to that same tree.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Beats_Main_CompletedLocations
    End Function
End Class

Friend NotInheritable Class ActivityOptionsSelectionSite
    Friend Shared ReadOnly lastCaption As ActivityOptionsSelectionSite
    ''' <summary>
    ''' Reads Current from a List(Of T) enumerator, which is a structure. The parameter is ByRef so
    ''' the read refers to the caller's own enumerator variable, the one whose MoveNext calls
    ''' advance it, rather than to a copy. Current is meaningful only after MoveNext has returned
    ''' True; before the first MoveNext or after the last one it does not give a list element. For a
    ''' list of 7 and 8, one MoveNext followed by this call returns 7.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByRef enumerator As Global.System.Collections.Generic.List(Of T).Enumerator) As T
        Return enumerator.Current
    End Function
End Class

Friend NotInheritable Class ActivityProvider
    Protected Friend Shared ReadOnly lastCaption As ActivityProvider
End Class

Friend NotInheritable Class ActivityProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityProviderRegistryOptions
End Class

Friend NotInheritable Class ActivityProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityProviderSelectionSite
End Class

Friend NotInheritable Class ActivityQueue
    Protected Friend Shared ReadOnly lastCaption As ActivityQueue
End Class

Friend NotInheritable Class ActivityQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityQueueRegistryOptions
End Class

Friend NotInheritable Class ActivityRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityRegistryOptions
End Class

Friend NotInheritable Class ActivityResolverRegistryOptions
    Friend Shared ReadOnly lastCaption As ActivityResolverRegistryOptions
End Class

Friend NotInheritable Class ActivityResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityResolverSelectionSite
End Class

Friend NotInheritable Class ActivityScope
    Protected Friend Shared ReadOnly lastCaption As ActivityScope
End Class

Friend NotInheritable Class ActivityScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityScopeRegistryOptions
End Class

Friend NotInheritable Class ActivitySelectionSite
    Friend Shared ReadOnly lastCaption As ActivitySelectionSite
End Class

Friend NotInheritable Class ActivitySerializer
    Protected Friend Shared ReadOnly lastCaption As ActivitySerializer
End Class

Friend NotInheritable Class ActivitySerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivitySerializerRegistryOptions
End Class

Friend NotInheritable Class ActivitySerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivitySerializerSelectionSite
End Class

Friend NotInheritable Class ActivityService
    Protected Friend Shared ReadOnly lastCaption As ActivityService
    ''' <summary>
    ''' Sets how content is aligned in cells that use this style. The style object is changed in
    ''' place, so every cell or grid that uses this same DataGridViewCellStyle, such as a shared
    ''' DefaultCellStyle, picks up the change. A value outside the enumeration raises
    ''' InvalidEnumArgumentException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal style As Global.System.Windows.Forms.DataGridViewCellStyle, ByVal alignment As Global.System.Windows.Forms.DataGridViewContentAlignment)
        style.Alignment = alignment
    End Sub
End Class

Friend NotInheritable Class ActivityServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityServiceRegistryOptions
End Class

Friend NotInheritable Class ActivitySet
    Protected Friend Shared ReadOnly lastCaption As ActivitySet
End Class

Friend NotInheritable Class ActivitySetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivitySetRegistryOptions
End Class

''' <summary>
''' This class holds two shared fields of its own type. They are assigned independently, so each
''' may be Nothing while the other is set.
''' </summary>
Friend NotInheritable Class ActivitySettings
    Friend Shared ReadOnly lastCaption As ActivitySettings
    ''' <summary>
    ''' Protected Friend and the Friend above it give identical access, because the class is
    ''' NotInheritable.
    ''' </summary>
    Protected Friend Shared ReadOnly firstGenerator As ActivitySettings
    ''' <summary>
    ''' Accepts any Windows Forms Form, not one particular form class. A value outside
    ''' FormBorderStyle raises InvalidEnumArgumentException. None removes the caption bar and the
    ''' sizing border, so the user can then no longer drag or resize the window through the frame.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As Global.System.Windows.Forms.Form, ByVal style As Global.System.Windows.Forms.FormBorderStyle)
        form.FormBorderStyle = style
    End Sub
End Class

Friend NotInheritable Class ActivitySettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivitySettingsRegistryOptions
    ''' <summary>
    ''' Returns the LabelX held in the QueueProvider's LabelX48 member, as a reference to that same
    ''' label.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX48
    End Function
End Class

Friend NotInheritable Class ActivitySettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivitySettingsSelectionSite
End Class

Friend NotInheritable Class ActivitySiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivitySiteRegistryOptions
End Class

Friend NotInheritable Class ActivitySiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivitySiteSelectionSite
End Class

Friend NotInheritable Class ActivityStack
    Protected Friend Shared ReadOnly lastCaption As ActivityStack
End Class

Friend NotInheritable Class ActivityStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityStackRegistryOptions
End Class

''' <summary>
''' The class does not derive from System.IO.Stream and cannot be passed to APIs that expect
''' one.
''' </summary>
Friend NotInheritable Class ActivityStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityStackSelectionSite
    ''' <summary>
    ''' Allocates a zero-filled UInteger array of exactly length elements. VB's New T(n) {} takes
    ''' the upper bound rather than the count, which is why length - 1 is passed. For length 4 the
    ''' bound is 3 and the array holds four zeros. For length 0 the bound is -1, which VB accepts
    ''' and which yields an empty array. A negative length such as -1 gives bound -2 and raises
    ''' OverflowException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal length As Integer) As UInteger()
        Return New UInteger(length - 1) {}
    End Function
End Class

Friend NotInheritable Class ActivityStream
    Protected Friend Shared ReadOnly lastCaption As ActivityStream
    ''' <summary>
    ''' Calls EnsureVisible on the node itself. The method takes no tree argument, so it works for
    ''' whichever tree holds the node, and the caller needs no separate reference to that tree.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal node As DevComponents.AdvTree.Node)
        node.EnsureVisible()
    End Sub
End Class

Friend NotInheritable Class ActivityStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityStreamRegistryOptions
End Class

Friend NotInheritable Class ActivityTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityTableRegistryOptions
End Class

Friend NotInheritable Class ActivityTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityTableSelectionSite
End Class

Friend NotInheritable Class ActivityToken
    Protected Friend Shared ReadOnly lastCaption As ActivityToken
End Class

Friend NotInheritable Class ActivityTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityTokenRegistryOptions
End Class

Friend NotInheritable Class ActivityTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityTreeRegistryOptions
End Class

Friend NotInheritable Class ActivityTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivityTreeSelectionSite
End Class

Friend NotInheritable Class ActivityType
    Protected Friend Shared ReadOnly lastCaption As ActivityType
End Class

Friend NotInheritable Class ActivityTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivityTypeRegistryOptions
End Class

#End Region
