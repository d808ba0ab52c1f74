' Call proxies of the obfuscated files (one framework operation each).


Friend NotInheritable Class NetworkDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkDesignerRegistryOptions
    Friend Shared Function ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem) As DevComponents.DotNetBar.ItemPadding
        Return item.TextPadding
    End Function
End Class




Friend NotInheritable Class NetworkInvoker
    Protected Friend Shared ReadOnly lastCaption As NetworkInvoker
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal value As DevComponents.AdvTree.eView)
        tree.View = value
    End Sub
End Class

Friend NotInheritable Class NetworkLoader
    Protected Friend Shared ReadOnly lastCaption As NetworkLoader
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabItem)
        form.SuperTabItem12 = value
    End Sub
End Class


Friend NotInheritable Class NetworkQueue
    Protected Friend Shared ReadOnly lastCaption As NetworkQueue
    Friend Shared Function ProcessProject(ByVal text As String, ByVal value As String) As Boolean
        Return text.StartsWith(value)
    End Function
End Class

Friend NotInheritable Class NetworkQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkQueueRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX76
    End Function
End Class


Friend NotInheritable Class NetworkSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkSerializerRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.LoadingPanel = value
    End Sub
End Class

Friend NotInheritable Class NetworkService
    Protected Friend Shared ReadOnly lastCaption As NetworkService
    Friend Shared Function ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle) As DevComponents.DotNetBar.ColorEx
        Return style.BackColor1
    End Function
End Class

Friend NotInheritable Class NetworkServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkServiceRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX33
    End Function
End Class

Friend NotInheritable Class NetworkSet
    Protected Friend Shared ReadOnly lastCaption As NetworkSet
    Friend Shared Function ProcessProject(ByVal enumerator As Global.System.Collections.IEnumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
    Friend Shared Function ProcessProject(Of T)(ByRef enumerator As Global.System.Collections.Generic.List(Of T).Enumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByRef enumerator As Global.System.Collections.Generic.Dictionary(Of TKey, TValue).Enumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
End Class

Friend NotInheritable Class NetworkStream
    Protected Friend Shared ReadOnly lastCaption As NetworkStream
    Friend Shared Function ProcessProject(ByVal control As DevComponents.DotNetBar.SuperTabControl) As DevComponents.DotNetBar.SubItemsCollection
        Return control.Tabs
    End Function
End Class

Friend NotInheritable Class NetworkTable
    Protected Friend Shared ReadOnly lastCaption As NetworkTable
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.NodeConnector
        Return form.NodeConnector4
    End Function
End Class



