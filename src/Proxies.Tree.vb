' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class TreeNodeConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TreeNodeConverterRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As EmulatorSite) As Global.System.Windows.Forms.PictureBox
        Return form.PictureBox
    End Function
End Class
Friend NotInheritable Class TreeNodeFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TreeNodeFactoryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Regions_CampConv
    End Function
End Class
Friend NotInheritable Class TreeNodeInfo
    Protected Friend Shared ReadOnly lastCaption As TreeNodeInfo
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal anchor As Global.System.Windows.Forms.AnchorStyles)
        control.Anchor = anchor
    End Sub
End Class
Friend NotInheritable Class TreeNodeManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TreeNodeManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Main_7
    End Function
End Class
Friend NotInheritable Class TreeNodeManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As TreeNodeManagerSelectionSite
    Friend Shared Function ProcessProject(ByVal items As Global.System.Collections.IEnumerable) As Global.System.Collections.IEnumerator
        Return items.GetEnumerator()
    End Function
End Class
Friend NotInheritable Class TreeNodeSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As TreeNodeSerializerSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As Global.System.Windows.Forms.PictureBox
        Return form.PictureBox_MOUNT
    End Function
End Class
Friend NotInheritable Class TreeNodeSettings
    Protected Friend Shared ReadOnly lastCaption As TreeNodeSettings
    Friend Shared Function DeployPackage(ByVal control As Global.System.Windows.Forms.Control) As Global.System.Windows.Forms.Control.ControlCollection
        Return control.Controls
    End Function
    Friend Shared Function ProcessProject(ByVal form As Global.System.Windows.Forms.Control) As Global.System.Windows.Forms.Control.ControlCollection
        Return form.Controls
    End Function
End Class
Friend NotInheritable Class TreeNodeSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TreeNodeSettingsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX42
    End Function
End Class
Friend NotInheritable Class TreeNodeStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TreeNodeStackRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX110
    End Function
End Class
