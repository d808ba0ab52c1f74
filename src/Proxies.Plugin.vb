' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class PluginAttribute
    Protected Friend Shared ReadOnly lastCaption As PluginAttribute
    Friend Shared Function ProcessProject(ByVal str0 As String, ByVal str1 As String, ByVal str2 As String, ByVal str3 As String) As String
        Return String.Concat(str0, str1, str2, str3)
    End Function
End Class

Friend NotInheritable Class PluginAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PluginAttributeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX111
    End Function
End Class

Friend NotInheritable Class PluginAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PluginAttributeSelectionSite
    Friend Shared Sub ProcessProject(ByVal form As ComponentTree, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.Panel_Main = value
    End Sub
End Class

Friend NotInheritable Class PluginCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As PluginCollectionSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As Global.System.Windows.Forms.PictureBox
        Return form.PictureBox_SPEED
    End Function
End Class

Friend NotInheritable Class PluginEditor
    Protected Friend Shared ReadOnly lastCaption As PluginEditor
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal visible As Boolean)
        grid.RowHeadersVisible = visible
    End Sub
End Class




Friend NotInheritable Class PluginList
    Protected Friend Shared ReadOnly lastCaption As PluginList
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Contributions
    End Function
End Class



Friend NotInheritable Class PluginSerializer
    Protected Friend Shared ReadOnly lastCaption As PluginSerializer
    Friend Shared Function ProcessProject() As DevComponents.Editors.ComboItem
        Return New DevComponents.Editors.ComboItem()
    End Function
End Class



Friend NotInheritable Class PluginStream
    Protected Friend Shared ReadOnly lastCaption As PluginStream
    Friend Shared Function ProcessProject(ByVal control As Global.System.Windows.Forms.Control) As String
        Return control.Text
    End Function
End Class

Friend NotInheritable Class PluginStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PluginStreamRegistryOptions
    Friend Shared Function ProcessProject() As String
        Return Global.System.IO.Path.GetTempFileName()
    End Function
End Class

Friend NotInheritable Class PluginToken
    Protected Friend Shared ReadOnly lastCaption As PluginToken
    Friend Shared Sub ProcessProject(ByVal style As Global.System.Windows.Forms.DataGridViewCellStyle, ByVal color As Global.System.Drawing.Color)
        style.SelectionBackColor = color
    End Sub
End Class

Friend NotInheritable Class PluginTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PluginTypeRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As MultipartForm, ByVal name As String, ByVal value As String)
        form.SetField(name, value)
    End Sub
End Class
