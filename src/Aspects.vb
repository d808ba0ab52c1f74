#Region "AspectRegistryOptions"
''' <summary>
''' Every class in this file holds one Shared field typed as the class itself. ReadOnly lets only
''' the declaration or a Shared Sub New of the same class assign it. With no initializer here, the
''' field reads Nothing until such a constructor runs, so a caller has to test for Nothing before
''' using it.
''' </summary>
NotInheritable Class AspectRegistryOptions
    ''' <summary>
    ''' NotInheritable rules out derived classes, so Protected adds no reach here. The field is
    ''' visible to the whole assembly, exactly as if it were declared Friend.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As AspectRegistryOptions
    ''' <summary>
    ''' Reads Checked at the moment of the call, so the result follows the box's current state and
    ''' nothing is stored between calls. Checked is a Boolean, so if the box has a third state, that
    ''' state cannot be told apart from True or False through this result. A Nothing argument makes
    ''' the property access throw NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal checkBox As DevComponents.DotNetBar.Controls.CheckBoxX) As Boolean
        Return checkBox.Checked
    End Function
End Class
#End Region

#Region "AspectScope"
NotInheritable Class AspectScope
    Protected Friend Shared ReadOnly lastCaption As AspectScope
End Class

NotInheritable Class AspectScopeRegistryOptions
    ''' <summary>
    ''' Plain Friend gives the same reach as Protected Friend on the neighbouring fields, because no
    ''' class can inherit from this one.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As AspectScopeRegistryOptions
End Class
#End Region

#Region "AspectSet"
NotInheritable Class AspectSet
    Protected Friend Shared ReadOnly lastCaption As AspectSet
End Class

NotInheritable Class AspectSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectSetRegistryOptions
End Class

NotInheritable Class AspectSetSelectionSite
    Friend Shared ReadOnly lastCaption As AspectSetSelectionSite
End Class
#End Region

#Region "AspectList"
NotInheritable Class AspectListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectListRegistryOptions
    ''' <summary>
    ''' Returns whatever SwitchButton_Vignettas_Ambient on the given form holds when called. Nothing
    ''' is cached, so if that member is reassigned, the next call shows the new value. Several
    ''' classes in this file declare a Shared ProcessProject with unrelated signatures. Each one
    ''' lives in its own class, so changing one signature never changes which method a call
    ''' qualified with another class name binds to.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Vignettas_Ambient
    End Function
End Class

NotInheritable Class AspectListSelectionSite
    Friend Shared ReadOnly lastCaption As AspectListSelectionSite
End Class
#End Region

#Region "AspectLayout"
NotInheritable Class AspectLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectLayoutRegistryOptions
End Class

NotInheritable Class AspectLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectLayoutSelectionSite
End Class
#End Region

#Region "AspectInfo"
NotInheritable Class AspectInfo
    Protected Friend Shared ReadOnly lastCaption As AspectInfo
    ''' <summary>
    ''' Writes value into ElementStyle4 of the given form in one assignment and returns nothing.
    ''' There is no check or conversion, so whatever the caller passes, Nothing included, becomes
    ''' the member's new value. The earlier value is neither read nor returned.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.ElementStyle)
        form.ElementStyle4 = value
    End Sub
End Class

NotInheritable Class AspectInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectInfoRegistryOptions
End Class

NotInheritable Class AspectInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectInfoSelectionSite
End Class
#End Region

#Region "AspectOptions"
NotInheritable Class AspectOptions
    Protected Friend Shared ReadOnly lastCaption As AspectOptions
End Class

NotInheritable Class AspectOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectOptionsRegistryOptions
End Class

NotInheritable Class AspectOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectOptionsSelectionSite
End Class
#End Region

#Region "AspectQueue"
''' <summary>
''' The shared field is a single slot per process, not one per instance. Creating instances of this
''' class leaves it untouched.
''' </summary>
NotInheritable Class AspectQueue
    Protected Friend Shared ReadOnly lastCaption As AspectQueue
End Class

NotInheritable Class AspectQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectQueueRegistryOptions
End Class
#End Region

#Region "AspectTable"
NotInheritable Class AspectTable
    Protected Friend Shared ReadOnly lastCaption As AspectTable
End Class

NotInheritable Class AspectTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectTableRegistryOptions
End Class

NotInheritable Class AspectTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectTableSelectionSite
End Class
#End Region

#Region "AspectDictionary"
NotInheritable Class AspectDictionary
    Protected Friend Shared ReadOnly lastCaption As AspectDictionary
End Class

NotInheritable Class AspectDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectDictionaryRegistryOptions
End Class
#End Region

#Region "AspectStack"
NotInheritable Class AspectStack
    Protected Friend Shared ReadOnly lastCaption As AspectStack
End Class

NotInheritable Class AspectStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectStackRegistryOptions
End Class
#End Region

#Region "AspectStream"
NotInheritable Class AspectStream
    Protected Friend Shared ReadOnly lastCaption As AspectStream
End Class

NotInheritable Class AspectStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectStreamRegistryOptions
End Class

NotInheritable Class AspectStreamSelectionSite
    Friend Shared ReadOnly lastCaption As AspectStreamSelectionSite
End Class
#End Region

#Region "AspectHelper"
NotInheritable Class AspectHelper
    Friend Shared ReadOnly lastCaption As AspectHelper
    ''' <summary>
    ''' Builds a fresh WebClient on every call, so two callers never share an instance and nothing
    ''' is kept in this class. WebClient implements IDisposable, so the caller owns the result and
    ''' should dispose it, for example with a Using block, once its requests finish. Headers,
    ''' credentials or encoding set on one returned client do not carry over to the next one.
    ''' </summary>
    Friend Shared Function ProcessProject() As Global.System.Net.WebClient
        Return New Global.System.Net.WebClient()
    End Function
End Class

NotInheritable Class AspectHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectHelperRegistryOptions
End Class

NotInheritable Class AspectHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectHelperSelectionSite
End Class
#End Region

#Region "AspectFactory"
NotInheritable Class AspectFactory
    Protected Friend Shared ReadOnly lastCaption As AspectFactory
End Class

NotInheritable Class AspectFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectFactoryRegistryOptions
End Class
#End Region

#Region "AspectToken"
NotInheritable Class AspectToken
    Protected Friend Shared ReadOnly lastCaption As AspectToken
End Class

NotInheritable Class AspectTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectTokenRegistryOptions
    ''' <summary>
    ''' Assigns the panel to OptionsPanel on the given editor object. The previous panel is neither
    ''' read nor returned, so a caller that needs it has to fetch it before making this call.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.OptionsPanel = value
    End Sub
