' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class OptionsDesigner
    Protected Friend Shared ReadOnly lastCaption As OptionsDesigner
    Friend Shared Function ProcessProject(ByVal list As Global.System.Collections.Generic.List(Of Integer)) As Integer
        Return list.Count
    End Function
End Class


Friend NotInheritable Class OptionsDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OptionsDictionaryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.Switch_Beats_3
    End Function
End Class

Friend NotInheritable Class OptionsFactory
    Protected Friend Shared ReadOnly lastCaption As OptionsFactory
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal separator As String)
        tree.PathSeparator = separator
    End Sub
End Class

Friend NotInheritable Class OptionsInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As OptionsInvokerSelectionSite
    Friend Shared Function ProcessProject(ByVal length As Integer) As DevComponents.DotNetBar.SuperTabItem()
        Return New DevComponents.DotNetBar.SuperTabItem(length - 1) {}
    End Function
End Class

Friend NotInheritable Class OptionsLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OptionsLayoutRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX150
    End Function
End Class

Friend NotInheritable Class OptionsListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OptionsListRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Generics_4
    End Function
End Class

Friend NotInheritable Class OptionsLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OptionsLoaderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.MyFavoritesButtonPanel
    End Function
End Class



Friend NotInheritable Class OptionsScope
    Protected Friend Shared ReadOnly lastCaption As OptionsScope
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal mode As Global.System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode)
        grid.ColumnHeadersHeightSizeMode = mode
    End Sub
End Class

Friend NotInheritable Class OptionsService
    Protected Friend Shared ReadOnly lastCaption As OptionsService
    Friend Shared Sub ProcessProject(ByVal tabs As DevComponents.DotNetBar.SuperTabControl, ByVal enabled As Boolean)
        tabs.ReorderTabsEnabled = enabled
    End Sub
End Class


Friend NotInheritable Class OptionsSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OptionsSettingsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX74
    End Function
End Class

Friend NotInheritable Class OptionsSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As OptionsSiteSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Blanket
    End Function
End Class

Friend NotInheritable Class OptionsStack
    Protected Friend Shared ReadOnly lastCaption As OptionsStack
    Friend Shared Function ProcessProject(ByVal box As DevComponents.DotNetBar.TabControlBox) As DevComponents.DotNetBar.BaseItem
        Return box.MenuBox
    End Function
End Class

Friend NotInheritable Class OptionsTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As OptionsTableSelectionSite
    Friend Shared Function ProcessProject(ByVal length As Integer) As DevComponents.DotNetBar.BaseItem()
        Return New DevComponents.DotNetBar.BaseItem(length - 1) {}
    End Function
End Class

Friend NotInheritable Class OptionsTree
    Protected Friend Shared ReadOnly lastCaption As OptionsTree
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal dock As Global.System.Windows.Forms.DockStyle)
        control.Dock = dock
    End Sub
End Class

Friend NotInheritable Class OptionsTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As OptionsTreeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX13
    End Function
End Class

Friend NotInheritable Class OptionsType
    Protected Friend Shared ReadOnly lastCaption As OptionsType
    Friend Shared Sub ProcessProject(ByVal tabs As DevComponents.DotNetBar.SuperTabControl, ByVal index As Integer)
        tabs.SelectedTabIndex = index
    End Sub
End Class
