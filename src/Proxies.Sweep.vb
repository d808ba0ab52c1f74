' Call proxies of the obfuscated files (one framework operation each).
Partial Friend NotInheritable Class PaneSerializer
    Friend Shared Sub MoveToId(ByVal table As PaneTable, ByVal node As DevComponents.AdvTree.Node)
        node.HostedControl = table
    End Sub
End Class
