<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DriveTree
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If False Then

                End If
                If components IsNot Nothing Then
                    SymbolManager.ProcessProject(components)
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'Remarque : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SelectionServiceRegistryOptions.ProcessProject(Me, ControlEventArgs.ProcessProject())
        ToolboxRegistryOptions.ProcessProject(Me, XmlFileProvider.ProcessProject())
        CommandResolverRegistryOptions.ProcessProject(Me, ControlEventArgs.ProcessProject())
        ControlSettingsRegistryOptions.ProcessProject(Me, ConnectionInfo.ProcessProject())
        ConnectionResolver.DeployPackage(ImageQueueRegistryOptions.ProcessProject(Me))
        ConnectionResolver.DeployPackage(ProjectLoaderRegistryOptions.ProcessProject(Me))
        ConnectionResolver.ProcessProject(Me)
        ViewTree.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(96996), System.Windows.Forms.ImageLayout))
        SolutionSet.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me), DiskType.ProcessProject())
        DomainType.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97000), DevComponents.DotNetBar.eDotNetBarStyle))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(ImageQueueRegistryOptions.ProcessProject(Me)), ClientContextRegistryOptions.ProcessProject(Me))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(ImageQueueRegistryOptions.ProcessProject(Me)), ProjectLoaderRegistryOptions.ProcessProject(Me))
        MethodEventArgs.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me), System.Drawing.Color.Empty)
        OptionsTree.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97004), System.Windows.Forms.DockStyle))
        GroupInfo.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(97008), TemplateProvider.ProcessProject(97012)))
        ProjectAttribute.DeployPackage(ImageQueueRegistryOptions.ProcessProject(Me), AspectResolver.ProcessProject(4886))
        ClientHelper.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(97016), TemplateProvider.ProcessProject(97020)))
        QueueContext.ProcessProject(XmlFileList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(97024), System.Drawing.StringAlignment))
        StubResolver.ProcessProject(NetworkService.ProcessProject(XmlFileList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me))), CommandTree.ProcessProject())
        StubResolver.ProcessProject(AssistantStream.ProcessProject(XmlFileList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me))), CommandTree.ProcessProject())
        ConfigSerializer.ProcessProject(XmlFileList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(97028), DevComponents.DotNetBar.eBackgroundImagePosition))
        AspectSettings.ProcessProject(XmlFileList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(97032), DevComponents.DotNetBar.eBorderType))
        StubResolver.ProcessProject(SolutionToken.ProcessProject(XmlFileList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me))), TextFile.ProcessProject(TemplateProvider.ProcessProject(97036), TemplateProvider.ProcessProject(97040), TemplateProvider.ProcessProject(97044)))
        ContextSettings.ProcessProject(PageLoader.ProcessProject(XmlFileList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me))), CType(TemplateProvider.ProcessProject(97048), DevComponents.DotNetBar.eColorSchemePart))
        DockingPaneSite.ProcessProject(XmlFileList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me)), TemplateProvider.ProcessProject(97052))
        StoreList.ProcessProject(ImageQueueRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(97056))
        EmulatorSet.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me), CommandTree.ProcessProject())
        ProcessStack.ProcessProject(MenuStream.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me)), CommandTree.ProcessProject())
        FormSet.ProcessProject(MenuStream.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me)), CommandTree.ProcessProject())
        CommandConverter.ProcessProject(MenuStream.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(97060), TemplateProvider.ProcessProject(97064), TemplateProvider.ProcessProject(97068)))
        ToolboxFactory.ProcessProject(MenuStream.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(97072), TemplateProvider.ProcessProject(97076), TemplateProvider.ProcessProject(97080)))
        PackageOptions.ProcessProject(MenuStream.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me)), AspectResolver.ProcessProject(7096))
        TextFileSite.ProcessProject(MenuStream.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(97084), DevComponents.DotNetBar.eCornerType))
        OptionsTree.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97088), System.Windows.Forms.DockStyle))
        GroupInfo.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(97092), TemplateProvider.ProcessProject(97096)))
        ImageAttributeRegistryOptions.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(97100))
        ProjectAttribute.DeployPackage(ClientContextRegistryOptions.ProcessProject(Me), AspectResolver.ProcessProject(89207))
        SymbolSite.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me), AspectResolver.ProcessProject(89238))
        ClientHelper.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(97104), TemplateProvider.ProcessProject(97108)))
        StoreList.ProcessProject(ClientContextRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(97112))
        ViewTree.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97116), System.Windows.Forms.ImageLayout))
        SolutionSet.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me), DiskType.ProcessProject())
        DomainType.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97120), DevComponents.DotNetBar.eDotNetBarStyle))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(ProjectLoaderRegistryOptions.ProcessProject(Me)), SolutionEventArgsRegistryOptions.ProcessProject(Me))
        MethodEventArgs.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me), System.Drawing.Color.Empty)
        OptionsTree.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97124), System.Windows.Forms.DockStyle))
        GroupInfo.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(97128), TemplateProvider.ProcessProject(97132)))
        ProjectAttribute.DeployPackage(ProjectLoaderRegistryOptions.ProcessProject(Me), AspectResolver.ProcessProject(1303))
        ClientHelper.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(97136), TemplateProvider.ProcessProject(97140)))
        QueueContext.ProcessProject(XmlFileList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(97144), System.Drawing.StringAlignment))
        StubResolver.ProcessProject(NetworkService.ProcessProject(XmlFileList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me))), CommandTree.ProcessProject())
        StubResolver.ProcessProject(AssistantStream.ProcessProject(XmlFileList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me))), CommandTree.ProcessProject())
        ConfigSerializer.ProcessProject(XmlFileList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(97148), DevComponents.DotNetBar.eBackgroundImagePosition))
        AspectSettings.ProcessProject(XmlFileList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me)), CType(TemplateProvider.ProcessProject(97152), DevComponents.DotNetBar.eBorderType))
        StubResolver.ProcessProject(SolutionToken.ProcessProject(XmlFileList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me))), TextFile.ProcessProject(TemplateProvider.ProcessProject(97156), TemplateProvider.ProcessProject(97160), TemplateProvider.ProcessProject(97164)))
        ContextSettings.ProcessProject(PageLoader.ProcessProject(XmlFileList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me))), CType(TemplateProvider.ProcessProject(97168), DevComponents.DotNetBar.eColorSchemePart))
        DockingPaneSite.ProcessProject(XmlFileList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me)), TemplateProvider.ProcessProject(97172))
        StoreList.ProcessProject(ProjectLoaderRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(97176))
        Process.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97180), System.Windows.Forms.AccessibleRole))
        PathEventArgs.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97184), DevComponents.DotNetBar.eButtonColor))
        LineLayout.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), GroupQueue.ProcessProject())
        OptionsTree.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97188), System.Windows.Forms.DockStyle))
        IconResolver.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(97192), TemplateProvider.ProcessProject(97196)))
        GroupInfo.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(97200), TemplateProvider.ProcessProject(97204)))
        ProjectAttribute.DeployPackage(SolutionEventArgsRegistryOptions.ProcessProject(Me), AspectResolver.ProcessProject(15697))
        ClientHelper.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(97208), TemplateProvider.ProcessProject(97212)))
        DialogStack.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), CType(TemplateProvider.ProcessProject(97216), DevComponents.DotNetBar.eDotNetBarStyle))
        StoreList.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(97220))
        ResourceSite.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), AspectResolver.ProcessProject(15724))
        XmlFileInvoker.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), ToolboxQueue.ProcessProject())
        NodeContext.ProcessProject(Me, New System.Drawing.SizeF(TemplateProvider.cfz(97224), TemplateProvider.cfz(97228)))
        ConnectionSerializer.ProcessProject(Me, CType(TemplateProvider.ProcessProject(97232), System.Windows.Forms.AutoScaleMode))
        LineContext.ProcessProject(Me, New System.Drawing.Size(TemplateProvider.ProcessProject(97236), TemplateProvider.ProcessProject(97240)))
        QueueList.ProcessProject(TreeNodeSettings.ProcessProject(Me), ImageQueueRegistryOptions.ProcessProject(Me))
        DialogOptions.ProcessProject(Me, TemplateProvider.ProcessProject(97244) <> 0)
        ActivitySettings.ProcessProject(Me, CType(TemplateProvider.ProcessProject(97248), System.Windows.Forms.FormBorderStyle))
        ImageTable.ProcessProject(Me, TemplateProvider.ProcessProject(97252) <> 0)
        PcitureTree.ProcessProject(Me, TemplateProvider.ProcessProject(97256) <> 0)
        ProjectAttribute.ProcessProject(Me, AspectResolver.ProcessProject(89590))
        PartitionTable.ProcessProject(Me, CType(TemplateProvider.ProcessProject(97260), System.Windows.Forms.FormStartPosition))
        ServerSerializer.DeployPackage(ImageQueueRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(97264) <> 0)
        ServerSerializer.DeployPackage(ProjectLoaderRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(97268) <> 0)
        ServerSerializer.ProcessProject(Me, TemplateProvider.ProcessProject(97272) <> 0)
    End Sub
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LoadingPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBox_Message As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents Button_Submit As DevComponents.DotNetBar.ButtonX
End Class
