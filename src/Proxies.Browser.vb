' Call proxies of the PC save browser (one framework operation each).


Friend NotInheritable Class DatabaseProvider
    Protected Friend Shared ReadOnly lastCaption As DatabaseProvider
    Friend Shared Sub ProcessProject(ByVal nodes As DevComponents.AdvTree.NodeCollection)
        nodes.Clear()
    End Sub
End Class



Friend NotInheritable Class ResourceInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ResourceInfoSelectionSite
    Friend Shared Function ProcessProject(ByVal length As Integer) As String()
        Return New String(length - 1) {}
    End Function
End Class

Friend NotInheritable Class ResourceStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ResourceStackSelectionSite
    Friend Shared Function ProcessProject(ByVal length As Integer) As Char()
        Return New Char(length - 1) {}
    End Function
End Class


Friend NotInheritable Class TreeNodeHelper
    Protected Friend Shared ReadOnly lastCaption As TreeNodeHelper
    Friend Shared Function ProcessProject() As Global.System.Collections.Generic.List(Of DevComponents.AdvTree.Node)
        Return New Global.System.Collections.Generic.List(Of DevComponents.AdvTree.Node)()
    End Function
End Class

Friend NotInheritable Class WindowScope
    Protected Friend Shared ReadOnly lastCaption As WindowScope
    Friend Shared Function ProcessProject(ByVal text As String) As Integer
        Return text.Length
    End Function
End Class

' Members of shell classes that other files call as well (the shells themselves are in their
' group files).

Partial NotInheritable Class AssemblyCollection
    Friend Shared Function DeployPackage(ByVal text As String, ByVal separators As Char()) As String()
        Return text.Split(separators)
    End Function
End Class

Partial NotInheritable Class AssemblyManager
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Boolean)
        control.Visible = value
    End Sub
End Class

Partial Friend NotInheritable Class QueueManager
    Friend Shared Sub ProcessProject(ByVal list As Global.System.Collections.Generic.List(Of String), ByVal item As String)
        list.Add(item)
    End Sub
End Class
