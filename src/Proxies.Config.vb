' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ConfigAttribute
    Protected Friend Shared ReadOnly lastCaption As ConfigAttribute
    Friend Shared Sub ProcessProject(ByVal list As Global.System.Collections.Generic.List(Of Integer), ByVal index As Integer, ByVal value As Integer)
        list(index) = value
    End Sub
End Class
Friend NotInheritable Class ConfigCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ConfigCollectionSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.PanelEx
        Return form.PanelEx1
    End Function
End Class
Friend NotInheritable Class ConfigHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConfigHelperRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX129
    End Function
End Class
Friend NotInheritable Class ConfigInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConfigInvokerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Vignettes_Camp
    End Function
End Class
Friend NotInheritable Class ConfigListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ConfigListSelectionSite
    Friend Shared Sub ProcessProject(ByRef size As Global.System.Drawing.Size)
        size = New Global.System.Drawing.Size()
    End Sub
End Class
Friend NotInheritable Class ConfigOptions
    Protected Friend Shared ReadOnly lastCaption As ConfigOptions
    Friend Shared Function ProcessProject() As DevComponents.AdvTree.NodeConnector
        Return New DevComponents.AdvTree.NodeConnector()
    End Function
End Class
Friend NotInheritable Class ConfigSerializer
    Protected Friend Shared ReadOnly lastCaption As ConfigSerializer
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle, ByVal value As DevComponents.DotNetBar.eBackgroundImagePosition)
        style.BackgroundImagePosition = value
    End Sub
End Class
Friend NotInheritable Class ConfigSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConfigSerializerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX30
    End Function
End Class
Friend NotInheritable Class ConfigSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConfigSetRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As String)
        item.OnText = value
    End Sub
End Class
