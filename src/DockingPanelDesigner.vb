''' <summary>
''' Groups many sealed helper classes that are never instantiated, each holding a Shared ReadOnly
''' field typed as its own class. No initializer or Shared constructor sets those fields, so they
''' remain Nothing. A few classes add a Shared ProcessProject method that performs exactly one
''' operation. That operation is either reading a named control field from a QueueProvider or
''' PathEditor form, assigning one property on a DotNetBar item, style or AdvTree cell, reading a
''' SwitchButton's value, counting a string array, or cutting a substring. These methods keep no
''' state and need no call order, and each result, side effect or exception comes straight from the
''' wrapped member.
''' </summary>
Friend NotInheritable Class DockingPaneHelper
    ''' <summary>
    ''' Self-typed Shared ReadOnly field with no initializer, so it is Nothing. Protected Friend on
    ''' a NotInheritable class reaches exactly the same code as Friend, because no subclass can
    ''' exist.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As DockingPaneHelper
End Class

Friend NotInheritable Class DockingPaneHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneHelperRegistryOptions
End Class

Friend NotInheritable Class DockingPaneHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneHelperSelectionSite
End Class

Friend NotInheritable Class DockingPaneInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneInfoRegistryOptions
    ''' <summary>
    ''' Returns the object held in the form's Switch_Beats_4 field rather than a copy, so state
    ''' changed through the result is that form's switch. A Nothing form raises
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.Switch_Beats_4
    End Function
End Class

Friend NotInheritable Class DockingPaneInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneInfoSelectionSite
End Class

Friend NotInheritable Class DockingPaneInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneInvokerRegistryOptions
End Class

Friend NotInheritable Class DockingPaneInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneInvokerSelectionSite
End Class

Friend NotInheritable Class DockingPaneLayout
    ''' <summary>
    ''' Declared Friend instead of Protected Friend, which in a NotInheritable class changes nothing
    ''' about who can read it.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As DockingPaneLayout
End Class

Friend NotInheritable Class DockingPaneLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneLayoutRegistryOptions
End Class

Friend NotInheritable Class DockingPaneList
    Protected Friend Shared ReadOnly lastCaption As DockingPaneList
End Class

Friend NotInheritable Class DockingPaneListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneListRegistryOptions
    ''' <summary>
    ''' Hands back the LabelX held in the form's LabelX53 field. If that field is still unset, the
    ''' result is Nothing, so callers that read Text from it must run only after the form has filled
    ''' it.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX53
    End Function
End Class

Friend NotInheritable Class DockingPaneListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneListSelectionSite
End Class

Friend NotInheritable Class DockingPaneLoader
    Protected Friend Shared ReadOnly lastCaption As DockingPaneLoader
End Class

Friend NotInheritable Class DockingPaneLoaderRegistryOptions
    Friend Shared ReadOnly lastCaption As DockingPaneLoaderRegistryOptions
End Class

Friend NotInheritable Class DockingPaneManager
    Protected Friend Shared ReadOnly lastCaption As DockingPaneManager
End Class

Friend NotInheritable Class DockingPaneManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneManagerRegistryOptions
End Class

Friend NotInheritable Class DockingPaneManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneManagerSelectionSite
End Class

Friend NotInheritable Class DockingPaneOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneOptions
    ''' <summary>
    ''' Sets BackgroundImage on the given ItemStyle. A Nothing image is forwarded as is, and a
    ''' Nothing style throws NullReferenceException before any assignment happens.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle, ByVal value As Global.System.Drawing.Image)
        style.BackgroundImage = value
    End Sub
End Class

Friend NotInheritable Class DockingPaneOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneOptionsRegistryOptions
End Class

Friend NotInheritable Class DockingPaneOptionsSelectionSite
    Friend Shared ReadOnly lastCaption As DockingPaneOptionsSelectionSite
End Class

Friend NotInheritable Class DockingPaneProvider
    Protected Friend Shared ReadOnly lastCaption As DockingPaneProvider
End Class

Friend NotInheritable Class DockingPaneProviderRegistryOptions
    Friend Shared ReadOnly lastCaption As DockingPaneProviderRegistryOptions
End Class

Friend NotInheritable Class DockingPaneQueue
    Protected Friend Shared ReadOnly lastCaption As DockingPaneQueue
    ''' <summary>
    ''' Writes value into the AdvTree cell's Text as a plain property set, so any redraw or event
    ''' that follows comes from the Cell class itself.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal cell As DevComponents.AdvTree.Cell, ByVal value As String)
        cell.Text = value
    End Sub
End Class

