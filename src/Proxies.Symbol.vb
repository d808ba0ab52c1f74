' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class SymbolAttribute
    Protected Friend Shared ReadOnly lastCaption As SymbolAttribute
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem12
    End Function
End Class
Friend NotInheritable Class SymbolManager
    Protected Friend Shared ReadOnly lastCaption As SymbolManager
    Friend Shared Sub ProcessProject(ByVal disposable As Global.System.IDisposable)
        disposable.Dispose()
    End Sub
End Class
Friend NotInheritable Class SymbolManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SymbolManagerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX59
    End Function
End Class
Friend NotInheritable Class SymbolProvider
    Protected Friend Shared ReadOnly lastCaption As SymbolProvider
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.Editors.ComboItem, ByVal value As String)
        item.Text = value
    End Sub
End Class
Friend NotInheritable Class SymbolQueue
    Protected Friend Shared ReadOnly lastCaption As SymbolQueue
    Friend Shared Function ProcessProject(ByVal value As Object) As DevComponents.Editors.ComboItem
        Return DirectCast(value, DevComponents.Editors.ComboItem)
    End Function
End Class
Friend NotInheritable Class SymbolQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SymbolQueueRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX126
    End Function
End Class
Friend NotInheritable Class SymbolResolver
    Protected Friend Shared ReadOnly lastCaption As SymbolResolver
    Friend Shared Function ProcessProject(ByVal value As Integer) As String
        Return Global.Microsoft.VisualBasic.CompilerServices.Conversions.ToString(value)
    End Function
End Class
Friend NotInheritable Class SymbolResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SymbolResolverRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX101
    End Function
End Class
Friend NotInheritable Class SymbolScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As SymbolScopeSelectionSite
    Friend Shared Function ProcessProject(ByVal length As Integer) As Global.System.Windows.Forms.DataGridViewColumn()
        Return New Global.System.Windows.Forms.DataGridViewColumn(length - 1) {}
    End Function
End Class
Friend NotInheritable Class SymbolSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SymbolSettingsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.MainPanel
    End Function
End Class
Friend NotInheritable Class SymbolSite
    Protected Friend Shared ReadOnly lastCaption As SymbolSite
    Friend Shared Sub ProcessProject(ByVal box As DevComponents.DotNetBar.Controls.RichTextBoxEx, ByVal value As String)
        box.Rtf = value
    End Sub
End Class
Friend NotInheritable Class SymbolTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As SymbolTreeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Beats_Tracks
    End Function
End Class
