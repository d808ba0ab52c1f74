' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ToolboxConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolboxConverterRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX77
    End Function
End Class
Friend NotInheritable Class ToolboxEditor
    Protected Friend Shared ReadOnly lastCaption As ToolboxEditor
    Friend Shared Function ProcessProject(ByVal node As DevComponents.AdvTree.Node) As Object
        Return node.Tag
    End Function
End Class
Friend NotInheritable Class ToolboxEventArgs
    Protected Friend Shared ReadOnly lastCaption As ToolboxEventArgs
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal value As Boolean)
        grid.AllowUserToDeleteRows = value
    End Sub
End Class
Friend NotInheritable Class ToolboxEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ToolboxEventArgsSelectionSite
    Friend Shared Function ProcessProject() As Global.System.RuntimeTypeHandle
        Return GetType(PathEditor).TypeHandle
    End Function
End Class
Friend NotInheritable Class ToolboxFactory
    Protected Friend Shared ReadOnly lastCaption As ToolboxFactory
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal value As Global.System.Drawing.Color)
        style.BorderColor2 = value
    End Sub
End Class
Friend NotInheritable Class ToolboxInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolboxInvokerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX133
    End Function
End Class
Friend NotInheritable Class ToolboxQueue
    Protected Friend Shared ReadOnly lastCaption As ToolboxQueue
    Friend Shared Function ProcessProject() As Global.System.Drawing.Color
        Return Global.System.Drawing.Color.White
    End Function
End Class
Friend NotInheritable Class ToolboxQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolboxQueueRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem9
    End Function
End Class
Friend NotInheritable Class ToolboxRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolboxRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As DriveTree, ByVal value As DevComponents.DotNetBar.Controls.RichTextBoxEx)
        form.TextBox_Message = value
    End Sub
End Class
Friend NotInheritable Class ToolboxScope
    Protected Friend Shared ReadOnly lastCaption As ToolboxScope
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.NumericUpDown, ByVal value As Decimal)
        control.Maximum = value
    End Sub
End Class
Friend NotInheritable Class ToolboxStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ToolboxStreamRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Shops_Main_4
    End Function
End Class
Friend NotInheritable Class ToolboxTree
    Protected Friend Shared ReadOnly lastCaption As ToolboxTree
    Friend Shared Sub ProcessProject(ByVal panel As DevComponents.DotNetBar.SuperTabControlPanel, ByVal value As Global.System.Windows.Forms.DockStyle)
        panel.Dock = value
    End Sub
End Class
