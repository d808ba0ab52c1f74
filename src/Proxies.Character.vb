Partial Friend NotInheritable Class [Function]
    Friend Shared Sub ProcessProject(ByVal tooltip As Global.DevComponents.DotNetBar.SuperTooltip, ByVal size As Global.System.Drawing.Size)
        tooltip.MinimumTooltipSize = size
    End Sub
End Class

