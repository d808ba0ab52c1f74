' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ContextContext
    Protected Friend Shared ReadOnly lastCaption As ContextContext
    Friend Shared Function ProcessProject(ByVal node As DevComponents.AdvTree.Node) As DevComponents.AdvTree.CellCollection
        Return node.Cells
    End Function
End Class
Friend NotInheritable Class ContextContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ContextContextRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonX
        Return form.UploadButton
    End Function
End Class
Friend NotInheritable Class ContextDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ContextDesignerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_DeedPacked
    End Function
End Class
Friend NotInheritable Class ContextHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ContextHelperRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.Switch_Beats_4
    End Function
End Class
Friend NotInheritable Class ContextManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ContextManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Shops_Shops
    End Function
End Class
Friend NotInheritable Class ContextQueue
    Protected Friend Shared ReadOnly lastCaption As ContextQueue
    Friend Shared Function ProcessProject(ByVal headerText As String, ByVal bodyText As String, ByVal footerText As String, ByVal bodyImage As Global.System.Drawing.Image, ByVal footerImage As Global.System.Drawing.Image, ByVal color As DevComponents.DotNetBar.eTooltipColor) As DevComponents.DotNetBar.SuperTooltipInfo
        Return New DevComponents.DotNetBar.SuperTooltipInfo(headerText, bodyText, footerText, bodyImage, footerImage, color)
    End Function
End Class
Friend NotInheritable Class ContextQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ContextQueueRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX33
    End Function
End Class
Friend NotInheritable Class ContextSet
    Protected Friend Shared ReadOnly lastCaption As ContextSet
    Friend Shared Sub ProcessProject(ByVal style As Global.System.Windows.Forms.DataGridViewCellStyle, ByVal font As Global.System.Drawing.Font)
        style.Font = font
    End Sub
End Class
Friend NotInheritable Class ContextSettings
    Protected Friend Shared ReadOnly lastCaption As ContextSettings
    Friend Shared Sub ProcessProject(ByVal color As DevComponents.DotNetBar.ColorEx, ByVal part As DevComponents.DotNetBar.eColorSchemePart)
        color.ColorSchemePart = part
    End Sub
End Class
Friend NotInheritable Class ContextSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ContextSettingsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX27
    End Function
End Class
Friend NotInheritable Class ContextTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ContextTableRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX31
    End Function
End Class
Friend NotInheritable Class ContextTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ContextTokenRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_CompletionData
    End Function
End Class
