' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class Database
    Protected Friend Shared ReadOnly lastCaption As Database
    Friend Shared Sub ProcessProject(ByVal tooltip As DevComponents.DotNetBar.SuperTooltip, ByVal enabled As Boolean)
        tooltip.Enabled = enabled
    End Sub
End Class


Friend NotInheritable Class DatabaseDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DatabaseDesignerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX161
    End Function
End Class



Friend NotInheritable Class DatabaseEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DatabaseEventArgsSelectionSite
    Friend Shared Function ProcessProject(ByVal value As Object) As WindowStack
        Return DirectCast(value, WindowStack)
    End Function
End Class

Friend NotInheritable Class DatabaseFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DatabaseFactoryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX128
    End Function
End Class

Friend NotInheritable Class DatabaseHelper
    Protected Friend Shared ReadOnly lastCaption As DatabaseHelper
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabControlPanel
        Return form.SuperTabControlPanel8
    End Function
End Class

Friend NotInheritable Class DatabaseInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DatabaseInfoRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.LabelItem, ByVal value As Integer)
        item.PaddingBottom = value
    End Sub
End Class

Friend NotInheritable Class DatabaseManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DatabaseManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX134
    End Function
End Class

Friend NotInheritable Class DatabaseQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DatabaseQueueSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Sex
    End Function
End Class



Friend NotInheritable Class DatabaseServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DatabaseServiceRegistryOptions
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class DatabaseSet
    Protected Friend Shared ReadOnly lastCaption As DatabaseSet
    Friend Shared Function ProcessProject(ByVal value As Double) As String
        Return Global.Microsoft.VisualBasic.CompilerServices.Conversions.ToString(value)
    End Function
End Class


Friend NotInheritable Class DatabaseSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DatabaseSiteRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX121
    End Function
End Class


Friend NotInheritable Class DatabaseToken
    Protected Friend Shared ReadOnly lastCaption As DatabaseToken
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem3
    End Function
End Class

