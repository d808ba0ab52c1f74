' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class MemoryDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MemoryDesignerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX63
    End Function
End Class
Friend NotInheritable Class MemoryHelper
    Protected Friend Shared ReadOnly lastCaption As MemoryHelper
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.ElementStyle
        Return form.ElementStyle3
    End Function
End Class
Friend NotInheritable Class MemoryListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MemoryListRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX151
    End Function
End Class
Friend NotInheritable Class MemoryManager
    Protected Friend Shared ReadOnly lastCaption As MemoryManager
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.SuperTabItem
        Return New DevComponents.DotNetBar.SuperTabItem()
    End Function
End Class
Friend NotInheritable Class MemoryResolver
    Protected Friend Shared ReadOnly lastCaption As MemoryResolver
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.ElementStyle
        Return form.ElementStyle1
    End Function
End Class
Friend NotInheritable Class MemoryService
    Protected Friend Shared ReadOnly lastCaption As MemoryService
    Friend Shared Function ProcessProject(ByVal items As Global.System.Collections.IEnumerable) As Global.System.Collections.IEnumerator
        Return items.GetEnumerator()
    End Function
End Class
Friend NotInheritable Class MemorySettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MemorySettingsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX124
    End Function
End Class
Friend NotInheritable Class MemoryTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MemoryTableRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_GenericInt1
    End Function
End Class
Friend NotInheritable Class MemoryTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MemoryTokenRegistryOptions
    Friend Shared Function ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem) As Boolean
        Return item.Value
    End Function
End Class
