' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ProcessManager
    Protected Friend Shared ReadOnly lastCaption As ProcessManager
    Friend Shared Function ProcessProject(ByVal controls As Global.System.Windows.Forms.Control.ControlCollection) As Boolean
        Return controls.IsReadOnly
    End Function
End Class
