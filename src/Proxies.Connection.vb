' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class ConnectionCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ConnectionCollectionSelectionSite
    Friend Shared Function ProcessProject(ByVal pair As KeyValuePair(Of String, WindowStack())) As WindowStack()
        Return pair.Value
    End Function
End Class


Friend NotInheritable Class ConnectionInfo
    Protected Friend Shared ReadOnly lastCaption As ConnectionInfo
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.ButtonX
        Return New DevComponents.DotNetBar.ButtonX()
    End Function
End Class




Friend NotInheritable Class ConnectionManager
    Protected Friend Shared ReadOnly lastCaption As ConnectionManager
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem1
    End Function
End Class

Friend NotInheritable Class ConnectionManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConnectionManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal list As List(Of String)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class ConnectionOptions
    Protected Friend Shared ReadOnly lastCaption As ConnectionOptions
    Friend Shared Sub ProcessProject(ByVal node As DevComponents.AdvTree.Node, ByVal value As Object)
        node.Tag = value
    End Sub
End Class

Friend NotInheritable Class ConnectionQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ConnectionQueueSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.LabelX
        Return form.Label_Handling
    End Function
End Class

Friend NotInheritable Class ConnectionResolver
    Protected Friend Shared ReadOnly lastCaption As ConnectionResolver
    Friend Shared Sub DeployPackage(ByVal control As Global.System.Windows.Forms.Control)
        control.SuspendLayout()
    End Sub
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control)
        control.SuspendLayout()
    End Sub
End Class


Friend NotInheritable Class ConnectionSerializer
    Protected Friend Shared ReadOnly lastCaption As ConnectionSerializer
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.ContainerControl, ByVal value As Global.System.Windows.Forms.AutoScaleMode)
        control.AutoScaleMode = value
    End Sub
End Class

Friend NotInheritable Class ConnectionSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConnectionSerializerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX19
    End Function
End Class

Friend NotInheritable Class ConnectionSet
    Protected Friend Shared ReadOnly lastCaption As ConnectionSet
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Events
    End Function
End Class

Friend NotInheritable Class ConnectionSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConnectionSetRegistryOptions
    Friend Shared Function ProcessProject() As Global.System.Text.Encoding
        Return Global.System.Text.Encoding.Unicode
    End Function
End Class

Friend NotInheritable Class ConnectionStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConnectionStackRegistryOptions
    Friend Shared Sub ProcessProject(ByVal strip As DevComponents.DotNetBar.SuperTabStrip, ByVal value As Global.System.Drawing.Font)
        strip.TabFont = value
    End Sub
End Class


Friend NotInheritable Class ConnectionTable
    Protected Friend Shared ReadOnly lastCaption As ConnectionTable
    Friend Shared Sub ProcessProject(ByVal control As DevComponents.DotNetBar.SuperTabControl, ByVal value As Global.System.Drawing.Font)
        control.TabFont = value
    End Sub
End Class

Friend NotInheritable Class ConnectionTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConnectionTokenRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX115
    End Function
End Class

Friend NotInheritable Class ConnectionTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ConnectionTokenSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ComponentTree) As DevComponents.AdvTree.NodeConnector
        Return form.NodeConnector1
    End Function
End Class
