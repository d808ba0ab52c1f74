' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class LineCollection
    Protected Friend Shared ReadOnly lastCaption As LineCollection
    Friend Shared Sub ProcessProject(ByVal nodes As DevComponents.AdvTree.NodeCollection, ByVal items As DevComponents.AdvTree.Node())
        nodes.AddRange(items)
    End Sub
End Class
Friend NotInheritable Class LineContext
    Protected Friend Shared ReadOnly lastCaption As LineContext
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Drawing.Size)
        control.ClientSize = value
    End Sub
End Class
Friend NotInheritable Class LineContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As LineContextRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX25
    End Function
End Class
Friend NotInheritable Class LineConverter
    Protected Friend Shared ReadOnly lastCaption As LineConverter
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.NodeConnector)
        form.NodeConnector7 = value
    End Sub
End Class
Friend NotInheritable Class LineFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As LineFactoryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX100
    End Function
End Class
Friend NotInheritable Class LineInfo
    Protected Friend Shared ReadOnly lastCaption As LineInfo
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Windows.Forms.Padding)
        control.Margin = value
    End Sub
    Friend Shared Sub DeployPackage(ByVal form As FunctionStream, ByVal value As Global.System.Windows.Forms.Padding)
        form.Padding = value
    End Sub
End Class
Friend NotInheritable Class LineLayout
    Protected Friend Shared ReadOnly lastCaption As LineLayout
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Windows.Forms.Cursor)
        control.Cursor = value
    End Sub
End Class
Friend NotInheritable Class LineListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As LineListRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX106
    End Function
End Class
Friend NotInheritable Class LineManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As LineManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX51
    End Function
End Class
Friend NotInheritable Class LineOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As LineOptionsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Shops
    End Function
End Class
Friend NotInheritable Class LineRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As LineRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Generics_1
    End Function
End Class
Friend NotInheritable Class LineSet
    Protected Friend Shared ReadOnly lastCaption As LineSet
    Friend Shared Function ProcessProject(ByVal fileSystem As Global.Microsoft.VisualBasic.MyServices.FileSystemProxy, ByVal file As String) As Boolean
        Return fileSystem.FileExists(file)
    End Function
End Class
Friend NotInheritable Class LineSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As LineSetRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX98
    End Function
End Class
Friend NotInheritable Class LineSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As LineSiteRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As EmulatorSite) As DevComponents.DotNetBar.ButtonItem
        Return form.Honor_ButtonItem
    End Function
End Class
Friend NotInheritable Class LineTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As LineTreeSelectionSite
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As T()
        Return list.ToArray()
    End Function
End Class
Friend NotInheritable Class LineType
    Protected Friend Shared ReadOnly lastCaption As LineType
    Friend Shared Function ProcessProject(ByVal comboBox As Global.System.Windows.Forms.ComboBox) As Integer
        Return comboBox.SelectedIndex
    End Function
End Class