Friend NotInheritable Class DockingPaneQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneQueueRegistryOptions
    ''' <summary>
    ''' Turns a DotNetBar item on or off through its Enabled property: False makes it unavailable to
    ''' the user, and True restores it.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal value As Boolean)
        item.Enabled = value
    End Sub
End Class

Friend NotInheritable Class DockingPaneRegistryOptions
    Friend Shared ReadOnly lastCaption As DockingPaneRegistryOptions
End Class

Friend NotInheritable Class DockingPaneResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneResolverRegistryOptions
End Class

Friend NotInheritable Class DockingPaneResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneResolverSelectionSite
End Class

Friend NotInheritable Class DockingPaneScope
    Protected Friend Shared ReadOnly lastCaption As DockingPaneScope
End Class

Friend NotInheritable Class DockingPaneScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneScopeRegistryOptions
End Class

Friend NotInheritable Class DockingPaneSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneSerializerRegistryOptions
End Class

Friend NotInheritable Class DockingPaneSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneSerializerSelectionSite
End Class

Friend NotInheritable Class DockingPaneService
    Protected Friend Shared ReadOnly lastCaption As DockingPaneService
End Class

Friend NotInheritable Class DockingPaneServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneServiceRegistryOptions
End Class

Friend NotInheritable Class DockingPaneSet
    Protected Friend Shared ReadOnly lastCaption As DockingPaneSet
End Class

Friend NotInheritable Class DockingPaneSetRegistryOptions
    Friend Shared ReadOnly lastCaption As DockingPaneSetRegistryOptions
End Class

Friend NotInheritable Class DockingPaneSettings
    Friend Shared ReadOnly lastCaption As DockingPaneSettings
End Class

Friend NotInheritable Class DockingPaneSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneSettingsRegistryOptions
    ''' <summary>
    ''' Returns the PathEditor form's SearchButton field, letting code outside the form reach that
    ''' button, for instance to attach a Click handler or change its state.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonX
        Return form.SearchButton
    End Function
End Class

Friend NotInheritable Class DockingPaneSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneSite
    ''' <summary>
    ''' Sets the gradient angle of an ItemStyle from an integer, so a value such as 90 is passed
    ''' through unchanged. There is no range check here, so any limits are enforced by ItemStyle.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle, ByVal value As Integer)
        style.GradientAngle = value
    End Sub
End Class

Friend NotInheritable Class DockingPaneSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneSiteRegistryOptions
    ''' <summary>
    ''' Reads the LabelX35 field of a QueueProvider form, using the same direct-field pattern as the
    ''' LabelX53 accessor but for a different label.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX35
    End Function
End Class

Friend NotInheritable Class DockingPaneSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneSiteSelectionSite
End Class

Friend NotInheritable Class DockingPaneStack
    Protected Friend Shared ReadOnly lastCaption As DockingPaneStack
    ''' <summary>
    ''' Reports the current on/off state of a SwitchButton by returning its Value. Combined with the
    ''' Switch_Beats_4 accessor, it yields that switch's state on a QueueProvider form.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal switchButton As DevComponents.DotNetBar.Controls.SwitchButton) As Boolean
        Return switchButton.Value
    End Function
End Class

Friend NotInheritable Class DockingPaneStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneStackRegistryOptions
End Class

Friend NotInheritable Class DockingPaneStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneStackSelectionSite
    ''' <summary>
    ''' Counts the slots of a string array. An empty array gives 0, and slots holding Nothing still
    ''' count, so a two-slot array with one Nothing entry gives 2. A Nothing array throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal array As String()) As Integer
        Return array.Length
    End Function
End Class

Friend NotInheritable Class DockingPaneStream
    Protected Friend Shared ReadOnly lastCaption As DockingPaneStream
End Class

Friend NotInheritable Class DockingPaneStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneStreamRegistryOptions
End Class

Friend NotInheritable Class DockingPaneTable
    Protected Friend Shared ReadOnly lastCaption As DockingPaneTable
End Class

Friend NotInheritable Class DockingPaneTableRegistryOptions
    Friend Shared ReadOnly lastCaption As DockingPaneTableRegistryOptions
End Class

Friend NotInheritable Class DockingPaneTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneTokenRegistryOptions
End Class

Friend NotInheritable Class DockingPaneTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneTokenSelectionSite
End Class

Friend NotInheritable Class DockingPaneTree
    Protected Friend Shared ReadOnly lastCaption As DockingPaneTree
End Class

Friend NotInheritable Class DockingPaneTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneTreeRegistryOptions
End Class

Friend NotInheritable Class DockingPaneTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneTreeSelectionSite
End Class

Friend NotInheritable Class DockingPaneType
    Protected Friend Shared ReadOnly lastCaption As DockingPaneType
    ''' <summary>
    ''' Cuts length characters starting at startIndex: for text "abcdef", startIndex 2 and length 3
    ''' return "cde". A length of 0 yields an empty string. ArgumentOutOfRangeException is raised
    ''' when either number is negative or when startIndex plus length exceeds the text length.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal text As String, ByVal startIndex As Integer, ByVal length As Integer) As String
        Return text.Substring(startIndex, length)
    End Function
End Class

Friend NotInheritable Class DockingPaneTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneTypeRegistryOptions
End Class

Friend NotInheritable Class DockingPaneTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneTypeSelectionSite
End Class
