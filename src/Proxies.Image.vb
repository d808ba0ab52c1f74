' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ImageAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageAttributeRegistryOptions
    Friend Shared Sub ProcessProject(ByVal textBox As DevComponents.DotNetBar.Controls.RichTextBoxEx, ByVal maxLength As Integer)
        textBox.MaxLength = maxLength
    End Sub
End Class
Friend NotInheritable Class ImageCollection
    Protected Friend Shared ReadOnly lastCaption As ImageCollection
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal style As Global.System.Windows.Forms.DataGridViewCellStyle)
        grid.RowsDefaultCellStyle = style
    End Sub
End Class
Friend NotInheritable Class ImageDesigner
    Protected Friend Shared ReadOnly lastCaption As ImageDesigner
    Friend Shared Function ProcessProject(ByVal value As String) As Integer
        Return Global.Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(value)
    End Function
End Class
Friend NotInheritable Class ImageDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageDictionaryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX89
    End Function
End Class
Friend NotInheritable Class ImageFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageFactoryRegistryOptions
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As T()
        Return list.ToArray()
    End Function
End Class
Friend NotInheritable Class ImageInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageInvokerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX70
    End Function
End Class
Friend NotInheritable Class ImageQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageQueueRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As DriveTree) As DevComponents.DotNetBar.PanelEx
        Return form.MainPanel
    End Function
End Class
Friend NotInheritable Class ImageScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageScopeRegistryOptions
    Friend Shared Sub ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T))
        list.Clear()
    End Sub
End Class
Friend NotInheritable Class ImageSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ImageSetSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.LabelX
        Return form.Label_Courage
    End Function
End Class
Friend NotInheritable Class ImageStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageStackRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX96
    End Function
End Class
Friend NotInheritable Class ImageTable
    Protected Friend Shared ReadOnly lastCaption As ImageTable
    Friend Shared Sub ProcessProject(ByVal form As Global.System.Windows.Forms.Form, ByVal value As Boolean)
        form.MaximizeBox = value
    End Sub
End Class
Friend NotInheritable Class ImageTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageTableRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX47
    End Function
End Class
Friend NotInheritable Class ImageToken
    Protected Friend Shared ReadOnly lastCaption As ImageToken
    Friend Shared Function ProcessProject(ByVal comboBox As Global.System.Windows.Forms.ComboBox) As Global.System.Windows.Forms.ComboBox.ObjectCollection
        Return comboBox.Items
    End Function
End Class
Friend NotInheritable Class ImageTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ImageTypeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.UploadButtonPanel
    End Function
End Class
