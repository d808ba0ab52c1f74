' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class DeploymentContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DeploymentContextSelectionSite
    Friend Shared Function ProcessProject(ByVal text As String, ByVal index As Integer) As Char
        Return text.Chars(index)
    End Function
End Class

Friend NotInheritable Class DeploymentDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DeploymentDesignerSelectionSite
    Friend Shared Function ProcessProject(ByVal value As Object) As Global.System.Drawing.Image
        Return DirectCast(value, Global.System.Drawing.Image)
    End Function
End Class



Friend NotInheritable Class DeploymentProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeploymentProviderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_GenericInt2
    End Function
End Class

Friend NotInheritable Class DeploymentRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeploymentRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As Global.System.Windows.Forms.NumericUpDown
        Return form.Input_Shops_Purchases_List_1
    End Function
End Class




Friend NotInheritable Class DeploymentSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeploymentSiteRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.TextBoxItem, ByVal color As Global.System.Drawing.Color)
        item.WatermarkColor = color
    End Sub
End Class



Friend NotInheritable Class DeploymentToken
    Protected Friend Shared ReadOnly lastCaption As DeploymentToken
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal allow As Boolean)
        grid.AllowUserToAddRows = allow
    End Sub
End Class

Friend NotInheritable Class DeploymentTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeploymentTypeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Beats_Generic
    End Function
End Class

Friend NotInheritable Class DeploymentTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DeploymentTypeSelectionSite
    Friend Shared Function ProcessProject(ByVal text As String, ByRef result As Single) As Boolean
        Return Single.TryParse(text, result)
    End Function
End Class
