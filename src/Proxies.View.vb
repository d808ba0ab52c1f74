' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class ViewAttribute
    Protected Friend Shared ReadOnly lastCaption As ViewAttribute
    Friend Shared Function ProcessProject(ByVal tooltip As DevComponents.DotNetBar.SuperTooltip, ByVal component As Global.System.ComponentModel.IComponent) As DevComponents.DotNetBar.SuperTooltipInfo
        Return tooltip.GetSuperTooltip(component)
    End Function
End Class

Friend NotInheritable Class ViewAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ViewAttributeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX82
    End Function
End Class

Friend NotInheritable Class ViewCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ViewCollectionRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As Global.System.Windows.Forms.NumericUpDown
        Return form.Input_Deed_UniqueHashID
    End Function
End Class

Friend NotInheritable Class ViewContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ViewContextRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX116
    End Function
End Class

Friend NotInheritable Class ViewContextSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ViewContextSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ComponentTree) As DevComponents.DotNetBar.ElementStyle
        Return form.ElementStyle1
    End Function
End Class

Friend NotInheritable Class ViewDesigner
    Protected Friend Shared ReadOnly lastCaption As ViewDesigner
    Friend Shared Sub ProcessProject(ByVal info As DevComponents.DotNetBar.SuperTooltipInfo, ByVal value As String)
        info.BodyText = value
    End Sub
End Class

Friend NotInheritable Class ViewEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ViewEditorRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As Global.System.Drawing.Color)
        item.OffBackColor = value
    End Sub
End Class

Friend NotInheritable Class ViewInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ViewInfoRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX85
    End Function
End Class




Friend NotInheritable Class ViewScope
    Protected Friend Shared ReadOnly lastCaption As ViewScope
    Friend Shared Function ProcessProject(ByVal items As Global.System.Windows.Forms.ComboBox.ObjectCollection) As Integer
        Return items.Count
    End Function
End Class


Friend NotInheritable Class ViewSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ViewSetRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX44
    End Function
End Class

Friend NotInheritable Class ViewSite
    Protected Friend Shared ReadOnly lastCaption As ViewSite
    Friend Shared Function ProcessProject(ByVal text As String, ByRef result As Integer) As Boolean
        Return Integer.TryParse(text, result)
    End Function
End Class

Friend NotInheritable Class ViewStack
    Protected Friend Shared ReadOnly lastCaption As ViewStack
    Friend Shared Function ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem) As DevComponents.DotNetBar.SubItemsCollection
        Return item.SubItems
    End Function
End Class

Friend NotInheritable Class ViewStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ViewStackRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Herbs
    End Function
End Class

Friend NotInheritable Class ViewTree
    Protected Friend Shared ReadOnly lastCaption As ViewTree
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Windows.Forms.ImageLayout)
        control.BackgroundImageLayout = value
    End Sub
End Class

Friend NotInheritable Class ViewTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ViewTreeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX6
    End Function
End Class
