' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class Template
    Protected Friend Shared ReadOnly lastCaption As Template
    Friend Shared Function ProcessProject(ByVal form As VectorService) As DevComponents.DotNetBar.LabelX
        Return form.Label_ProgressTop
    End Function
End Class
Friend NotInheritable Class TemplateAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As TemplateAttributeSelectionSite
    Friend Shared Sub ProcessProject(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of WindowStack, WindowStack()))
        dictionary.Clear()
    End Sub
End Class
Friend NotInheritable Class TemplateDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TemplateDictionaryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX97
    End Function
End Class
Friend NotInheritable Class TemplateFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As TemplateFactorySelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.LabelX
        Return form.Label_Speed
    End Function
End Class
Friend NotInheritable Class TemplateHelper
    Protected Friend Shared ReadOnly lastCaption As TemplateHelper
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Purchases
    End Function
End Class
Friend NotInheritable Class TemplateList
    Protected Friend Shared ReadOnly lastCaption As TemplateList
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.ElementStyle)
        form.ElementStyle3 = value
    End Sub
End Class
Friend NotInheritable Class TemplateLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TemplateLoaderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX123
    End Function
End Class
Friend NotInheritable Class TemplateManager
    Protected Friend Shared ReadOnly lastCaption As TemplateManager
    Friend Shared Function ProcessProject(ByVal value As String) As Boolean
        Return String.IsNullOrEmpty(value)
    End Function
End Class
Friend NotInheritable Class TemplateManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TemplateManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX103
    End Function
End Class
Friend NotInheritable Class TemplateProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TemplateProviderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX149
    End Function
End Class
Friend NotInheritable Class TemplateScope
    Protected Friend Shared ReadOnly lastCaption As TemplateScope
    Friend Shared Function ProcessProject(ByVal value As String, ByVal suffix As String) As Boolean
        Return value.EndsWith(suffix)
    End Function
End Class
Friend NotInheritable Class TemplateSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TemplateSiteRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX66
    End Function
End Class
Friend NotInheritable Class TemplateTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TemplateTokenRegistryOptions
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class TemplateTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TemplateTreeRegistryOptions
    Friend Shared Sub ProcessProject(ByVal padding As DevComponents.DotNetBar.ItemPadding, ByVal value As Integer)
        padding.Right = value
    End Sub
End Class
