' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class MenuCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuCollectionRegistryOptions
    Friend Shared Function ProcessProject() As Global.System.Collections.Generic.List(Of Global.System.Drawing.Image)
        Return New Global.System.Collections.Generic.List(Of Global.System.Drawing.Image)()
    End Function
End Class
Friend NotInheritable Class MenuContext
    Protected Friend Shared ReadOnly lastCaption As MenuContext
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class
Friend NotInheritable Class MenuDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuDesignerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX124
    End Function
End Class
Friend NotInheritable Class MenuDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuDictionaryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX69
    End Function
End Class
Friend NotInheritable Class MenuInvoker
    Protected Friend Shared ReadOnly lastCaption As MenuInvoker
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabItem)
        form.SuperTabItem11 = value
    End Sub
End Class
Friend NotInheritable Class MenuItemAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuItemAttributeRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As String)
        item.OffText = value
    End Sub
End Class
Friend NotInheritable Class MenuItemDesigner
    Protected Friend Shared ReadOnly lastCaption As MenuItemDesigner
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class MenuItemInvoker
    Protected Friend Shared ReadOnly lastCaption As MenuItemInvoker
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As String)
        control.Text = value
    End Sub
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.ComboBox, ByVal value As DevComponents.Editors.ComboItem)
        control.SelectedItem = value
    End Sub
End Class
Friend NotInheritable Class MenuItemLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuItemLayoutRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX123
    End Function
End Class
Friend NotInheritable Class MenuItemList
    Protected Friend Shared ReadOnly lastCaption As MenuItemList
    Friend Shared Sub ProcessProject(ByVal dataGridView As Global.System.Windows.Forms.DataGridView, ByVal value As Global.System.Drawing.Color)
        dataGridView.GridColor = value
    End Sub
End Class
Friend NotInheritable Class MenuItemSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As MenuItemSetSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.LabelX
        Return form.Label_Acceleration
    End Function
End Class
Friend NotInheritable Class MenuItemSettings
    Protected Friend Shared ReadOnly lastCaption As MenuItemSettings
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal value As Global.System.Drawing.Size)
        tree.TileSize = value
    End Sub
End Class
Friend NotInheritable Class MenuItemSite
    Protected Friend Shared ReadOnly lastCaption As MenuItemSite
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As T()
        Return list.ToArray()
    End Function
End Class
Friend NotInheritable Class MenuItemSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuItemSiteRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonItem)
        form.MostDownloadedButton = value
    End Sub
End Class
Friend NotInheritable Class MenuItemStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuItemStreamRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX73
    End Function
End Class
Friend NotInheritable Class MenuItemToken
    Protected Friend Shared ReadOnly lastCaption As MenuItemToken
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabControlPanel
        Return form.SuperTabControlPanel11
    End Function
End Class
Friend NotInheritable Class MenuItemTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuItemTreeRegistryOptions
    Friend Shared Sub ProcessProject(ByVal strip As DevComponents.DotNetBar.SuperTabStrip, ByVal value As Global.System.Drawing.Font)
        strip.SelectedTabFont = value
    End Sub
End Class
Friend NotInheritable Class MenuLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As MenuLoaderSelectionSite
    Friend Shared Sub ProcessProject(Of TKey, TValue)(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of TKey, TValue), ByVal key As TKey, ByVal value As TValue)
        dictionary.Add(key, value)
    End Sub
End Class
Friend NotInheritable Class MenuQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuQueueRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.Controls.DataGridViewX
        Return form.DataGridView
    End Function
End Class
Friend NotInheritable Class MenuSerializer
    Protected Friend Shared ReadOnly lastCaption As MenuSerializer
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal value As Global.System.Drawing.Color)
        style.TextColor = value
    End Sub
End Class
Friend NotInheritable Class MenuSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MenuSettingsRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As Global.System.Windows.Forms.PictureBox)
        form.ClosePictureBox = value
    End Sub
End Class
Friend NotInheritable Class MenuSite
    Protected Friend Shared ReadOnly lastCaption As MenuSite
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SuperTabItem, ByVal value As Global.System.Drawing.Font)
        item.TabFont = value
    End Sub
End Class
Friend NotInheritable Class MenuStream
    Protected Friend Shared ReadOnly lastCaption As MenuStream
    Friend Shared Function ProcessProject(ByVal textBox As DevComponents.DotNetBar.Controls.RichTextBoxEx) As DevComponents.DotNetBar.ElementStyle
        Return textBox.BackgroundStyle
    End Function
End Class