End Class

#End Region

#Region "AspectTree"
NotInheritable Class AspectTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectTreeRegistryOptions
    ''' <summary>
    ''' Returns LabelX142 of the given form as it stands at the call, with no caching. LabelX29 and
    ''' LabelX148 have getters of the same shape, which differ only in the member they read.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX142
    End Function
End Class

NotInheritable Class AspectTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectTreeSelectionSite
End Class
#End Region

#Region "AspectType"
NotInheritable Class AspectTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectTypeRegistryOptions
    ''' <summary>
    ''' T is inferred from the argument, so this one method serves lists of any element type. Count
    ''' is the number of items actually stored, not the list's Capacity. For example, New List(Of
    ''' String)(10) with nothing added gives 0, and after three Add calls it gives 3. A Nothing list
    ''' throws NullReferenceException when Count is read.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As List(Of T)) As Integer
        Return list.Count
    End Function
End Class

NotInheritable Class AspectTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectTypeSelectionSite
    ''' <summary>
    ''' Sets the combo item's Image to value in a single unchecked assignment, so a Nothing value is
    ''' handed straight to the item. The parameter is the base Image type, so a Bitmap or any other
    ''' Image subclass is accepted.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.Editors.ComboItem, ByVal value As Global.System.Drawing.Image)
        item.Image = value
    End Sub
End Class
#End Region

