' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class NodeAttribute
    Protected Friend Shared ReadOnly lastCaption As NodeAttribute
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.AdvTree)
        form.AdvTree_SupplyGroups = value
    End Sub
End Class

Friend NotInheritable Class NodeContext
    Protected Friend Shared ReadOnly lastCaption As NodeContext
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.ContainerControl, ByVal value As Global.System.Drawing.SizeF)
        control.AutoScaleDimensions = value
    End Sub
End Class

Friend NotInheritable Class NodeContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NodeContextRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX18
    End Function
End Class



Friend NotInheritable Class NodeEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NodeEventArgsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Deeds
    End Function
End Class





Friend NotInheritable Class NodeInvoker
    Protected Friend Shared ReadOnly lastCaption As NodeInvoker
    Friend Shared Function ProcessProject(ByVal form As PluginSite) As DevComponents.Editors.IntegerInput
        Return form.IntegerInput1
    End Function
End Class

Friend NotInheritable Class NodeInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NodeInvokerRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonX)
        form.MyFavoritesButton = value
    End Sub
End Class


Friend NotInheritable Class NodeManager
    Protected Friend Shared ReadOnly lastCaption As NodeManager
    Friend Shared Function ProcessProject(ByVal handle As Global.System.RuntimeTypeHandle) As Global.System.Type
        Return Global.System.Type.GetTypeFromHandle(handle)
    End Function
End Class

Friend NotInheritable Class NodeManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NodeManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX124
    End Function
End Class


Friend NotInheritable Class NodeSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NodeSetRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX130
    End Function
End Class

Friend NotInheritable Class NodeStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NodeStreamRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX118
    End Function
End Class

Friend NotInheritable Class NodeStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As NodeStreamSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ComponentTree) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Settings
    End Function
End Class

Friend NotInheritable Class NodeTable
    Protected Friend Shared ReadOnly lastCaption As NodeTable
    Friend Shared Function ProcessProject(ByVal str0 As String, ByVal str1 As String, ByVal str2 As String) As String
        Return String.Concat(str0, str1, str2)
    End Function
End Class

Friend NotInheritable Class NodeTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NodeTableRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX98
    End Function
End Class

Friend NotInheritable Class NodeToken
    Protected Friend Shared ReadOnly lastCaption As NodeToken
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_SupplyGroups
    End Function
End Class


