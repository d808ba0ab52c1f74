' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ComponentDictionary
    Protected Friend Shared ReadOnly lastCaption As ComponentDictionary
    Friend Shared Function ProcessProject(ByVal container As Global.System.ComponentModel.IContainer) As Global.System.Windows.Forms.Timer
        Return New Global.System.Windows.Forms.Timer(container)
    End Function
End Class
Friend NotInheritable Class ComponentList
    Protected Friend Shared ReadOnly lastCaption As ComponentList
    Friend Shared Function ProcessProject() As Global.System.Drawing.Color
        Return Global.System.Drawing.Color.Transparent
    End Function
End Class
Friend NotInheritable Class ComponentListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ComponentListRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem2
    End Function
End Class
Friend NotInheritable Class ComponentQueue
    Protected Friend Shared ReadOnly lastCaption As ComponentQueue
    Friend Shared Sub ProcessProject(ByVal rows As Global.System.Windows.Forms.DataGridViewRowCollection)
        rows.Clear()
    End Sub
End Class
Friend NotInheritable Class ComponentResolver
    Protected Friend Shared ReadOnly lastCaption As ComponentResolver
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal node As DevComponents.AdvTree.Node, ByVal action As DevComponents.AdvTree.eTreeAction)
        tree.SelectNode(node, action)
    End Sub
End Class
Friend NotInheritable Class ComponentSerializer
    Protected Friend Shared ReadOnly lastCaption As ComponentSerializer
    Friend Shared Sub ProcessProject(ByVal component As Object)
        CType(component, Global.System.ComponentModel.ISupportInitialize).BeginInit()
    End Sub
End Class
Friend NotInheritable Class ComponentStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ComponentStreamRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.Panel_Host = value
    End Sub
End Class
Friend NotInheritable Class ComponentToken
    Protected Friend Shared ReadOnly lastCaption As ComponentToken
    Friend Shared Function ProcessProject(ByVal client As Global.System.Net.WebClient, ByVal address As String) As String
        Return client.DownloadString(address)
    End Function
End Class
Friend NotInheritable Class ComponentTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ComponentTreeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_DeedPacked
    End Function
End Class
Friend NotInheritable Class ComponentTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ComponentTreeSelectionSite
    Friend Shared Function ProcessProject(ByVal cell As DevComponents.AdvTree.Cell) As Boolean
        Return cell.Checked
    End Function
End Class
Friend NotInheritable Class ComponentTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ComponentTypeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX146
    End Function
End Class
