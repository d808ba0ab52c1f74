' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class OutlineCollection
    Protected Friend Shared ReadOnly lastCaption As OutlineCollection
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.NodeConnector)
        form.NodeConnector4 = value
    End Sub
End Class
Friend NotInheritable Class OutlineContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OutlineContextRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.CustomSearchButtonPanel = value
    End Sub
End Class
Friend NotInheritable Class OutlineEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As OutlineEditorSelectionSite
    Friend Shared Function ProcessProject(ByVal control As Global.System.Windows.Forms.Control) As Global.System.Drawing.Image
        Return control.BackgroundImage
    End Function
End Class
Friend NotInheritable Class OutlineEventArgs
    Protected Friend Shared ReadOnly lastCaption As OutlineEventArgs
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabItem)
        form.SuperTabItem2 = value
    End Sub
End Class
Friend NotInheritable Class OutlineInvoker
    Protected Friend Shared ReadOnly lastCaption As OutlineInvoker
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Drawing.Size)
        control.MinimumSize = value
    End Sub
End Class
Friend NotInheritable Class OutlineProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OutlineProviderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX52
    End Function
End Class
Friend NotInheritable Class OutlineRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OutlineRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Beats_Track_1
    End Function
End Class
Friend NotInheritable Class OutlineResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As OutlineResolverSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Horse_Breed
    End Function
End Class
Friend NotInheritable Class OutlineSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OutlineSerializerRegistryOptions
    Friend Shared Function ProcessProject(ByVal message As String) As Global.System.Exception
        Return New Global.System.Exception(message)
    End Function
End Class
Friend NotInheritable Class OutlineSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As OutlineSerializerSelectionSite
    Friend Shared Function ProcessProject(ByVal length As Integer) As WindowStack()
        Return New WindowStack(length - 1) {}
    End Function
End Class
Friend NotInheritable Class OutlineSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As OutlineSetSelectionSite
    Friend Shared Function ProcessProject(ByVal length As Integer) As UInteger()()
        Return New UInteger(length - 1)() {}
    End Function
End Class
Friend NotInheritable Class OutlineStream
    Protected Friend Shared ReadOnly lastCaption As OutlineStream
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabControl
        Return form.SuperTabControl2
    End Function
End Class
