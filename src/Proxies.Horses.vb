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
