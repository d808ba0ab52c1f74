' Groups thin Shared helpers that each do one thing to a Windows Forms or DevComponents object:
' read a member of a form, set a property on a control, item, node or style, show a dialog, turn a
' value into text, or build an empty image array. Every method is a single statement and keeps
' nothing between calls, and no method calls another or reads a field. They can therefore be
' called in any order, and each call stands alone. The only state that can change is held by three
' writable Shared fields, typed Emulator, LineHelper and AdvTree, each one reference for the whole
' process.
#Region "Assistant"
NotInheritable Class Assistant
    ''' <summary>
    ''' Every class in this file keeps one Shared field of its own type. ReadOnly limits assignment
    ''' to a Shared Sub New of the class, and without one the field stays Nothing.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As Assistant
End Class

NotInheritable Class AssistantRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantRegistryOptions
    ''' <summary>
    ''' Returns LabelX133 of the given form as it stands at the call, with no caching.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX133
    End Function
End Class

NotInheritable Class AssistantSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantSelectionSite
End Class
#End Region

#Region "AssistantManager"
NotInheritable Class AssistantManager
    Protected Friend Shared ReadOnly lastCaption As AssistantManager
    ''' <summary>
    ''' The access differs from lastCaption only in wording. In a NotInheritable class, Friend and
    ''' Protected Friend both mean the whole assembly. The two fields are separate slots and start
    ''' as Nothing.
    ''' </summary>
    Friend Shared ReadOnly firstGenerator As AssistantManager
    ''' <summary>
    ''' Sets Enabled on any Control. When a container is turned off, every child also reports
    ''' Enabled as False and stops taking input. The children's own settings take effect again once
    ''' the container is re-enabled. Like every control property change, this must run on the
    ''' control's UI thread.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Boolean)
        control.Enabled = value
    End Sub
    ''' <summary>
    ''' Performs the same assignment as ProcessProject above, but it takes a VectorService rather
    ''' than a Control. Because it has its own name, a call never depends on overload resolution
    ''' between the two methods.
    ''' </summary>
    Friend Shared Sub DeployPackage(ByVal form As VectorService, ByVal value As Boolean)
        form.Enabled = value
    End Sub
End Class

NotInheritable Class AssistantManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantManagerRegistryOptions
End Class

NotInheritable Class AssistantManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantManagerSelectionSite
End Class
#End Region

#Region "AssistantSet"
NotInheritable Class AssistantSet
    Protected Friend Shared ReadOnly lastCaption As AssistantSet
End Class

NotInheritable Class AssistantSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantSetRegistryOptions
End Class

NotInheritable Class AssistantSetSelectionSite
    ''' <summary>
    ''' This field is writable and holds an Emulator. As a Shared field it is one value for the
    ''' whole process, replaced for every reader by any assignment in the assembly. It holds Nothing
    ''' before the first one.
    ''' </summary>
    Friend Shared lastCaption As Emulator
End Class
#End Region

#Region "AssistantEditor"
NotInheritable Class AssistantEditor
    Protected Friend Shared ReadOnly lastCaption As AssistantEditor
End Class

NotInheritable Class AssistantEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantEditorRegistryOptions
    ''' <summary>
    ''' Returns LabelX158 of the given form, read afresh on each call.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX158
    End Function
End Class

NotInheritable Class AssistantEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantEditorSelectionSite
End Class
#End Region

#Region "AssistantSettings"
NotInheritable Class AssistantSettings
    Protected Friend Shared ReadOnly lastCaption As AssistantSettings
End Class

NotInheritable Class AssistantSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantSettingsRegistryOptions
End Class

#End Region

#Region "AssistantOptions"
NotInheritable Class AssistantOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantOptionsRegistryOptions
End Class

NotInheritable Class AssistantOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantOptionsSelectionSite
End Class
#End Region

#Region "AssistantQueue"
NotInheritable Class AssistantQueue
    Protected Friend Shared ReadOnly lastCaption As AssistantQueue
End Class

NotInheritable Class AssistantQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantQueueRegistryOptions
End Class

NotInheritable Class AssistantQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantQueueSelectionSite
End Class
#End Region

#Region "AssistantLayout"
NotInheritable Class AssistantLayout
    Protected Friend Shared ReadOnly lastCaption As AssistantLayout
End Class

NotInheritable Class AssistantLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantLayoutRegistryOptions
End Class
#End Region

#Region "AssistantCollection"
NotInheritable Class AssistantCollection
    Protected Friend Shared ReadOnly lastCaption As AssistantCollection
    ''' <summary>
    ''' Shows the form modally, with owner as its parent window, and blocks the calling thread until
    ''' the form closes. It then returns the DialogResult the form closed with, such as OK or
    ''' Cancel. A form shown this way is hidden rather than disposed when it closes, so the caller
    ''' must dispose it. ShowDialog throws InvalidOperationException if the form is already visible.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As Global.System.Windows.Forms.Form, ByVal owner As Global.System.Windows.Forms.IWin32Window) As Global.System.Windows.Forms.DialogResult
        Return form.ShowDialog(owner)
    End Function
