' Call proxies of the obfuscated files (one framework operation each).

Partial Friend NotInheritable Class ResourceCollection
    Friend Shared Sub UpdateStatus(ByVal control As Global.System.Windows.Forms.Control, ByVal busy As Boolean)
        control.UseWaitCursor = busy
    End Sub
End Class
