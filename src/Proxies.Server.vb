' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ServerCollection
    Protected Friend Shared ReadOnly lastCaption As ServerCollection
    Friend Shared Function ProcessProject(ByVal styles As DevComponents.DotNetBar.ElementStyleCollection, ByVal style As DevComponents.DotNetBar.ElementStyle) As Integer
        Return styles.Add(style)
    End Function
End Class
Friend NotInheritable Class ServerConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ServerConverterRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonX)
        form.UploadButton = value
    End Sub
End Class
Friend NotInheritable Class ServerDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ServerDesignerRegistryOptions
    Friend Shared Function ProcessProject(ByVal value As String) As Double
        Return Global.Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(value)
    End Function
End Class
Friend NotInheritable Class ServerDictionary
    Protected Friend Shared ReadOnly lastCaption As ServerDictionary
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_Main
    End Function
End Class
Friend NotInheritable Class ServerInfo
    Protected Friend Shared ReadOnly lastCaption As ServerInfo
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control)
        control.BringToFront()
    End Sub
End Class
Friend NotInheritable Class ServerManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ServerManagerRegistryOptions
    Friend Shared Function ProcessProject() As Global.System.Random
        Return New Global.System.Random()
    End Function
End Class
Friend NotInheritable Class ServerProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ServerProviderRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.ButtonItem)
        form.MostLikedButton = value
    End Sub
End Class
Friend NotInheritable Class ServerResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ServerResolverRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.CustomSearchButtonPanel
    End Function
End Class
Friend NotInheritable Class ServerSerializer
    Protected Friend Shared ReadOnly lastCaption As ServerSerializer
    Friend Shared Sub DeployPackage(ByVal control As Global.System.Windows.Forms.Control, ByVal performLayout As Boolean)
        control.ResumeLayout(performLayout)
    End Sub
    Friend Shared Sub ProcessProject(ByVal form As Global.System.Windows.Forms.Control, ByVal performLayout As Boolean)
        form.ResumeLayout(performLayout)
    End Sub
End Class
Friend NotInheritable Class ServerSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ServerSerializerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX55
    End Function
End Class
Friend NotInheritable Class ServerType
    Protected Friend Shared ReadOnly lastCaption As ServerType
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal value As Boolean)
        grid.EnableHeadersVisualStyles = value
    End Sub
End Class