End Class

NotInheritable Class AssistantCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantCollectionRegistryOptions
End Class

NotInheritable Class AssistantCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantCollectionSelectionSite
End Class
#End Region

#Region "AssistantAttribute"
NotInheritable Class AssistantAttribute
    Protected Friend Shared ReadOnly lastCaption As AssistantAttribute
End Class

NotInheritable Class AssistantAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantAttributeRegistryOptions
End Class
#End Region

#Region "AssistantTree"
NotInheritable Class AssistantTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantTreeRegistryOptions
    ''' <summary>
    ''' Returns ComboBox_Beats_Generic of the given form as it stands when called.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Beats_Generic
    End Function
End Class

NotInheritable Class AssistantTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantTreeSelectionSite
End Class
#End Region

#Region "AssistantTable"
NotInheritable Class AssistantTable
    Friend Shared ReadOnly lastCaption As AssistantTable
End Class

NotInheritable Class AssistantTableRegistryOptions
    Friend Shared ReadOnly lastCaption As AssistantTableRegistryOptions
End Class
#End Region

#Region "AssistantStack"
NotInheritable Class AssistantStack
    Protected Friend Shared ReadOnly lastCaption As AssistantStack
    ''' <summary>
    ''' Assigns the panel to SuperTabControlPanel2 of the given form. This method neither reads nor
    ''' disposes the value it replaces.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabControlPanel)
        form.SuperTabControlPanel2 = value
    End Sub
End Class

NotInheritable Class AssistantStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantStackRegistryOptions
End Class

NotInheritable Class AssistantStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantStackSelectionSite
End Class
#End Region

#Region "AssistantStream"
NotInheritable Class AssistantStream
    Protected Friend Shared ReadOnly lastCaption As AssistantStream
    ''' <summary>
    ''' Returns the style's BackColor2 in its ColorEx form. A caller that needs a plain Color reads
    ''' the Color member, as AssemblyTable.ProcessProject in Assemblies.vb does when setting a
    ''' BackColor.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle) As DevComponents.DotNetBar.ColorEx
        Return style.BackColor2
    End Function
End Class

NotInheritable Class AssistantStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantStreamRegistryOptions
    ''' <summary>
    ''' Returns LabelX14 of the given form, read afresh on each call.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX14
    End Function
End Class

NotInheritable Class AssistantStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantStreamSelectionSite
End Class
#End Region

#Region "AssistantList"
NotInheritable Class AssistantList
    Protected Friend Shared ReadOnly lastCaption As AssistantList
    ''' <summary>
    ''' Sets Editable on the single node passed in. The method touches no other node, so making a
    ''' whole tree editable means calling it for each node.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal node As DevComponents.AdvTree.Node, ByVal value As Boolean)
        node.Editable = value
    End Sub
End Class

NotInheritable Class AssistantListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantListRegistryOptions
End Class

