' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class Action
    Protected Friend Shared ReadOnly lastCaption As Action
    Friend Shared Sub ProcessProject(ByVal input As DevComponents.Editors.DoubleInput, ByVal value As Double)
        input.Value = value
    End Sub
End Class
