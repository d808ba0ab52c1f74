' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class VectorCollection
    Protected Friend Shared ReadOnly lastCaption As VectorCollection
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.AdvTree)
        form.AdvTree_Purchases = value
    End Sub
End Class
Friend NotInheritable Class VectorDictionary
    Protected Friend Shared ReadOnly lastCaption As VectorDictionary
    Friend Shared Sub ProcessProject(ByVal style As Global.System.Windows.Forms.DataGridViewCellStyle, ByVal value As Global.System.Windows.Forms.DataGridViewTriState)
        style.WrapMode = value
    End Sub
End Class
Friend NotInheritable Class VectorInvoker
    Protected Friend Shared ReadOnly lastCaption As VectorInvoker
    Friend Shared Function ProcessProject(ByVal pictureBox As Global.System.Windows.Forms.PictureBox) As Global.System.Drawing.Image
        Return pictureBox.Image
    End Function
End Class
Friend NotInheritable Class VectorLayout
    Protected Friend Shared ReadOnly lastCaption As VectorLayout
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.PanelEx
        Return form.PanelMain
    End Function
End Class
Friend NotInheritable Class VectorProvider
    Protected Friend Shared ReadOnly lastCaption As VectorProvider
    Friend Shared Sub ProcessProject()
        Global.Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
    End Sub
End Class
Friend NotInheritable Class VectorProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As VectorProviderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX90
    End Function
End Class
Friend NotInheritable Class VectorQueue
    Protected Friend Shared ReadOnly lastCaption As VectorQueue
    Friend Shared Sub ProcessProject(ByVal column As Global.System.Windows.Forms.DataGridViewColumn, ByVal value As Boolean)
        column.ReadOnly = value
    End Sub
End Class
Friend NotInheritable Class VectorResolver
    Protected Friend Shared ReadOnly lastCaption As VectorResolver
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.ElementStyle
        Return form.ElementStyle7
    End Function
End Class
Friend NotInheritable Class VectorScope
    Protected Friend Shared ReadOnly lastCaption As VectorScope
    Friend Shared Function ProcessProject() As Global.System.Windows.Forms.PictureBox
        Return New Global.System.Windows.Forms.PictureBox()
    End Function
End Class
