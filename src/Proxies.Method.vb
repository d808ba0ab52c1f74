' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class MethodDesigner
    Protected Friend Shared ReadOnly lastCaption As MethodDesigner
    Friend Shared Function ProcessProject(ByVal value As Object) As Integer
        Return Global.Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(value)
    End Function
End Class
Friend NotInheritable Class MethodDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodDictionaryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.Label_Deed
    End Function
End Class
Friend NotInheritable Class MethodEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodEditorRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX145
    End Function
End Class
Friend NotInheritable Class MethodEventArgs
    Protected Friend Shared ReadOnly lastCaption As MethodEventArgs
    Friend Shared Sub ProcessProject(ByVal panel As DevComponents.DotNetBar.PanelEx, ByVal value As Global.System.Drawing.Color)
        panel.CanvasColor = value
    End Sub
End Class
Friend NotInheritable Class MethodEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodEventArgsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX14
    End Function
End Class
Friend NotInheritable Class MethodHelper
    Protected Friend Shared ReadOnly lastCaption As MethodHelper
    Friend Shared Function ProcessProject(ByVal box As DevComponents.DotNetBar.TabControlBox) As DevComponents.DotNetBar.BaseItem
        Return box.CloseBox
    End Function
End Class
Friend NotInheritable Class MethodInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodInfoRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Vignettas_Ambient_7
    End Function
End Class
Friend NotInheritable Class MethodLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As MethodLoaderSelectionSite
    Friend Shared Function ProcessProject(ByVal length As Integer) As EmulatorLayout()
        Return New EmulatorLayout(length - 1) {}
    End Function
End Class
Friend NotInheritable Class MethodManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodManagerRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonX)
        form.RecentFilesButton = value
    End Sub
End Class
Friend NotInheritable Class MethodProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodProviderRegistryOptions
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class MethodScope
    Protected Friend Shared ReadOnly lastCaption As MethodScope
    Friend Shared Function ProcessProject(ByVal items As Global.System.Windows.Forms.ComboBox.ObjectCollection, ByVal item As Object) As Integer
        Return items.Add(item)
    End Function
End Class
Friend NotInheritable Class MethodSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodSiteRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX120
    End Function
End Class
Friend NotInheritable Class MethodStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodStackRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As Global.System.Windows.Forms.DataGridViewTextBoxColumn
        Return form.Column3
    End Function
End Class
Friend NotInheritable Class MethodStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As MethodStreamRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.RecentFilesButtonPanel = value
    End Sub
End Class
