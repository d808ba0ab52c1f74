' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ProcessConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProcessConverterRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonX)
        form.MyButton = value
    End Sub
End Class
Friend NotInheritable Class ProcessEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProcessEditorRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX140
    End Function
End Class
Friend NotInheritable Class ProcessEventArgs
    Protected Friend Shared ReadOnly lastCaption As ProcessEventArgs
    Friend Shared Sub ProcessProject(ByVal style As Global.System.Windows.Forms.DataGridViewCellStyle, ByVal value As Global.System.Drawing.Color)
        style.BackColor = value
    End Sub
End Class
Friend NotInheritable Class ProcessListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProcessListSelectionSite
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByVal dictionary As Global.System.Collections.Generic.SortedDictionary(Of TKey, TValue), ByVal key As TKey) As Boolean
        Return dictionary.ContainsKey(key)
    End Function
End Class
Friend NotInheritable Class ProcessProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProcessProviderRegistryOptions
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class
Friend NotInheritable Class ProcessStack
    Protected Friend Shared ReadOnly lastCaption As ProcessStack
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal value As Global.System.Drawing.Color)
        style.BackColor = value
    End Sub
End Class
Friend NotInheritable Class ProcessStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProcessStackRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem7
    End Function
End Class
Friend NotInheritable Class ProcessTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProcessTreeSelectionSite
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByVal dictionary As Global.System.Collections.Generic.Dictionary(Of TKey, TValue)) As Global.System.Collections.Generic.Dictionary(Of TKey, TValue).Enumerator
        Return dictionary.GetEnumerator()
    End Function
End Class
