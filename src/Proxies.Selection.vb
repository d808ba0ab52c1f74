' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class Selection
    Protected Friend Shared ReadOnly lastCaption As Selection
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Events
    End Function
End Class
Friend NotInheritable Class SelectionAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SelectionAttributeRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonX)
        form.SearchButton = value
    End Sub
End Class
Friend NotInheritable Class SelectionFactory
    Protected Friend Shared ReadOnly lastCaption As SelectionFactory
    Friend Shared Function ProcessProject(ByVal comboBox As Global.System.Windows.Forms.ComboBox) As Object
        Return comboBox.SelectedItem
    End Function
End Class
Friend NotInheritable Class SelectionLayout
    Protected Friend Shared ReadOnly lastCaption As SelectionLayout
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.SuperTabControl
        Return New DevComponents.DotNetBar.SuperTabControl()
    End Function
End Class
Friend NotInheritable Class SelectionLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SelectionLoaderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Regions
    End Function
End Class
Friend NotInheritable Class SelectionServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SelectionServiceRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As DriveTree, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.MainPanel = value
    End Sub
End Class
Friend NotInheritable Class SelectionSet
    Protected Friend Shared ReadOnly lastCaption As SelectionSet
    Friend Shared Sub ProcessProject(ByVal cells As DevComponents.AdvTree.CellCollection, ByVal cell As DevComponents.AdvTree.Cell)
        cells.Add(cell)
    End Sub
End Class
Friend NotInheritable Class SelectionSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SelectionSetRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As Global.System.Windows.Forms.Timer
        Return form.LoadingPanelTimer
    End Function
End Class
Friend NotInheritable Class SelectionStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As SelectionStreamSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree1
    End Function
End Class
