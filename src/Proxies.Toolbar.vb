' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class ToolbarAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolbarAttributeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonItem
        Return form.MostLikedButton
    End Function
End Class

Friend NotInheritable Class ToolbarCollection
    Protected Friend Shared ReadOnly lastCaption As ToolbarCollection
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal handler As Global.System.EventHandler)
        AddHandler item.Click, handler
    End Sub
End Class

Friend NotInheritable Class ToolbarContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ToolbarContextSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Horns
    End Function
End Class

Friend NotInheritable Class ToolbarEditor
    Protected Friend Shared ReadOnly lastCaption As ToolbarEditor
    Friend Shared Sub ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal item As T)
        list.Add(item)
    End Sub
End Class

Friend NotInheritable Class ToolbarHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolbarHelperRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX109
    End Function
End Class


Friend NotInheritable Class ToolbarInvoker
    Protected Friend Shared ReadOnly lastCaption As ToolbarInvoker
    Friend Shared Sub ProcessProject(ByVal tab As DevComponents.DotNetBar.SuperTabItem, ByVal panel As Global.System.Windows.Forms.Control)
        tab.AttachedControl = panel
    End Sub
End Class


Friend NotInheritable Class ToolbarLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolbarLayoutRegistryOptions
    Friend Shared Function ProcessProject() As Global.System.Collections.Generic.List(Of String())
        Return New Global.System.Collections.Generic.List(Of String())()
    End Function
End Class

Friend NotInheritable Class ToolbarManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ToolbarManagerSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.PanelEx
        Return form.PanelEx1
    End Function
End Class

Friend NotInheritable Class ToolbarOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolbarOptionsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX105
    End Function
End Class