NotInheritable Class AssistantListSelectionSite
    ''' <summary>
    ''' The field is writable and typed as LineHelper, not as its own class. Shared makes it
    ''' process-wide, so whoever assigns last determines what every reader sees. It reads Nothing
    ''' until the first assignment.
    ''' </summary>
    Friend Shared lastCaption As LineHelper
End Class
#End Region

#Region "AssistantHelper"
NotInheritable Class AssistantHelper
    Friend Shared ReadOnly lastCaption As AssistantHelper
End Class

NotInheritable Class AssistantHelperRegistryOptions
    Friend Shared ReadOnly lastCaption As AssistantHelperRegistryOptions
End Class
#End Region

#Region "AssistantInfo"
NotInheritable Class AssistantInfo
    Friend Shared ReadOnly lastCaption As AssistantInfo
    ''' <summary>
    ''' Conversions.ToString is the runtime routine behind CStr for a Single. It formats with the
    ''' current culture, so 1.5 can come back as "1,5" on a system that uses a decimal comma. Text
    ''' produced on one machine may therefore not parse back the same way on another.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Single) As String
        Return Global.Microsoft.VisualBasic.CompilerServices.Conversions.ToString(value)
    End Function
End Class

NotInheritable Class AssistantInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantInfoRegistryOptions
End Class
#End Region

#Region "AssistantFactory"
NotInheritable Class AssistantFactory
    Protected Friend Shared ReadOnly lastCaption As AssistantFactory
End Class

NotInheritable Class AssistantFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantFactoryRegistryOptions
End Class

NotInheritable Class AssistantFactorySelectionSite

    ''' <summary>
    ''' This Shared field holds a DevComponents AdvTree control. Windows Forms controls may only be
    ''' touched on the thread that created them, so code running on a worker thread must go through
    ''' Invoke before reading or changing the tree. While this field refers to the control, the
    ''' control and the form holding it stay reachable after that form closes, until the field is
    ''' set back to Nothing.
    ''' </summary>
    Friend Shared lastCaption As DevComponents.AdvTree.AdvTree

End Class
#End Region

#Region "AssistantToken"
NotInheritable Class AssistantToken
    Protected Friend Shared ReadOnly lastCaption As AssistantToken
End Class

NotInheritable Class AssistantTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantTokenRegistryOptions
End Class

#End Region

#Region "AssistantType"
NotInheritable Class AssistantTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantTypeRegistryOptions
End Class

NotInheritable Class AssistantTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantTypeSelectionSite
End Class
#End Region

#Region "AssistantProvider"
NotInheritable Class AssistantProvider
    Protected Friend Shared ReadOnly lastCaption As AssistantProvider
End Class

NotInheritable Class AssistantProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantProviderRegistryOptions
End Class
#End Region

#Region "AssistantScope"
NotInheritable Class AssistantScope
    Protected Friend Shared ReadOnly lastCaption As AssistantScope
    ''' <summary>
    ''' Sets the input's MaxValue as given. Nothing here compares it with MinValue or with the
    ''' current Value, so lowering the maximum below either leaves that case to DoubleInput's own
    ''' handling.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal input As DevComponents.Editors.DoubleInput, ByVal value As Double)
        input.MaxValue = value
    End Sub
End Class

NotInheritable Class AssistantScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantScopeRegistryOptions
End Class
#End Region

#Region "AssistantDesigner"
NotInheritable Class AssistantDesigner
    Friend Shared ReadOnly lastCaption As AssistantDesigner
    ''' <summary>
    ''' Calls ToString on the object itself, so a Nothing value throws NullReferenceException rather
    ''' than producing a result. Boxed numbers format with the current culture. For example, a boxed
    ''' 1.5 may give "1,5", just as AssistantInfo.ProcessProject does for a Single.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Object) As String
        Return value.ToString()
    End Function
End Class

NotInheritable Class AssistantDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantDesignerRegistryOptions
End Class

NotInheritable Class AssistantDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantDesignerSelectionSite
End Class
#End Region

