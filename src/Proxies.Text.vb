' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class TextFile
    Protected Friend Shared ReadOnly lastCaption As TextFile
    Friend Shared Function ProcessProject(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Global.System.Drawing.Color
        Return Global.System.Drawing.Color.FromArgb(red, green, blue)
    End Function
End Class
Friend NotInheritable Class TextFileAttribute
    Protected Friend Shared ReadOnly lastCaption As TextFileAttribute
    Friend Shared Function ProcessProject(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of WindowStack, DevComponents.AdvTree.Node)) As Global.System.Collections.Generic.SortedDictionary(Of WindowStack, DevComponents.AdvTree.Node).Enumerator
        Return dictionary.GetEnumerator()
    End Function
End Class
Friend NotInheritable Class TextFileDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As TextFileDesignerSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Saddlebags
    End Function
End Class
Friend NotInheritable Class TextFileEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As TextFileEditorSelectionSite
    Friend Shared Function ProcessProject() As Global.System.Text.Encoding
        Return Global.System.Text.Encoding.BigEndianUnicode
    End Function
End Class
Friend NotInheritable Class TextFileHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TextFileHelperRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.DoubleInput
        Return form.Input_Beats_UsedLocations_3
    End Function
End Class
Friend NotInheritable Class TextFileProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TextFileProviderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX55
    End Function
End Class
Friend NotInheritable Class TextFileQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As TextFileQueueSelectionSite
    Friend Shared Function ProcessProject(ByVal form As AspectType) As DevComponents.DotNetBar.ButtonX
        Return form.ThisUsersFilesButton
    End Function
End Class
Friend NotInheritable Class TextFileRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TextFileRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX21
    End Function
End Class
Friend NotInheritable Class TextFileResolver
    Protected Friend Shared ReadOnly lastCaption As TextFileResolver
    Friend Shared Sub ProcessProject(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of WindowStack, DevComponents.AdvTree.Node), ByVal key As WindowStack, ByVal value As DevComponents.AdvTree.Node)
        dictionary.Add(key, value)
    End Sub
End Class
Friend NotInheritable Class TextFileScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TextFileScopeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.OptionsPanel
    End Function
End Class
Friend NotInheritable Class TextFileSettings
    Protected Friend Shared ReadOnly lastCaption As TextFileSettings
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabControlPanel
        Return form.SuperTabControlPanel4
    End Function
End Class
Friend NotInheritable Class TextFileSite
    Protected Friend Shared ReadOnly lastCaption As TextFileSite
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal value As DevComponents.DotNetBar.eCornerType)
        style.CornerType = value
    End Sub
End Class
Friend NotInheritable Class TextFileSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As TextFileSiteRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem8
    End Function
End Class
Friend NotInheritable Class TextFileToken
    Protected Friend Shared ReadOnly lastCaption As TextFileToken
    Friend Shared Function ProcessProject(ByVal control As Global.System.Windows.Forms.Control) As Object
        Return control.Tag
    End Function
End Class
