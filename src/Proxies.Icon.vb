' Call proxies of the obfuscated files (one framework operation each).


Friend NotInheritable Class IconEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As IconEditorRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_ReginalCharacters
    End Function
End Class



Friend NotInheritable Class IconOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As IconOptionsSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As Global.System.Windows.Forms.PictureBox
        Return form.PictureBox_HEALTH
    End Function
End Class

Friend NotInheritable Class IconQueue
    Protected Friend Shared ReadOnly lastCaption As IconQueue
    Friend Shared Sub ProcessProject(ByVal column As Global.System.Windows.Forms.DataGridViewColumn, ByVal text As String)
        column.HeaderText = text
    End Sub
End Class

Friend NotInheritable Class IconResolver
    Protected Friend Shared ReadOnly lastCaption As IconResolver
    Friend Shared Sub ProcessProject(ByVal button As DevComponents.DotNetBar.ButtonX, ByVal size As Global.System.Drawing.Size)
        button.ImageFixedSize = size
    End Sub
End Class


Friend NotInheritable Class IconScope
    Protected Friend Shared ReadOnly lastCaption As IconScope
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.NodeConnector)
        form.NodeConnector1 = value
    End Sub
End Class

Friend NotInheritable Class IconSet
    Protected Friend Shared ReadOnly lastCaption As IconSet
    Friend Shared Function ProcessProject() As Global.System.Windows.Forms.DataGridViewCellStyle
        Return New Global.System.Windows.Forms.DataGridViewCellStyle()
    End Function
End Class


Friend NotInheritable Class IconTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As IconTreeSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As Global.System.Windows.Forms.PictureBox
        Return form.PictureBox_ACCELERATION
    End Function
End Class

Friend NotInheritable Class IconTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As IconTypeRegistryOptions
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class
