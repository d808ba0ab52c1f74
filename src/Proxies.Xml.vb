' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class XmlFileAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As XmlFileAttributeRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As Global.System.Windows.Forms.Timer)
        form.LoadingPanelTimer = value
    End Sub
End Class
Friend NotInheritable Class XmlFileContext
    Protected Friend Shared ReadOnly lastCaption As XmlFileContext
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem8
    End Function
End Class
Friend NotInheritable Class XmlFileDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As XmlFileDictionaryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.Switch_Beats_4
    End Function
End Class
Friend NotInheritable Class XmlFileFactory
    Protected Friend Shared ReadOnly lastCaption As XmlFileFactory
    Friend Shared Sub ProcessProject(ByVal column As Global.System.Windows.Forms.DataGridViewColumn, ByVal value As Global.System.Windows.Forms.DataGridViewColumnSortMode)
        column.SortMode = value
    End Sub
End Class
Friend NotInheritable Class XmlFileHelper
    Protected Friend Shared ReadOnly lastCaption As XmlFileHelper
    Friend Shared Sub ProcessProject(ByVal box As Global.System.Windows.Forms.PictureBox, ByVal value As Global.System.Windows.Forms.PictureBoxSizeMode)
        box.SizeMode = value
    End Sub
End Class
Friend NotInheritable Class XmlFileInvoker
    Protected Friend Shared ReadOnly lastCaption As XmlFileInvoker
    Friend Shared Sub ProcessProject(ByVal button As DevComponents.DotNetBar.ButtonX, ByVal value As Global.System.Drawing.Color)
        button.TextColor = value
    End Sub
End Class
Friend NotInheritable Class XmlFileList
    Protected Friend Shared ReadOnly lastCaption As XmlFileList
    Friend Shared Function ProcessProject(ByVal panel As DevComponents.DotNetBar.PanelEx) As DevComponents.DotNetBar.ItemStyle
        Return panel.Style
    End Function
End Class
Friend NotInheritable Class XmlFileListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As XmlFileListRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX36
    End Function
End Class
Friend NotInheritable Class XmlFileManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As XmlFileManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX87
    End Function
End Class
Friend NotInheritable Class XmlFileProvider
    Protected Friend Shared ReadOnly lastCaption As XmlFileProvider
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.Controls.RichTextBoxEx
        Return New DevComponents.DotNetBar.Controls.RichTextBoxEx()
    End Function
End Class
Friend NotInheritable Class XmlFileProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As XmlFileProviderSelectionSite
    Friend Shared Sub ProcessProject(ByVal list As Global.System.Collections.Generic.List(Of Global.System.Exception), ByVal item As Global.System.Exception)
        list.Add(item)
    End Sub
End Class
Friend NotInheritable Class XmlFileRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As XmlFileRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As Global.System.Drawing.Color)
        item.SwitchBorderColor = value
    End Sub
End Class
Friend NotInheritable Class XmlFileSerializer
    Protected Friend Shared ReadOnly lastCaption As XmlFileSerializer
    Friend Shared Sub ProcessProject(ByVal form As Global.System.Windows.Forms.Form, ByVal value As Global.System.Windows.Forms.DialogResult)
        form.DialogResult = value
    End Sub
End Class
Friend NotInheritable Class XmlFileSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As XmlFileSiteRegistryOptions
    Friend Shared Sub ProcessProject(ByVal e As Global.System.Windows.Forms.KeyEventArgs, ByVal value As Boolean)
        e.SuppressKeyPress = value
    End Sub
End Class
Friend NotInheritable Class XmlFileStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As XmlFileStackSelectionSite
    Friend Shared Sub ProcessProject(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of WindowStack, Global.System.Collections.Generic.SortedDictionary(Of WindowStack, WindowStack())), ByVal key As WindowStack, ByVal value As Global.System.Collections.Generic.SortedDictionary(Of WindowStack, WindowStack()))
        dictionary.Add(key, value)
    End Sub
End Class
