' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class NetworkAttribute
    Protected Friend Shared ReadOnly lastCaption As NetworkAttribute
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal value As Global.System.Drawing.Image)
        tree.BackgroundImage = value
    End Sub
End Class

Friend NotInheritable Class NetworkDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkDesignerRegistryOptions
    Friend Shared Function ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem) As DevComponents.DotNetBar.ItemPadding
        Return item.TextPadding
    End Function
End Class

Friend NotInheritable Class NetworkFactory
    Protected Friend Shared ReadOnly lastCaption As NetworkFactory
    Friend Shared Function ProcessProject(ByVal form As ClientScope) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_PS_PL
    End Function
End Class

Friend NotInheritable Class NetworkHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkHelperRegistryOptions
    Friend Shared Sub ProcessProject(ByVal list As List(Of Single), ByVal index As Integer, ByVal value As Single)
        list(index) = value
    End Sub
End Class

Friend NotInheritable Class NetworkInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkInfoRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As EditorOptions) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.Control_Bool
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

Friend NotInheritable Class NetworkOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkOptions
    Friend Shared Function ProcessProject(ByVal dictionary As SortedDictionary(Of String, DevComponents.AdvTree.Node)) As Integer
        Return dictionary.Count
    End Function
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

Friend NotInheritable Class NetworkResolver
    Protected Friend Shared ReadOnly lastCaption As NetworkResolver
    Friend Shared Sub ProcessProject(ByVal cell As Global.System.Windows.Forms.DataGridViewCell, ByVal value As Object)
        cell.Value = value
    End Sub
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

Friend NotInheritable Class NetworkTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As NetworkTableRegistryOptions
    Friend Shared Sub ProcessProject(ByVal list As List(Of MemoryType), ByVal item As MemoryType)
        list.Add(item)
    End Sub
End Class

Friend NotInheritable Class NetworkTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As NetworkTableSelectionSite
    Friend Shared Sub ProcessProject(Of T)(ByVal list As List(Of T), ByVal item As T)
        list.Add(item)
    End Sub
End Class

Friend NotInheritable Class NetworkTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As NetworkTreeSelectionSite
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByVal dictionary As Dictionary(Of TKey, TValue), ByVal key As TKey) As TValue
        Return dictionary(key)
    End Function
End Class
