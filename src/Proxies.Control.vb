' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ControlCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ControlCollectionRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonItem
        Return form.TopPostersButton
    End Function
End Class
Friend NotInheritable Class ControlContext
    Protected Friend Shared ReadOnly lastCaption As ControlContext
    Friend Shared Function ProcessProject(ByVal items As Global.System.Windows.Forms.ComboBox.ObjectCollection, ByVal index As Integer) As Object
        Return items(index)
    End Function
End Class
Friend NotInheritable Class ControlInfo
    Protected Friend Shared ReadOnly lastCaption As ControlInfo
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem11
    End Function
End Class
Friend NotInheritable Class ControlOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ControlOptionsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As DriveStream) As DevComponents.DotNetBar.SuperTooltip
        Return form.SuperTooltip
    End Function
End Class
Friend NotInheritable Class ControlServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ControlServiceRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX122
    End Function
End Class
Friend NotInheritable Class ControlSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ControlSettingsRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As DriveTree, ByVal value As DevComponents.DotNetBar.ButtonX)
        form.Button_Submit = value
    End Sub
End Class
Friend NotInheritable Class ControlSite
    Protected Friend Shared ReadOnly lastCaption As ControlSite
    Friend Shared Sub ProcessProject(ByVal items As Global.System.Windows.Forms.ComboBox.ObjectCollection)
        items.Clear()
    End Sub
End Class