#Region "AspectSettings"
NotInheritable Class AspectSettings
    Protected Friend Shared ReadOnly lastCaption As AspectSettings
    ''' <summary>
    ''' Assigns one eBorderType value to the style's Border with no range check. An integer cast to
    ''' eBorderType reaches the property exactly as given, even if it matches no named member.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle, ByVal value As DevComponents.DotNetBar.eBorderType)
        style.Border = value
    End Sub
End Class

NotInheritable Class AspectSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectSettingsRegistryOptions
    ''' <summary>
    ''' Returns LabelX29 of the given form, read afresh on each call.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX29
    End Function
End Class

NotInheritable Class AspectSettingsSelectionSite
    Friend Shared ReadOnly lastCaption As AspectSettingsSelectionSite
End Class
#End Region

#Region "AspectEditor"
NotInheritable Class AspectEditor
    Protected Friend Shared ReadOnly lastCaption As AspectEditor
End Class

NotInheritable Class AspectEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectEditorRegistryOptions
End Class
#End Region

#Region "AspectService"
NotInheritable Class AspectService
    Protected Friend Shared ReadOnly lastCaption As AspectService
    ''' <summary>
    ''' Puts value into the button item's Image with a single assignment. The parameter is typed as
    ''' Image rather than Bitmap, so any Image subclass is accepted, and Nothing is passed through
    ''' unchanged.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.ButtonItem, ByVal value As Global.System.Drawing.Image)
        item.Image = value
    End Sub
End Class

NotInheritable Class AspectServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectServiceRegistryOptions
End Class

NotInheritable Class AspectServiceSelectionSite
    ''' <summary>
    ''' Unlike the fields around it, this one is writable and holds an EmulatorManager rather than
    ''' its own class. Because it is Shared, one value serves every form and thread in the process.
    ''' Any assignment anywhere in the assembly replaces it for all readers, and it is Nothing until
    ''' the first assignment.
    ''' </summary>
    Friend Shared lastCaption As EmulatorManager
End Class
#End Region

#Region "AspectManager"
NotInheritable Class AspectManager
    Protected Friend Shared ReadOnly lastCaption As AspectManager
End Class

NotInheritable Class AspectManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectManagerRegistryOptions
End Class

NotInheritable Class AspectManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectManagerSelectionSite
End Class
#End Region

#Region "AspectResolver"
NotInheritable Class AspectResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectResolverRegistryOptions
    ''' <summary>
    ''' Returns LabelX148 of the given form, read afresh on each call.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX148
    End Function
End Class

NotInheritable Class AspectResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectResolverSelectionSite
End Class
#End Region

#Region "AspectSerializer"
NotInheritable Class AspectSerializer
    Protected Friend Shared ReadOnly lastCaption As AspectSerializer
End Class

NotInheritable Class AspectSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectSerializerRegistryOptions
End Class
#End Region

#Region "AspectInvoker"
NotInheritable Class AspectInvoker
    Protected Friend Shared ReadOnly lastCaption As AspectInvoker
    ''' <summary>
    ''' Returns the control's current Value as a Double, with no rounding or range handling here. A
    ''' caller that needs a whole number must convert it. AssemblySettings.ProcessProject in
    ''' Assemblies.vb rounds a Double, halves to even.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal input As DevComponents.Editors.DoubleInput) As Double
        Return input.Value
    End Function
End Class

NotInheritable Class AspectInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectInvokerRegistryOptions
End Class

NotInheritable Class AspectInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectInvokerSelectionSite
End Class
#End Region

#Region "AspectLoader"
NotInheritable Class AspectLoader
    Protected Friend Shared ReadOnly lastCaption As AspectLoader
End Class

NotInheritable Class AspectLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectLoaderRegistryOptions
End Class
#End Region

#Region "AspectProvider"
NotInheritable Class AspectProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectProviderRegistryOptions
End Class

NotInheritable Class AspectProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectProviderSelectionSite
End Class
#End Region

#Region "AspectSite"
NotInheritable Class AspectSite
    Protected Friend Shared ReadOnly lastCaption As AspectSite
End Class

NotInheritable Class AspectSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectSiteRegistryOptions
End Class
#End Region

#Region "AspectEventArgs"
NotInheritable Class AspectEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AspectEventArgsRegistryOptions
End Class

NotInheritable Class AspectEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AspectEventArgsSelectionSite
End Class
#End Region
