<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DriveStream
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    SymbolManager.ProcessProject(components)
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        DialogProviderRegistryOptions.ProcessProject(Me, CommandFactory.ProcessProject())
        ActivatorEditorRegistryOptions.ProcessProject(Me, ControlEventArgs.ProcessProject())
        ConnectionResolver.ProcessProject(Me)
        BookmarkHelper.ProcessProject(ControlOptionsRegistryOptions.ProcessProject(Me), ContextQueue.ProcessProject("", "", "", Nothing, Nothing, CType(TemplateProvider.ProcessProject(37584), DevComponents.DotNetBar.eTooltipColor)))
        [Function].ProcessProject(ControlOptionsRegistryOptions.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(37588), TemplateProvider.ProcessProject(37592)))
        SolutionSet.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me), DiskType.ProcessProject())
        DomainType.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(37596), DevComponents.DotNetBar.eDotNetBarStyle))
        MethodEventArgs.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me), System.Drawing.Color.Empty)
        OptionsTree.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(37600), System.Windows.Forms.DockStyle))
        GroupInfo.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(37604), TemplateProvider.ProcessProject(37608)))
        ProjectAttribute.DeployPackage(ClientScopeRegistryOptions.ProcessProject(Me), AspectResolver.ProcessProject(4886))
        ClientHelper.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(37612), TemplateProvider.ProcessProject(37616)))
        QueueContext.ProcessProject(XmlFileList.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(37620), System.Drawing.StringAlignment))
        StubResolver.ProcessProject(NetworkService.ProcessProject(XmlFileList.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me))), CommandTree.ProcessProject())
        StubResolver.ProcessProject(AssistantStream.ProcessProject(XmlFileList.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me))), CommandTree.ProcessProject())
        AspectSettings.ProcessProject(XmlFileList.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(37624), DevComponents.DotNetBar.eBorderType))
        StubResolver.ProcessProject(SolutionToken.ProcessProject(XmlFileList.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me))), TextFile.ProcessProject(TemplateProvider.ProcessProject(37628), TemplateProvider.ProcessProject(37632), TemplateProvider.ProcessProject(37636)))
        ContextSettings.ProcessProject(PageLoader.ProcessProject(XmlFileList.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me))), CType(TemplateProvider.ProcessProject(37640), DevComponents.DotNetBar.eColorSchemePart))
        DockingPaneSite.ProcessProject(XmlFileList.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me)), TemplateProvider.ProcessProject(37644))
        StoreList.ProcessProject(ClientScopeRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(37648))
        NodeContext.ProcessProject(Me, New System.Drawing.SizeF(TemplateProvider.cfz(37652), TemplateProvider.cfz(37656)))
        ConnectionSerializer.ProcessProject(Me, CType(TemplateProvider.ProcessProject(37660), System.Windows.Forms.AutoScaleMode))
        QueueList.ProcessProject(TreeNodeSettings.ProcessProject(Me), ClientScopeRegistryOptions.ProcessProject(Me))
        DeviceEditor.ProcessProject(Me, New System.Drawing.Size(TemplateProvider.ProcessProject(37664), TemplateProvider.ProcessProject(37668)))
        ProjectAttribute.ProcessProject(Me, AspectResolver.ProcessProject(39398))
        ClientHelper.DeployPackage(Me, New System.Drawing.Size(TemplateProvider.ProcessProject(37672), TemplateProvider.ProcessProject(37676)))
        ServerSerializer.ProcessProject(Me, TemplateProvider.ProcessProject(37680) <> 0)

    End Sub

    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
End Class
