<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ComponentTree
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        PluginAttributeSelectionSite.ProcessProject(Me, ControlEventArgs.ProcessProject())
        ActivatorLayoutSelectionSite.ProcessProject(Me, EditorList.ProcessProject())
        StoreProviderSelectionSite.ProcessProject(Me, ConfigOptions.ProcessProject())
        FunctionAttributeSelectionSite.ProcessProject(Me, DirectoryDictionary.ProcessProject())
        ConnectionResolver.DeployPackage(BuilderContextSelectionSite.ProcessProject(Me))
        ComponentSerializer.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me))
        ConnectionResolver.ProcessProject(Me)
        ViewTree.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109068))
        SolutionSet.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me), DiskType.ProcessProject())
        DomainType.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109072))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(BuilderContextSelectionSite.ProcessProject(Me)), NodeStreamSelectionSite.ProcessProject(Me))
        MethodEventArgs.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me), System.Drawing.Color.Empty)
        OptionsTree.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109076))
        GroupInfo.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(109080), TemplateProvider.ProcessProject(109084)))
        ProjectAttribute.DeployPackage(BuilderContextSelectionSite.ProcessProject(Me), AspectResolver.ProcessProject(7024))
        ClientHelper.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(109088), TemplateProvider.ProcessProject(109092)))
        QueueContext.ProcessProject(XmlFileList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me)), TemplateProvider.ProcessProject(109096))
        StubResolver.ProcessProject(NetworkService.ProcessProject(XmlFileList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me))), CommandTree.ProcessProject())
        StubResolver.ProcessProject(AssistantStream.ProcessProject(XmlFileList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me))), CommandTree.ProcessProject())
        ConfigSerializer.ProcessProject(XmlFileList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me)), TemplateProvider.ProcessProject(109100))
        AspectSettings.ProcessProject(XmlFileList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me)), TemplateProvider.ProcessProject(109104))
        StubResolver.ProcessProject(SolutionToken.ProcessProject(XmlFileList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me))), TextFile.ProcessProject(TemplateProvider.ProcessProject(109108), TemplateProvider.ProcessProject(109112), TemplateProvider.ProcessProject(109116)))
        ContextSettings.ProcessProject(PageLoader.ProcessProject(XmlFileList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me))), TemplateProvider.ProcessProject(109120))
        DockingPaneSite.ProcessProject(XmlFileList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me)), TemplateProvider.ProcessProject(109124))
        StoreList.ProcessProject(BuilderContextSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109128))
        Process.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109132))
        PartitionHelper.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109136) <> 0)
        DialogTable.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109140) <> 0)
        DeviceStream.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), ReferenceToken.ProcessProject())
        CommandConverter.ProcessProject(QueueOptions.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(109144), TemplateProvider.ProcessProject(109148), TemplateProvider.ProcessProject(109152)))
        ToolboxFactory.ProcessProject(QueueOptions.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(109156), TemplateProvider.ProcessProject(109160), TemplateProvider.ProcessProject(109164)))
        PackageOptions.ProcessProject(QueueOptions.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me)), AspectResolver.ProcessProject(8191))
        TextFileSite.ProcessProject(QueueOptions.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me)), TemplateProvider.ProcessProject(109168))
        DialogQueue.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109172) <> 0)
        OptionsTree.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109176))
        ActivatorAttribute.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109180) <> 0)
        StreamStack.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109184) <> 0)
        GroupInfo.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(109188), TemplateProvider.ProcessProject(109192)))
        ControlProxy.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109196) <> 0)
        ProjectAttribute.DeployPackage(NodeStreamSelectionSite.ProcessProject(Me), AspectResolver.ProcessProject(59088))
        ActionProvider.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), ConnectionTokenSelectionSite.ProcessProject(Me))
        PageResolver.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), ViewContextSelectionSite.ProcessProject(Me))
        OptionsFactory.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), AspectResolver.ProcessProject(8235))
        ClientHelper.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(109200), TemplateProvider.ProcessProject(109204)))
        Dim defaultWidth As Integer = ServerCollection.ProcessProject(BuilderTable.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me)), ViewContextSelectionSite.ProcessProject(Me))
        StoreList.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109208))
        MenuItemSettings.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(109212), TemplateProvider.ProcessProject(109216)))
        NetworkInvoker.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109220))
        ActivatorProvider.ProcessProject(ConnectionTokenSelectionSite.ProcessProject(Me), PcitureEventArgs.ProcessProject())
        TextFileSite.ProcessProject(ViewContextSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109224))
        EmulatorStack.ProcessProject(ViewContextSelectionSite.ProcessProject(Me), AspectResolver.ProcessProject(8238))
        MenuSerializer.ProcessProject(ViewContextSelectionSite.ProcessProject(Me), ToolboxQueue.ProcessProject())
        NodeContext.ProcessProject(Me, New System.Drawing.SizeF(TemplateProvider.cfz(109228), TemplateProvider.cfz(109232)))
        ConnectionSerializer.ProcessProject(Me, TemplateProvider.ProcessProject(109236))
        LineContext.ProcessProject(Me, New System.Drawing.Size(TemplateProvider.ProcessProject(109240), TemplateProvider.ProcessProject(109244)))
        QueueList.ProcessProject(TreeNodeSettings.ProcessProject(Me), BuilderContextSelectionSite.ProcessProject(Me))
        DialogOptions.ProcessProject(Me, TemplateProvider.ProcessProject(109248) <> 0)
        DriveScope.ProcessProject(Me, DomainProvider.ProcessProject(AspectResolver.ProcessProject(1328), TemplateProvider.cfz(109252), TemplateProvider.ProcessProject(109256), TemplateProvider.ProcessProject(109260), TemplateProvider.ProcessProject(109264)))
        ImageTable.ProcessProject(Me, TemplateProvider.ProcessProject(109268) <> 0)
        PcitureTree.ProcessProject(Me, TemplateProvider.ProcessProject(109272) <> 0)
        OutlineInvoker.ProcessProject(Me, New System.Drawing.Size(TemplateProvider.ProcessProject(109276), TemplateProvider.ProcessProject(109280)))
        ProjectAttribute.ProcessProject(Me, AspectResolver.ProcessProject(104521))
        PartitionTable.ProcessProject(Me, TemplateProvider.ProcessProject(109284))
        DiskManager.ProcessProject(Me, AspectResolver.ProcessProject(102329))
        ServerSerializer.DeployPackage(BuilderContextSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(109288) <> 0)
        DomainScope.ProcessProject(NodeStreamSelectionSite.ProcessProject(Me))
        ServerSerializer.ProcessProject(Me, TemplateProvider.ProcessProject(109292) <> 0)
    End Sub
    Friend WithEvents Panel_Main As DevComponents.DotNetBar.PanelEx
    Friend WithEvents AdvTree_Settings As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
End Class
