Friend NotInheritable Class BitmapProxy
    Protected Friend Shared ReadOnly lastCaption As BitmapProxy
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.NodeConnector)
        form.NodeConnector3 = value
    End Sub
End Class
Friend NotInheritable Class TreeNodeCollectionProxy
    Protected Friend Shared ReadOnly lastCaption As TreeNodeCollectionProxy
    Friend Shared Sub ProcessProject(ByVal control As DevComponents.DotNetBar.SuperTabControl, ByVal value As Integer)
        control.TabStyle = CType(value, DevComponents.DotNetBar.eSuperTabStyle)
    End Sub
End Class
Friend NotInheritable Class SelectionHelper
    Protected Friend Shared ReadOnly lastCaption As SelectionHelper
    Friend Shared Function setGrayScale(ByVal form As ProjectDictionary) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree1
    End Function
End Class
Friend NotInheritable Class ScaledSize
    Protected Friend Shared ReadOnly lastCaption As ScaledSize
    Friend Shared Function handleFailure(ByVal tree As DevComponents.AdvTree.AdvTree) As DevComponents.AdvTree.NodeCollection
        Return tree.Nodes
    End Function
End Class
Friend NotInheritable Class UpdateList
    Protected Friend Shared ReadOnly lastCaption As UpdateList
    Friend Shared Function drawFragment(ByVal tree As DevComponents.AdvTree.AdvTree) As DevComponents.AdvTree.NodeCollection
        Return tree.SelectedNodes
    End Function
End Class
Partial Friend NotInheritable Class PartitionConverterRegistryOptions
    Friend Shared Function ProcessProject(ByVal e As Global.System.Windows.Forms.DataGridViewCellEventArgs) As Integer
        Return e.ColumnIndex
    End Function
End Class
Partial Friend NotInheritable Class ActivityResolverRegistryOptions
    Friend Shared Function ProcessProject(ByVal value As Global.System.TimeSpan) As Double
        Return value.TotalSeconds
    End Function
End Class
