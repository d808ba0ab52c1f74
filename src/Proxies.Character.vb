Partial Friend NotInheritable Class [Function]
    Friend Shared Sub ProcessProject(ByVal tooltip As Global.DevComponents.DotNetBar.SuperTooltip, ByVal size As Global.System.Drawing.Size)
        tooltip.MinimumTooltipSize = size
    End Sub
End Class

Friend NotInheritable Class ImageConverter
    Protected Friend Shared ReadOnly lastCaption As ImageConverter
    Friend Shared Function ProcessProject(ByVal form As ClientScope) As Global.DevComponents.Editors.IntegerInput
        Return form.Input_PS_6
    End Function
End Class
