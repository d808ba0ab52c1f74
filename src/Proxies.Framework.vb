' Call proxies of the obfuscated files (one framework operation each) whose class names are also framework
' type names. Nothing else in the program uses these names unqualified, except Control: its proxy is ControlProxy.
Friend NotInheritable Class Process
    Protected Friend Shared ReadOnly lastCaption As Process
    Friend Shared Sub ProcessProject(ByVal target As Global.System.Windows.Forms.Control, ByVal role As Global.System.Windows.Forms.AccessibleRole)
        target.AccessibleRole = role
    End Sub
End Class

Friend NotInheritable Class ControlProxy
    Protected Friend Shared ReadOnly lastCaption As ControlProxy
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal value As Boolean)
        tree.MultiSelect = value
    End Sub
End Class

Friend NotInheritable Class ControlEventArgs
    Protected Friend Shared ReadOnly lastCaption As ControlEventArgs
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.PanelEx
        Return New DevComponents.DotNetBar.PanelEx()
    End Function
End Class

