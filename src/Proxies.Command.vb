' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class CommandConverter
    Protected Friend Shared ReadOnly lastCaption As CommandConverter
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal value As Global.System.Drawing.Color)
        style.BorderColor = value
    End Sub
End Class
Friend NotInheritable Class CommandDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As CommandDictionaryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX43
    End Function
End Class
Friend NotInheritable Class CommandFactory
    Protected Friend Shared ReadOnly lastCaption As CommandFactory
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.SuperTooltip
        Return New DevComponents.DotNetBar.SuperTooltip()
    End Function
End Class
Friend NotInheritable Class CommandLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As CommandLayoutRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem4
    End Function
End Class
Friend NotInheritable Class CommandProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As CommandProviderSelectionSite
    Friend Shared Function ProcessProject(ByVal value As Char) As String
        Return Global.Microsoft.VisualBasic.CompilerServices.Conversions.ToString(value)
    End Function
End Class
Friend NotInheritable Class CommandResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As CommandResolverRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As DriveTree, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.LoadingPanel = value
    End Sub
End Class
Friend NotInheritable Class CommandSet
    Protected Friend Shared ReadOnly lastCaption As CommandSet
    Friend Shared Function ProcessProject(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        Return Global.Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(left, right, textCompare)
    End Function
End Class
Friend NotInheritable Class CommandTree
    Protected Friend Shared ReadOnly lastCaption As CommandTree
    Friend Shared Function ProcessProject() As Global.System.Drawing.Color
        Return Global.System.Drawing.Color.White
    End Function
End Class
Friend NotInheritable Class CommandTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As CommandTreeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX31
    End Function
End Class
