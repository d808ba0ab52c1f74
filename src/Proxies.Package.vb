' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class PackageContext
    Protected Friend Shared ReadOnly lastCaption As PackageContext
    Friend Shared Sub ProcessProject(ByVal ex As Global.System.Exception)
        Global.Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
    End Sub
End Class
Friend NotInheritable Class PackageContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PackageContextRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX89
    End Function
End Class
Friend NotInheritable Class PackageConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PackageConverterRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_ReginalCharacters
    End Function
End Class
Friend NotInheritable Class PackageListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PackageListRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As Global.System.Windows.Forms.NumericUpDown
        Return form.Input_Shops_Purchases_1
    End Function
End Class
Friend NotInheritable Class PackageLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PackageLoaderRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.MyFavoritesButtonPanel = value
    End Sub
End Class
Friend NotInheritable Class PackageOptions
    Protected Friend Shared ReadOnly lastCaption As PackageOptions
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal value As String)
        style.Class = value
    End Sub
End Class
Friend NotInheritable Class PackageOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PackageOptionsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Beats
    End Function
End Class
Friend NotInheritable Class PackageRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PackageRegistryOptions
    Friend Shared Function ProcessProject() As Global.System.Collections.Generic.List(Of String)
        Return New Global.System.Collections.Generic.List(Of String)()
    End Function
End Class
Friend NotInheritable Class PackageResolver
    Protected Friend Shared ReadOnly lastCaption As PackageResolver
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByRef enumerator As Global.System.Collections.Generic.SortedDictionary(Of TKey, TValue).Enumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
End Class
Friend NotInheritable Class PackageSite
    Protected Friend Shared ReadOnly lastCaption As PackageSite
    Friend Shared Sub ProcessProject(ByVal dataGridView As Global.System.Windows.Forms.DataGridView, ByVal value As Global.System.Windows.Forms.DataGridViewCellStyle)
        dataGridView.DefaultCellStyle = value
    End Sub
End Class