#Region "AssistantDictionary"
NotInheritable Class AssistantDictionary
    Protected Friend Shared ReadOnly lastCaption As AssistantDictionary
    ''' <summary>
    ''' Assigns the given tree to AdvTree_Main of the form. The tree it replaces is neither read nor
    ''' disposed here.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.AdvTree)
        form.AdvTree_Main = value
    End Sub
End Class

NotInheritable Class AssistantDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantDictionaryRegistryOptions
End Class


#End Region

#Region "AssistantConverter"
NotInheritable Class AssistantConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantConverterRegistryOptions
End Class

NotInheritable Class AssistantConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantConverterSelectionSite
End Class
#End Region

#Region "AssistantSerializer"
NotInheritable Class AssistantSerializer
    Protected Friend Shared ReadOnly lastCaption As AssistantSerializer
End Class

NotInheritable Class AssistantSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantSerializerRegistryOptions
End Class

NotInheritable Class AssistantSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantSerializerSelectionSite
End Class
#End Region

#Region "AssistantContext"
NotInheritable Class AssistantContext
    Protected Friend Shared ReadOnly lastCaption As AssistantContext
End Class

NotInheritable Class AssistantContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantContextRegistryOptions
End Class

NotInheritable Class AssistantContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantContextSelectionSite
    ''' <summary>
    ''' VB array bounds are upper bounds, so subtracting 1 yields exactly length slots. For example,
    ''' length 3 gives indexes 0 to 2. Every slot starts as Nothing until the caller fills it. A
    ''' length of 0 gives an empty array, and a negative length such as -1 throws OverflowException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal length As Integer) As Global.System.Drawing.Image()
        Return New Global.System.Drawing.Image(length - 1) {}
    End Function
End Class

#End Region

#Region "AssistantInvoker"
NotInheritable Class AssistantInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantInvokerRegistryOptions
End Class

NotInheritable Class AssistantInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantInvokerSelectionSite
End Class
#End Region

#Region "AssistantLoader"
NotInheritable Class AssistantLoader
    Protected Friend Shared ReadOnly lastCaption As AssistantLoader
End Class

NotInheritable Class AssistantLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantLoaderRegistryOptions
End Class

NotInheritable Class AssistantLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantLoaderSelectionSite
End Class
#End Region

#Region "AssistantResolver"
NotInheritable Class AssistantResolver
    Protected Friend Shared ReadOnly lastCaption As AssistantResolver
End Class

NotInheritable Class AssistantResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantResolverRegistryOptions
    ''' <summary>
    ''' Sets SwitchBackColor on the switch item. Color is a structure, so the item receives its own
    ''' copy, and later changes to the caller's variable do not reach it.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As Global.System.Drawing.Color)
        item.SwitchBackColor = value
    End Sub
End Class
#End Region

#Region "AssistantService"
NotInheritable Class AssistantService
    Protected Friend Shared ReadOnly lastCaption As AssistantService
    ''' <summary>
    ''' Returns SuperTabControlPanel3 of the given form as it stands when called.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabControlPanel
        Return form.SuperTabControlPanel3
    End Function
End Class

NotInheritable Class AssistantServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantServiceRegistryOptions
End Class

NotInheritable Class AssistantServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantServiceSelectionSite
End Class
#End Region

#Region "AssistantSite"
NotInheritable Class AssistantSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AssistantSiteRegistryOptions
End Class

NotInheritable Class AssistantSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AssistantSiteSelectionSite
End Class
#End Region

#Region "AssistantEventArgs"
NotInheritable Class AssistantEventArgs

    Protected Friend Shared ReadOnly lastCaption As AssistantEventArgs
End Class

NotInheritable Class AssistantEventArgsRegistryOptions
    ''' <summary>
    ''' Plain Friend matches the Protected Friend reach of the other fields, because the class
    ''' cannot be inherited.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As AssistantEventArgsRegistryOptions
    ''' <summary>
    ''' SystemColors.GrayText follows the current Windows color scheme and is read on every call.
    ''' The returned color can therefore differ after the user changes the system colors, and a
    ''' caller that stores the result keeps the old one.
    ''' </summary>
    Friend Shared Function ProcessProject() As Global.System.Drawing.Color
        Return Global.System.Drawing.SystemColors.GrayText
    End Function
End Class

#End Region
