' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class ResourceCollection
    Protected Friend Shared ReadOnly lastCaption As ResourceCollection
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal enabled As Boolean)
        control.Enabled = enabled
    End Sub
End Class


Friend NotInheritable Class ResourceEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ResourceEditorRegistryOptions
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As T()
        Return list.ToArray()
    End Function
End Class

Friend NotInheritable Class ResourceEventArgs
    Protected Friend Shared ReadOnly lastCaption As ResourceEventArgs
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.ButtonItem
        Return New DevComponents.DotNetBar.ButtonItem()
    End Function
End Class



Friend NotInheritable Class ResourceList
    Protected Friend Shared ReadOnly lastCaption As ResourceList
    Friend Shared Function ProcessProject(ByVal button As DevComponents.DotNetBar.ButtonX) As DevComponents.DotNetBar.SubItemsCollection
        Return button.SubItems
    End Function
End Class

Friend NotInheritable Class ResourceLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ResourceLoaderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonX
        Return form.MyButton
    End Function
End Class

Friend NotInheritable Class ResourceOptions
    Protected Friend Shared ReadOnly lastCaption As ResourceOptions
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.ElementStyle)
        form.ElementStyle1 = value
    End Sub
End Class

Friend NotInheritable Class ResourceProvider
    Protected Friend Shared ReadOnly lastCaption As ResourceProvider
    Friend Shared Sub ProcessProject(ByVal button As DevComponents.DotNetBar.ButtonX, ByVal autoExpand As Boolean)
        button.AutoExpandOnClick = autoExpand
    End Sub
End Class


Friend NotInheritable Class ResourceResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ResourceResolverRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As Global.System.Windows.Forms.PictureBox
        Return form.ClosePictureBox
    End Function
End Class


Friend NotInheritable Class ResourceSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ResourceSerializerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As Global.System.Windows.Forms.NumericUpDown
        Return form.Input_Beats_Generics_6
    End Function
End Class

Friend NotInheritable Class ResourceSet
    Protected Friend Shared ReadOnly lastCaption As ResourceSet
    Friend Shared Sub ProcessProject(ByVal columns As Global.System.Windows.Forms.DataGridViewColumnCollection, ByVal items As Global.System.Windows.Forms.DataGridViewColumn())
        columns.AddRange(items)
    End Sub
End Class

Friend NotInheritable Class ResourceSite
    Protected Friend Shared ReadOnly lastCaption As ResourceSite
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal text As String)
        control.Text = text
    End Sub
End Class

Friend NotInheritable Class ResourceStack
    Protected Friend Shared ReadOnly lastCaption As ResourceStack
    Friend Shared Function ProcessProject(ByVal text As String, ByVal startIndex As Integer) As String
        Return text.Substring(startIndex)
    End Function
End Class

Friend NotInheritable Class ResourceTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ResourceTableRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Regions_Conv
    End Function
End Class
