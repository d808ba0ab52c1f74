Partial Public NotInheritable Class QueueProvider
    Inherits UserControl

#Region "Constructors"

    Public Sub New(ByVal lastCaption As RegistryQueue)
        ' Initialize private members.
        RegQueue = ReferenceEventArgsSelectionSite.lastCaption
        IconHolder = Nothing
        ReferenceController = Nothing
        RuntimeHolder = Nothing
        TemplateHandle = Nothing
        LineHandle = Nothing
        Token = Nothing
        QueryHandle = Nothing
        OptionsHolder = Nothing
        DirectoryHolder = Nothing
        DatabaseHandle = Nothing
        AddinHandle = Nothing
        IconGroup = Nothing
        ContextManager = Nothing
        ReferenceBuilder = Nothing

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Put back last caption.
        RegQueue = lastCaption
        ahs = lastCaption

        Dim superTabs As DevComponents.DotNetBar.SuperTabItem() = OptionsInvokerSelectionSite.ProcessProject(TemplateProvider.ProcessProject(62632))
        superTabs(TemplateProvider.ProcessProject(62636)) = BookmarkServiceRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62640)) = ViewStackRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62644)) = ClientSettingsRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62648)) = PackageOptionsRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62652)) = PackageConverterRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62656)) = LineOptionsRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62660)) = DomainManagerRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62664)) = CommandLayoutRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62668)) = StreamTreeRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62672)) = RegistryStackRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62676)) = ProcessStackRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62680)) = ComponentListRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62684)) = FormSetRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62688)) = QueueScopeRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62692)) = TextFileSiteRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62696)) = DomainSiteRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62700)) = FileSetRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62704)) = ToolboxQueueRegistryOptions.ProcessProject(Me)
        superTabs(TemplateProvider.ProcessProject(62708)) = SolutionDesignerRegistryOptions.ProcessProject(Me)
        For index As Integer = TemplateProvider.ProcessProject(62716) To superTabs.Count - TemplateProvider.ProcessProject(62712) Step TemplateProvider.ProcessProject(62728)
            MenuSite.ProcessProject(superTabs(index), ServerToken.CloneTreeNode(TemplateProvider.cfz(62720)))
            EditorType.ProcessProject(superTabs(index), ServerToken.CloneTreeNode(TemplateProvider.cfz(62724)))
            ServerToken.cis()
        Next

        DriveScope.ProcessProject(NodeEventArgsRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62732)))
        DriveScope.ProcessProject(DeploymentTypeRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62736)))
        DriveScope.ProcessProject(AssistantTreeRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62740)))
        DriveScope.ProcessProject(SymbolTreeRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62744)))
        DriveScope.ProcessProject(EmulatorLayoutRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62748)))
        DriveScope.ProcessProject(GroupQueueRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62752)))
        DriveScope.ProcessProject(AddinInvokerRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62756)))
        DriveScope.ProcessProject(StoreContextRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62760)))
        DriveScope.ProcessProject(ActivatorTokenRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62764)))
        DriveScope.ProcessProject(IconEditorRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62768)))
        DriveScope.ProcessProject(WindowQueueRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62772)))
        DriveScope.ProcessProject(BitmapEditorRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62776)))
        DriveScope.ProcessProject(SelectionLoaderRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62780)))
        DriveScope.ProcessProject(ConfigInvokerRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(62784)))

        Dim labels As DevComponents.DotNetBar.LabelX() = PaneResolverSelectionSite.ProcessProject(TemplateProvider.ProcessProject(62788))
        labels(TemplateProvider.ProcessProject(62792)) = AssemblyResolverRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62796)) = MethodDictionaryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62800)) = AssistantEditorRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62804)) = DeviceHelperRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62808)) = DriveHelperRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62812)) = BookmarkResolverRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62816)) = ClientProviderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62820)) = BitmapScopeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62824)) = ViewTreeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62828)) = DiskTypeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62832)) = SolutionSetRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62836)) = DomainTypeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62840)) = MethodEventArgsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62844)) = OptionsTreeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62848)) = GroupInfoRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62852)) = ClientHelperRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62856)) = QueueContextRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62860)) = NetworkServiceRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62864)) = AssistantStreamRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62868)) = CommandTreeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62872)) = ConfigSerializerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62876)) = AspectSettingsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62880)) = SolutionTokenRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62884)) = TextFileRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62888)) = StubResolverRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62892)) = PageLoaderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62896)) = ContextSettingsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62900)) = XmlFileListRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62904)) = DockingPaneSiteRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62908)) = StoreListRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62912)) = ContextTableRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62916)) = PcitureContextRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62920)) = ContextQueueRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62924)) = BookmarkHelperRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62928)) = FunctionRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62932)) = NodeContextRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62936)) = ConnectionSerializerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62940)) = LineContextRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62944)) = DialogSettingsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62948)) = PageTableRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62952)) = EditorRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62956)) = TreeNodeSettingsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62960)) = QueueListRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62964)) = DialogOptionsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62968)) = DomainProviderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62972)) = ActivitySettingsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62976)) = ImageTableRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62980)) = PcitureTreeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62984)) = ProjectAttributeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62988)) = ViewSetRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62992)) = CommandDictionaryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(62996)) = PartitionTableRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63000)) = DiskManagerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63004)) = DockingPaneListRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63008)) = ServerSerializerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63012)) = SymbolManagerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63016)) = ClientSetRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63020)) = LineManagerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63024)) = OutlineProviderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63028)) = TextFileProviderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63032)) = DeviceOptionsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63036)) = PartitionAttributeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63040)) = MemoryDesignerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63044)) = DriveScopeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63048)) = PartitionDesignerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63052)) = PathStackRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63056)) = StubTableRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63060)) = ConditionFactoryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63064)) = PartitionContextRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63068)) = ImageInvokerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63072)) = TemplateSiteRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63076)) = MenuDictionaryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63080)) = EditorAttributeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63084)) = DriveTableRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63088)) = OptionsSettingsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63092)) = StoreCollectionRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63096)) = NetworkQueueRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63100)) = FunctionConverterRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63104)) = PageDictionaryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63108)) = MenuItemStreamRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63112)) = ToolboxConverterRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63116)) = DialogListRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63120)) = ConditionInfoRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63124)) = ViewAttributeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63128)) = FileStreamRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63132)) = ViewInfoRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63136)) = DiskInfoRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63140)) = XmlFileManagerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63144)) = ImageDictionaryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63148)) = FormHelperRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63152)) = StubProviderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63156)) = ConditionListRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63160)) = DialogConverterRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63164)) = PathConverterRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63168)) = PathConverterRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63172)) = ImageStackRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63176)) = PackageContextRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63180)) = VectorProviderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63184)) = TemplateDictionaryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63188)) = NodeTableRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63192)) = QueueSiteRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63196)) = DirectoryLayoutRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63200)) = SymbolResolverRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63204)) = FileResolverRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63208)) = PageRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63212)) = LineSetRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63216)) = ToolbarOptionsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63220)) = LineFactoryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63224)) = TemplateManagerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63228)) = TreeNodeStackRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63232)) = ToolbarHelperRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63236)) = LineListRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63240)) = PluginAttributeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63244)) = ActivatorLayoutRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63248)) = StoreProviderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63252)) = FunctionAttributeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63256)) = ConnectionTokenRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63260)) = ViewContextRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63264)) = BuilderContextRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63268)) = NodeStreamRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63272)) = ControlServiceRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63276)) = DatabaseSiteRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63280)) = MethodSiteRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63284)) = MemorySettingsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63288)) = ConfigHelperRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63292)) = DatabaseFactoryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63296)) = DockingPaneDictionaryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63300)) = SymbolQueueRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63304)) = PathTokenRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63308)) = NodeManagerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63312)) = TemplateLoaderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63316)) = ToolboxInvokerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63320)) = StubRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63324)) = ActivatorEventArgsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63328)) = NodeSetRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63332)) = MenuDesignerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63336)) = MenuItemLayoutRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63340)) = AssistantRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63344)) = FileServiceRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63348)) = DatabaseManagerRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63352)) = PathStreamRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63356)) = RegistryFactoryRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63360)) = EditorEventArgsRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63364)) = ProcessEditorRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63368)) = OptionsLayoutRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63372)) = TemplateProviderRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63376)) = AspectResolverRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63380)) = EditorTreeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63384)) = DiskStreamRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63388)) = MethodEditorRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63392)) = MemoryListRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63396)) = FormCollectionRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63400)) = AspectTreeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63404)) = ActivatorTypeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63408)) = ComponentTypeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63412)) = EditorServiceRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63416)) = DiskAttributeRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63420)) = PaneSetRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63424)) = BookmarkQueueRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63428)) = DiskResolverRegistryOptions.ProcessProject(Me)
        labels(TemplateProvider.ProcessProject(63432)) = DatabaseDesignerRegistryOptions.ProcessProject(Me)
        For index As Integer = TemplateProvider.ProcessProject(63440) To labels.Count - TemplateProvider.ProcessProject(63436) Step TemplateProvider.ProcessProject(63448)
            DriveScope.ProcessProject(labels(index), ServerToken.CloneTreeNode(TemplateProvider.cfz(63444)))
            ServerToken.cis()
        Next

        ToolboxScope.ProcessProject(ViewCollectionRegistryOptions.ProcessProject(Me), New Decimal(CLng(TemplateProvider.ProcessProject(63452)) And &HFFFFFFFFL))
        RegistryEventArgs.ProcessProject(ViewCollectionRegistryOptions.ProcessProject(Me), Decimal.Zero)
        ToolboxScope.ProcessProject(ResourceSerializerRegistryOptions.ProcessProject(Me), New Decimal(CLng(TemplateProvider.ProcessProject(63456)) And &HFFFFFFFFL))
        RegistryEventArgs.ProcessProject(ResourceSerializerRegistryOptions.ProcessProject(Me), Decimal.Zero)
        AssistantScope.ProcessProject(TextFileHelperRegistryOptions.ProcessProject(Me), TemplateProvider.cga(63460))
        ActionSet.ProcessProject(TextFileHelperRegistryOptions.ProcessProject(Me), TemplateProvider.cga(63468))
        AssistantScope.ProcessProject(ConditionAttributeRegistryOptions.ProcessProject(Me), TemplateProvider.cga(63476))
        ActionSet.ProcessProject(ConditionAttributeRegistryOptions.ProcessProject(Me), TemplateProvider.cga(63484))
        AssistantScope.ProcessProject(BookmarkManagerRegistryOptions.ProcessProject(Me), TemplateProvider.cga(63492))
        ActionSet.ProcessProject(BookmarkManagerRegistryOptions.ProcessProject(Me), TemplateProvider.cga(63500))
        ToolboxScope.ProcessProject(DeviceEventArgsRegistryOptions.ProcessProject(Me), New Decimal(CLng(TemplateProvider.ProcessProject(63508)) And &HFFFFFFFFL))
        RegistryEventArgs.ProcessProject(DeviceEventArgsRegistryOptions.ProcessProject(Me), Decimal.Zero)
        ToolboxScope.ProcessProject(BuilderAttributeRegistryOptions.ProcessProject(Me), New Decimal(CLng(TemplateProvider.ProcessProject(63512)) And &HFFFFFFFFL))
        RegistryEventArgs.ProcessProject(BuilderAttributeRegistryOptions.ProcessProject(Me), Decimal.Zero)
        ToolboxScope.ProcessProject(PackageListRegistryOptions.ProcessProject(Me), New Decimal(CLng(TemplateProvider.ProcessProject(63516)) And &HFFFFFFFFL))
        RegistryEventArgs.ProcessProject(PackageListRegistryOptions.ProcessProject(Me), Decimal.Zero)
        ToolboxScope.ProcessProject(DeploymentRegistryOptions.ProcessProject(Me), New Decimal(CLng(TemplateProvider.ProcessProject(63520)) And &HFFFFFFFFL))
        RegistryEventArgs.ProcessProject(DeploymentRegistryOptions.ProcessProject(Me), Decimal.Zero)
        DriveScope.ProcessProject(ContextHelperRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63524)))
        DriveScope.ProcessProject(DockingPaneInfoRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63528)))
        DriveScope.ProcessProject(OptionsDictionaryRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63532)))
        DriveScope.ProcessProject(XmlFileDictionaryRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63536)))
        DriveScope.ProcessProject(AddinRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63540)))
        DriveScope.ProcessProject(StoreHelperRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63544)))
        DriveScope.ProcessProject(StreamOptionsRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63548)))
        DriveScope.ProcessProject(OutlineRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63552)))
        DriveScope.ProcessProject(BookmarkScopeRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63556)))
        DriveScope.ProcessProject(ToolboxStreamRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63560)))
        DriveScope.ProcessProject(AspectListRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63564)))
        DriveScope.ProcessProject(AddinQueueRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63568)))
        DriveScope.ProcessProject(PcitureStreamRegistryOptions.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(63572)))

        If lastCaption IsNot Nothing Then
            If lastCaption.ProcessProject IsNot Nothing Then
                Dim names As New List(Of String)
                If lastCaption.ProcessProject.GetDomainFactory IsNot Nothing Then
                    ImageScopeRegistryOptions.ProcessProject(names)
                    ControlSite.ProcessProject(ImageToken.ProcessProject(NodeEventArgsRegistryOptions.ProcessProject(Me)))
                    For index As Integer = TemplateProvider.ProcessProject(63580) To ClientServiceRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetDomainFactory.bub) - TemplateProvider.ProcessProject(63576) Step TemplateProvider.ProcessProject(63584)
                        QueueManager.ProcessProject(names, RegistryTokenRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetDomainFactory.bub, index).ProcessProject())
                        ServerToken.cis()
                    Next
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(NodeEventArgsRegistryOptions.ProcessProject(Me)), MenuItemSite.ProcessProject(names))
                    ImageScopeRegistryOptions.ProcessProject(names)
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(NodeEventArgsRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63588) Then
                        FormInvoker.ProcessProject(NodeEventArgsRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63592))
                    End If
                End If

                If lastCaption.ProcessProject.GetPageInvoker IsNot Nothing Then
                    ReferenceEventArgs.ProcessProject(ContextHelperRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.buf)
                    ReferenceEventArgs.ProcessProject(DockingPaneInfoRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.bug)
                    ReferenceEventArgs.ProcessProject(OptionsDictionaryRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.buh)
                    ReferenceEventArgs.ProcessProject(XmlFileDictionaryRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.bui)
                    DialogManager.ProcessProject(ContextDesignerRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.parentQuery)
                    DialogManager.ProcessProject(DeploymentProviderRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.dataList)
                    DialogManager.ProcessProject(PartitionInvokerRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.lineDisposed)
                    DialogManager.ProcessProject(EditorOptionsRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.syncObjectEnabled)
                    DialogManager.ProcessProject(ComponentTreeRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.firstOutput)
                    DialogManager.ProcessProject(EmulatorManagerRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.wrapperMap)
                    DialogManager.ProcessProject(ProjectDictionaryRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.propStoreAvailable)
                    DialogManager.ProcessProject(TreeNodeManagerRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetPageInvoker.firstGenerator)
                    Dim nodes As New List(Of DevComponents.AdvTree.Node)
                    For index As Integer = TemplateProvider.ProcessProject(63600) To OptionsDesigner.ProcessProject(lastCaption.ProcessProject.GetPageInvoker.buj) - TemplateProvider.ProcessProject(63596) Step TemplateProvider.ProcessProject(63604)
                        Dim node As New DevComponents.AdvTree.Node()
                        ConnectionOptions.ProcessProject(node, index)
                        SolutionEditor.ProcessProject(node, PcitureCollection.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetPageInvoker.buj, index)))
                        ToolbarEditor.ProcessProject(nodes, node)
                        ServerToken.cis()
                    Next
                    DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(ActivityOptionsRegistryOptions.ProcessProject(Me)))
                    LineCollection.ProcessProject(SolutionConverter.ProcessProject(ActivityOptionsRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(nodes))
                    AssemblyAttribute.ProcessProject(ActivityOptionsRegistryOptions.ProcessProject(Me))
                    DiskSettings.ProcessProject(nodes)
                    nodes = ServerHelperSelectionSite.lastCaption
                    ControlSite.ProcessProject(ImageToken.ProcessProject(DeploymentTypeRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(DeploymentTypeRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(56942)), AspectTypeRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetPageInvoker.bul)))
                    ControlSite.ProcessProject(ImageToken.ProcessProject(AssistantTreeRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(AssistantTreeRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(56967)), ReferenceResolverRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetPageInvoker.bun)))
                    ControlSite.ProcessProject(ImageToken.ProcessProject(SymbolTreeRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(SymbolTreeRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(56984)), PathEditorRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetPageInvoker.buk)))
                    ControlSite.ProcessProject(ImageToken.ProcessProject(EmulatorLayoutRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(EmulatorLayoutRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57001)), DriveTreeRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetPageInvoker.bum)))
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(DeploymentTypeRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63608) Then
                        FormInvoker.ProcessProject(DeploymentTypeRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63612))
                    End If
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(AssistantTreeRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63616) Then
                        FormInvoker.ProcessProject(AssistantTreeRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63620))
                    End If
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(SymbolTreeRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63624) Then
                        FormInvoker.ProcessProject(SymbolTreeRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63628))
                    End If
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(EmulatorLayoutRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63632) Then
                        FormInvoker.ProcessProject(EmulatorLayoutRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63636))
                    End If
                End If

                If lastCaption.ProcessProject.GetSelectionLoader IsNot Nothing Then
                    ReferenceEventArgs.ProcessProject(StreamOptionsRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.buu)
                    ReferenceEventArgs.ProcessProject(OutlineRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.but)
                    ReferenceEventArgs.ProcessProject(BookmarkScopeRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.buv)
                    ReferenceEventArgs.ProcessProject(ToolboxStreamRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.buw)
                    DialogManager.ProcessProject(StubTypeRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.firstGenerator)
                    DialogManager.ProcessProject(ActionContextRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.bux)
                    DialogManager.ProcessProject(EmulatorRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.bva)
                    DialogManager.ProcessProject(QueueCollectionRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.buy)
                    DialogManager.ProcessProject(DeviceLoaderRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetSelectionLoader.buz)
                    Dim rowNodes As New List(Of DevComponents.AdvTree.Node)
                    For index As Integer = TemplateProvider.ProcessProject(63644) To OptionsDesigner.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.bur) - TemplateProvider.ProcessProject(63640) Step TemplateProvider.ProcessProject(63688)
                        Dim node As New DevComponents.AdvTree.Node()
                        ConnectionOptions.ProcessProject(node, index)
                        SolutionEditor.ProcessProject(node, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57042)), SymbolResolver.ProcessProject(index + TemplateProvider.ProcessProject(63648))))
                        AssistantList.ProcessProject(node, TemplateProvider.ProcessProject(63652) <> 0)
                        Dim cell1 As New DevComponents.AdvTree.Cell()
                        ReferenceLoader.ProcessProject(cell1, TemplateProvider.ProcessProject(63656))
                        DockingPaneQueue.ProcessProject(cell1, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.bur, index)))
                        Dim cell2 As New DevComponents.AdvTree.Cell()
                        ReferenceLoader.ProcessProject(cell2, TemplateProvider.ProcessProject(63660))
                        DockingPaneQueue.ProcessProject(cell2, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.dataList, index)))
                        Dim cell3 As New DevComponents.AdvTree.Cell()
                        ReferenceLoader.ProcessProject(cell3, TemplateProvider.ProcessProject(63664))
                        DockingPaneQueue.ProcessProject(cell3, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.parentQuery, index)))
                        Dim cell4 As New DevComponents.AdvTree.Cell()
                        ReferenceLoader.ProcessProject(cell4, TemplateProvider.ProcessProject(63668))
                        DockingPaneQueue.ProcessProject(cell4, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.wrapperMap, index)))
                        Dim cell5 As New DevComponents.AdvTree.Cell()
                        ReferenceLoader.ProcessProject(cell5, TemplateProvider.ProcessProject(63672))
                        DockingPaneQueue.ProcessProject(cell5, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.firstOutput, index)))
                        Dim cell6 As New DevComponents.AdvTree.Cell()
                        ReferenceLoader.ProcessProject(cell6, TemplateProvider.ProcessProject(63676))
                        DockingPaneQueue.ProcessProject(cell6, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.bus, index)))
                        Dim cell7 As New DevComponents.AdvTree.Cell()
                        ReferenceLoader.ProcessProject(cell7, TemplateProvider.ProcessProject(63680))
                        DockingPaneQueue.ProcessProject(cell7, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.propStoreAvailable, index)))
                        Dim cell8 As New DevComponents.AdvTree.Cell()
                        ReferenceLoader.ProcessProject(cell8, TemplateProvider.ProcessProject(63684))
                        DockingPaneQueue.ProcessProject(cell8, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.lineDisposed, index)))
                        SelectionSet.ProcessProject(ContextContext.ProcessProject(node), cell1)
                        SelectionSet.ProcessProject(ContextContext.ProcessProject(node), cell2)
                        SelectionSet.ProcessProject(ContextContext.ProcessProject(node), cell3)
                        SelectionSet.ProcessProject(ContextContext.ProcessProject(node), cell4)
                        SelectionSet.ProcessProject(ContextContext.ProcessProject(node), cell5)
                        SelectionSet.ProcessProject(ContextContext.ProcessProject(node), cell6)
                        SelectionSet.ProcessProject(ContextContext.ProcessProject(node), cell7)
                        SelectionSet.ProcessProject(ContextContext.ProcessProject(node), cell8)
                        ToolbarEditor.ProcessProject(rowNodes, node)
                        ServerToken.cis()
                    Next
                    DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(ContextManagerRegistryOptions.ProcessProject(Me)))
                    LineCollection.ProcessProject(SolutionConverter.ProcessProject(ContextManagerRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(rowNodes))
                    AssemblyAttribute.ProcessProject(ContextManagerRegistryOptions.ProcessProject(Me))
                    ControlSite.ProcessProject(ImageToken.ProcessProject(StoreContextRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(StoreContextRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57059)), IconTypeRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.buq)))
                    ControlSite.ProcessProject(ImageToken.ProcessProject(AddinInvokerRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(AddinInvokerRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57100)), ReferenceFactoryRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetSelectionLoader.bup)))
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(StoreContextRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63692) Then
                        FormInvoker.ProcessProject(StoreContextRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63696))
                    End If
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(AddinInvokerRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63700) Then
                        FormInvoker.ProcessProject(AddinInvokerRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63704))
                    End If
                End If

                If lastCaption.ProcessProject.GetConfigInvoker IsNot Nothing Then
                    DialogManager.ProcessProject(PathSerializerRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetConfigInvoker.bve)
                    ControlSite.ProcessProject(ImageToken.ProcessProject(ActivatorTokenRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(ActivatorTokenRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(56967)), MethodProviderRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetConfigInvoker.bvc)))
                    Dim listNodes As New List(Of DevComponents.AdvTree.Node)
                    For index As Integer = TemplateProvider.ProcessProject(63712) To OptionsDesigner.ProcessProject(lastCaption.ProcessProject.GetConfigInvoker.firstGenerator) - TemplateProvider.ProcessProject(63708) Step TemplateProvider.ProcessProject(63716)
                        Dim node As New DevComponents.AdvTree.Node()
                        ConnectionOptions.ProcessProject(node, index)
                        SolutionEditor.ProcessProject(node, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetConfigInvoker.firstGenerator, index)))
                        ToolbarEditor.ProcessProject(listNodes, node)
                        ServerToken.cis()
                    Next
                    DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(ResourceTableRegistryOptions.ProcessProject(Me)))
                    LineCollection.ProcessProject(SolutionConverter.ProcessProject(ResourceTableRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(listNodes))
                    AssemblyAttribute.ProcessProject(ResourceTableRegistryOptions.ProcessProject(Me))
                    listNodes = New List(Of DevComponents.AdvTree.Node)
                    For index As Integer = TemplateProvider.ProcessProject(63724) To OptionsDesigner.ProcessProject(lastCaption.ProcessProject.GetConfigInvoker.bvd) - TemplateProvider.ProcessProject(63720) Step TemplateProvider.ProcessProject(63728)
                        Dim node As New DevComponents.AdvTree.Node()
                        ConnectionOptions.ProcessProject(node, index)
                        SolutionEditor.ProcessProject(node, SymbolResolver.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.GetConfigInvoker.bvd, index)))
                        ToolbarEditor.ProcessProject(listNodes, node)
                        ServerToken.cis()
                    Next
                    DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(TreeNodeFactoryRegistryOptions.ProcessProject(Me)))
                    LineCollection.ProcessProject(SolutionConverter.ProcessProject(TreeNodeFactoryRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(listNodes))
                    AssemblyAttribute.ProcessProject(TreeNodeFactoryRegistryOptions.ProcessProject(Me))
                    listNodes = ServerHelperSelectionSite.lastCaption
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(ActivatorTokenRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63732) Then
                        FormInvoker.ProcessProject(ActivatorTokenRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63736))
                    End If
                End If

                If lastCaption.ProcessProject.GetActivatorToken IsNot Nothing Then
                    ControlSite.ProcessProject(ImageToken.ProcessProject(ConfigInvokerRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(ConfigInvokerRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57117)), DatabaseServiceRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetActivatorToken.bvg)))
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(ConfigInvokerRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63740) Then
                        FormInvoker.ProcessProject(ConfigInvokerRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63744))
                    End If
                End If

                If lastCaption.ProcessProject.GetStoreContext IsNot Nothing Then
                    ControlSite.ProcessProject(ImageToken.ProcessProject(SelectionLoaderRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(SelectionLoaderRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57142)), DirectoryResolverRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetStoreContext.bvn)))
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(SelectionLoaderRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63748) Then
                        FormInvoker.ProcessProject(SelectionLoaderRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63752))
                    End If
                End If

                If lastCaption.ProcessProject.GetDeviceLoader IsNot Nothing Then
                    DialogManager.ProcessProject(ContextTokenRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.lineDisposed)
                    DialogManager.ProcessProject(PathRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.captionInitialized)
                    DialogManager.ProcessProject(OptionsListRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.dataList)
                    DialogManager.ProcessProject(PageInvokerRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.parentQuery)
                    DialogManager.ProcessProject(EmulatorEditorRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.syncObjectEnabled)
                    DialogManager.ProcessProject(LineRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.parentOutput)
                    DialogManager.ProcessProject(MethodInfoRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.sessionCache)
                    ControlSite.ProcessProject(ImageToken.ProcessProject(IconEditorRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(IconEditorRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57159)), TemplateTokenRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetDeviceLoader.bvq)))
                    ControlSite.ProcessProject(ImageToken.ProcessProject(WindowQueueRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(WindowQueueRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57001)), DomainFactoryRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetDeviceLoader.bvr)))
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(IconEditorRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63756) Then
                        FormInvoker.ProcessProject(IconEditorRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63760))
                    End If
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(WindowQueueRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63764) Then
                        FormInvoker.ProcessProject(WindowQueueRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63768))
                    End If
                    DialogManager.ProcessProject(DeviceInvokerRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.firstOutput)
                    DialogManager.ProcessProject(BookmarkAttributeRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.wrapperMap)
                    DialogManager.ProcessProject(SolutionStreamRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.firstGenerator)
                    DialogManager.ProcessProject(MemoryTableRegistryOptions.ProcessProject(Me), lastCaption.ProcessProject.GetDeviceLoader.propStoreAvailable)
                    ControlSite.ProcessProject(ImageToken.ProcessProject(BitmapEditorRegistryOptions.ProcessProject(Me)))
                    SolutionOptions.ProcessProject(ImageToken.ProcessProject(BitmapEditorRegistryOptions.ProcessProject(Me)), ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(57216)), EmulatorOptionsRegistryOptions.ProcessProject(lastCaption.ProcessProject.GetDeviceLoader.bvp)))
                    If ViewScope.ProcessProject(ImageToken.ProcessProject(BitmapEditorRegistryOptions.ProcessProject(Me))) > TemplateProvider.ProcessProject(63772) Then
                        FormInvoker.ProcessProject(BitmapEditorRegistryOptions.ProcessProject(Me), TemplateProvider.ProcessProject(63776))
                    End If
                End If
            End If
        End If
    End Sub

#End Region

End Class
