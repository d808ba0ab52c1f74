' Builds the control's content in one pass: ProcessProject starts from Me, reaches a set of nested
' objects through helper types, and configures them. It sets them up with numbers, flags, points,
' sizes and paddings read from TemplateProvider, TemplateProvider.cfz and AspectResolver, then
' links them to one another and to Me. No nested object is held in a field or local; each step
' fetches its target again with a call such as OutlineStream.ProcessProject(Me), so all steps
' share state only through Me. Calls near the start open a bracket on each of seventeen objects
' and on Me. Matching calls near the end close it in the same sequence, and all setup sits between
' the two. The only locals are two DotNetBar item collections and two item arrays that fill them.
Partial Public NotInheritable Class FunctionStream
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' The body is one straight sequence with no branch or loop, so each statement runs once per
    ''' call, in source order. If any helper throws, the method stops at that statement and every
    ''' later step, including the closing bracket calls at the end, is left undone.
    ''' DebuggerStepThrough makes the debugger step over the whole body, so set a breakpoint inside
    ''' it to stop here. Being Private, it can only be started from code inside FunctionStream.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub ProcessProject()
        ' Lines from here through the first bracket call all hand Me to a helper together with a
        ' value read from a parameterless member of another type. The first two read
        ' ControlEventArgs and SelectionLayout once each.
        FunctionLayout.ProcessProject(Me, ControlEventArgs.ProcessProject)
        EmulatorFactory.ProcessProject(Me, SelectionLayout.ProcessProject)
        ' From here the second argument repeats a cycle of five: BookmarkEditor, EditorList,
        ' ConfigOptions, DirectoryDictionary, MemoryManager. The 35 lines that use the cycle give
        ' each of those five to exactly seven helpers. A line inserted into the run breaks the
        ' cycle for every line after it unless its second argument is chosen to match.
        PcitureLoader.ProcessProject(Me, BookmarkEditor.ProcessProject)
        AssistantDictionary.ProcessProject(Me, EditorList.ProcessProject)
        LineConverter.ProcessProject(Me, ConfigOptions.ProcessProject)
        BookmarkInfo.ProcessProject(Me, DirectoryDictionary.ProcessProject)
        ReferenceDictionary.ProcessProject(Me, MemoryManager.ProcessProject)
        ProjectToken.ProcessProject(Me, BookmarkEditor.ProcessProject)
        WindowLoader.ProcessProject(Me, EditorList.ProcessProject)
        ClientStack.ProcessProject(Me, ConfigOptions.ProcessProject)
        FileStack.ProcessProject(Me, DirectoryDictionary.ProcessProject)
        NetworkLoader.ProcessProject(Me, MemoryManager.ProcessProject)
        Activity.ProcessProject(Me, BookmarkEditor.ProcessProject)
        EmulatorType.ProcessProject(Me, EditorList.ProcessProject)
        AddinSettings.ProcessProject(Me, ConfigOptions.ProcessProject)
        FormStack.ProcessProject(Me, DirectoryDictionary.ProcessProject)
        MenuInvoker.ProcessProject(Me, MemoryManager.ProcessProject)
        ConditionOptions.ProcessProject(Me, BookmarkEditor.ProcessProject)
        BuilderProvider.ProcessProject(Me, EditorList.ProcessProject)
        IconScope.ProcessProject(Me, ConfigOptions.ProcessProject)
        ResourceOptions.ProcessProject(Me, DirectoryDictionary.ProcessProject)
        DirectoryType.ProcessProject(Me, MemoryManager.ProcessProject)
        AssistantStack.ProcessProject(Me, BookmarkEditor.ProcessProject)
        VectorCollection.ProcessProject(Me, EditorList.ProcessProject)
        EmulatorToken.ProcessProject(Me, ConfigOptions.ProcessProject)
        ActionCollection.ProcessProject(Me, DirectoryDictionary.ProcessProject)
        ActivatorInfo.ProcessProject(Me, MemoryManager.ProcessProject)
        ProjectContext.ProcessProject(Me, BookmarkEditor.ProcessProject)
        PaneInfo.ProcessProject(Me, EditorList.ProcessProject)
        BitmapProxy.ProcessProject(Me, ConfigOptions.ProcessProject)
        TemplateList.ProcessProject(Me, DirectoryDictionary.ProcessProject)
        OutlineEventArgs.ProcessProject(Me, MemoryManager.ProcessProject)
        PaneStack.ProcessProject(Me, BookmarkEditor.ProcessProject)
        NodeAttribute.ProcessProject(Me, EditorList.ProcessProject)
        OutlineCollection.ProcessProject(Me, ConfigOptions.ProcessProject)
        AspectInfo.ProcessProject(Me, DirectoryDictionary.ProcessProject)
        StoreDictionary.ProcessProject(Me, MemoryManager.ProcessProject)
        ' Opening bracket calls, one per nested object. Nine objects get
        ' ConnectionResolver.DeployPackage: VectorLayout, OutlineStream, DatabaseHelper,
        ' RegistryEditor, MenuItemToken, QueueType, StubStream, AssistantService and
        ' TextFileSettings. The eight that get ComponentSerializer.ProcessProject are
        ' OutlineStream, ServerDictionary, PluginList, BitmapProvider, Selection, TemplateHelper,
        ' WindowList and NodeToken. Each has a matching call in the closing run at the end:
        ' ServerSerializer.DeployPackage for the first set and DomainScope.ProcessProject for the
        ' second.
        ConnectionResolver.DeployPackage(VectorLayout.ProcessProject(Me))
        ' OutlineStream is the only object that takes both kinds of opening call,
        ' ComponentSerializer first. The closing run mirrors this with DomainScope first and then
        ' ServerSerializer.DeployPackage.
        ComponentSerializer.ProcessProject(OutlineStream.ProcessProject(Me))
        ConnectionResolver.DeployPackage(OutlineStream.ProcessProject(Me))
        ConnectionResolver.DeployPackage(DatabaseHelper.ProcessProject(Me))
        ComponentSerializer.ProcessProject(ServerDictionary.ProcessProject(Me))
        ConnectionResolver.DeployPackage(RegistryEditor.ProcessProject(Me))
        ComponentSerializer.ProcessProject(PluginList.ProcessProject(Me))
        ConnectionResolver.DeployPackage(MenuItemToken.ProcessProject(Me))
        ComponentSerializer.ProcessProject(BitmapProvider.ProcessProject(Me))
        ConnectionResolver.DeployPackage(QueueType.ProcessProject(Me))
        ComponentSerializer.ProcessProject(Selection.ProcessProject(Me))
        ConnectionResolver.DeployPackage(StubStream.ProcessProject(Me))
        ComponentSerializer.ProcessProject(TemplateHelper.ProcessProject(Me))
        ConnectionResolver.DeployPackage(AssistantService.ProcessProject(Me))
        ComponentSerializer.ProcessProject(WindowList.ProcessProject(Me))
        ConnectionResolver.DeployPackage(TextFileSettings.ProcessProject(Me))
        ComponentSerializer.ProcessProject(NodeToken.ProcessProject(Me))
        ' After every nested object has been opened, Me itself is opened. Its counterpart,
        ' ServerSerializer.ProcessProject with Me, is the last statement of the method, so the
        ' bracket on Me encloses all the others.
        ConnectionResolver.ProcessProject(Me)
        ' Configuration of VectorLayout begins here and runs to the StoreList call below. Every
        ' argument is fetched anew from TemplateProvider with its own literal, rather than reused
        ' from an earlier line.
        ViewTree.ProcessProject(VectorLayout.ProcessProject(Me), TemplateProvider.ProcessProject(8172))
        SolutionSet.ProcessProject(VectorLayout.ProcessProject(Me), DiskType.ProcessProject)
        DomainType.ProcessProject(VectorLayout.ProcessProject(Me), TemplateProvider.ProcessProject(8176))
        ' Pairs OutlineStream with VectorLayout. The first argument is what
        ' TreeNodeSettings.DeployPackage returns for VectorLayout, and OutlineStream is handed in
        ' alongside it. The same QueueList pattern later pairs OutlineStream with seven objects,
        ' and each of those with one more. At the very end it pairs Me with VectorLayout through
        ' TreeNodeSettings.ProcessProject instead of DeployPackage.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(VectorLayout.ProcessProject(Me)), OutlineStream.ProcessProject(Me))
        ' Color.Empty is the default System.Drawing color value, whose IsEmpty is True. Unlike
        ' most arguments in this method, it is a fixed constant and is not read from
        ' TemplateProvider.
        MethodEventArgs.ProcessProject(VectorLayout.ProcessProject(Me), System.Drawing.Color.Empty)
        OptionsTree.ProcessProject(VectorLayout.ProcessProject(Me), TemplateProvider.ProcessProject(8180))
        ' System.Drawing.Point takes x then y, so the first TemplateProvider read becomes the
        ' horizontal coordinate and the second the vertical one.
        GroupInfo.ProcessProject(VectorLayout.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8184), TemplateProvider.ProcessProject(8188)))
        ' System.Windows.Forms.Padding with four arguments takes them as left, top, right and
        ' bottom. The four reads here map to the edges in that order, and swapping two lines of
        ' arguments swaps the edges.
        LineInfo.ProcessProject(VectorLayout.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8192), TemplateProvider.ProcessProject(8196), TemplateProvider.ProcessProject(8200), TemplateProvider.ProcessProject(8204)))
        ' ProjectAttribute.DeployPackage gets a value from AspectResolver, whose arguments in this
        ' method do not follow the evenly spaced TemplateProvider sequence. Each object's
        ' ProjectAttribute call has its own AspectResolver argument, except the shared value noted
        ' at OutlineStream.
        ProjectAttribute.DeployPackage(VectorLayout.ProcessProject(Me), AspectResolver.ProcessProject(9963))
        ClientHelper.ProcessProject(VectorLayout.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8208), TemplateProvider.ProcessProject(8212)))
        ' XmlFileList.ProcessProject returns an object derived from VectorLayout. This and the
        ' next seven statements configure that object or further objects drawn from it through
        ' NetworkService, AssistantStream, SolutionToken and PageLoader.
        QueueContext.ProcessProject(XmlFileList.ProcessProject(VectorLayout.ProcessProject(Me)), TemplateProvider.ProcessProject(8216))
        ' StubResolver is called three times in this group. Two calls pass the same
        ' CommandTree.ProcessProject value for two different sub-objects, and the third passes a
        ' value built by TextFile.
        StubResolver.ProcessProject(NetworkService.ProcessProject(XmlFileList.ProcessProject(VectorLayout.ProcessProject(Me))), CommandTree.ProcessProject)
        StubResolver.ProcessProject(AssistantStream.ProcessProject(XmlFileList.ProcessProject(VectorLayout.ProcessProject(Me))), CommandTree.ProcessProject)
        ConfigSerializer.ProcessProject(XmlFileList.ProcessProject(VectorLayout.ProcessProject(Me)), TemplateProvider.ProcessProject(8220))
        AspectSettings.ProcessProject(XmlFileList.ProcessProject(VectorLayout.ProcessProject(Me)), TemplateProvider.ProcessProject(8224))
        ' TextFile.ProcessProject combines three separate TemplateProvider reads into one value
        ' before it reaches StubResolver. The same three-read shape recurs for CommandConverter
        ' and ToolboxFactory on every QueueOptions sub-object further down.
        StubResolver.ProcessProject(SolutionToken.ProcessProject(XmlFileList.ProcessProject(VectorLayout.ProcessProject(Me))), TextFile.ProcessProject(TemplateProvider.ProcessProject(8228), TemplateProvider.ProcessProject(8232), TemplateProvider.ProcessProject(8236)))
        ContextSettings.ProcessProject(PageLoader.ProcessProject(XmlFileList.ProcessProject(VectorLayout.ProcessProject(Me))), TemplateProvider.ProcessProject(8240))
        DockingPaneSite.ProcessProject(XmlFileList.ProcessProject(VectorLayout.ProcessProject(Me)), TemplateProvider.ProcessProject(8244))
        ' StoreList is given VectorLayout directly, after the XmlFileList group. The other
        ' StoreList calls in this method also come near the end of their object's setup.
        StoreList.ProcessProject(VectorLayout.ProcessProject(Me), TemplateProvider.ProcessProject(8248))
        ' Setup of OutlineStream begins here and runs through the ActivatorStream call. It covers
        ' its own DotNetBar item collection, its links to seven objects and a tab item list.
        DeviceStream.ProcessProject(OutlineStream.ProcessProject(Me), CommandTree.ProcessProject)
        ' Three DeviceHelper calls take AspectResolver values for objects reached from
        ' PageFactory: MethodHelper's result, OptionsStack's result, and PageFactory's result
        ' itself. The first two of those objects are stored into the controlBoxItems array a few
        ' lines later.
        DeviceHelper.ProcessProject(MethodHelper.ProcessProject(PageFactory.ProcessProject(OutlineStream.ProcessProject(Me))), AspectResolver.ProcessProject(8255))
        DeviceHelper.ProcessProject(OptionsStack.ProcessProject(PageFactory.ProcessProject(OutlineStream.ProcessProject(Me))), AspectResolver.ProcessProject(8258))
        DeviceHelper.ProcessProject(PageFactory.ProcessProject(OutlineStream.ProcessProject(Me)), AspectResolver.ProcessProject(8261))
        ' Captured once in a local because it is needed only by the ClientSettings call below,
        ' after the array has been filled.
        Dim controlBoxSubItems As DevComponents.DotNetBar.SubItemsCollection = ViewStack.ProcessProject(PageFactory.ProcessProject(OutlineStream.ProcessProject(Me)))
        ' OptionsTableSelectionSite returns a BaseItem array whose length comes from a
        ' TemplateProvider read. Visual Basic arrays are zero-based, so each index read below must
        ' be less than that length. An index equal to or beyond it raises IndexOutOfRangeException
        ' at the assignment.
        Dim controlBoxItems As DevComponents.DotNetBar.BaseItem() = OptionsTableSelectionSite.ProcessProject(TemplateProvider.ProcessProject(8252))
        ' The two slots are filled with the same objects that received DeviceHelper calls above,
        ' but in the opposite order: OptionsStack before MethodHelper. Which object lands in which
        ' slot depends only on the two index reads, not on the order of these lines.
        controlBoxItems(TemplateProvider.ProcessProject(8256)) = OptionsStack.ProcessProject(PageFactory.ProcessProject(OutlineStream.ProcessProject(Me)))
        controlBoxItems(TemplateProvider.ProcessProject(8260)) = MethodHelper.ProcessProject(PageFactory.ProcessProject(OutlineStream.ProcessProject(Me)))
        ' Runs only after both slots are assigned, so ClientSettings sees a filled array together
        ' with the collection taken from ViewStack.
        ClientSettings.ProcessProject(controlBoxSubItems, controlBoxItems)
        ' These seven calls pair OutlineStream with DatabaseHelper, QueueType, RegistryEditor,
        ' MenuItemToken, StubStream, AssistantService and TextFileSettings, in that order. This
        ' order differs from the order of the opening bracket calls. Each of the seven later gets
        ' its own forty-line setup section.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(OutlineStream.ProcessProject(Me)), DatabaseHelper.ProcessProject(Me))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(OutlineStream.ProcessProject(Me)), QueueType.ProcessProject(Me))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(OutlineStream.ProcessProject(Me)), RegistryEditor.ProcessProject(Me))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(OutlineStream.ProcessProject(Me)), MenuItemToken.ProcessProject(Me))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(OutlineStream.ProcessProject(Me)), StubStream.ProcessProject(Me))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(OutlineStream.ProcessProject(Me)), AssistantService.ProcessProject(Me))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(OutlineStream.ProcessProject(Me)), TextFileSettings.ProcessProject(Me))
        ' OptionsTree, GroupInfo, LineInfo, ProjectAttribute.DeployPackage, ClientHelper and
        ' StoreList are shared helpers. VectorLayout, OutlineStream and the per-object sections
        ' below all use them with the same argument shapes.
        OptionsTree.ProcessProject(OutlineStream.ProcessProject(Me), TemplateProvider.ProcessProject(8264))
        ActionTable.ProcessProject(OutlineStream.ProcessProject(Me), ToolboxQueue.ProcessProject)
        GroupInfo.ProcessProject(OutlineStream.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8268), TemplateProvider.ProcessProject(8272)))
        LineInfo.ProcessProject(OutlineStream.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8276), TemplateProvider.ProcessProject(8280), TemplateProvider.ProcessProject(8284), TemplateProvider.ProcessProject(8288)))
        ' The AspectResolver argument here is the same one passed to ActivatorStream for
        ' OutlineStream at the end of this block. Changing one without the other makes the two
        ' calls receive different values.
        ProjectAttribute.DeployPackage(OutlineStream.ProcessProject(Me), AspectResolver.ProcessProject(9982))
        ' The comparison turns a numeric read into a Boolean. For example, a read of 0 passes
        ' False, while 1, -1 or any other non-zero value passes True. Every "<> 0" argument in
        ' this method works the same way.
        OptionsService.ProcessProject(OutlineStream.ProcessProject(Me), TemplateProvider.ProcessProject(8292) <> 0)
        ' AspectAttribute combines an AspectResolver value with one TemplateProvider.cfz read and
        ' one TemplateProvider.ProcessProject read. The same AspectResolver argument also opens
        ' the DomainProvider call three lines below, so both built values start from the same
        ' input.
        ConditionSet.ProcessProject(OutlineStream.ProcessProject(Me), AspectAttribute.ProcessProject(AspectResolver.ProcessProject(8807), TemplateProvider.cfz(8296), TemplateProvider.ProcessProject(8300)))
        OptionsType.ProcessProject(OutlineStream.ProcessProject(Me), TemplateProvider.ProcessProject(8304))
        ClientHelper.ProcessProject(OutlineStream.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8308), TemplateProvider.ProcessProject(8312)))
        ' CByte converts the last read to a Byte. A value outside 0 to 255 raises
        ' OverflowException here, and the method stops before the remaining setup.
        ConnectionTable.ProcessProject(OutlineStream.ProcessProject(Me), DomainProvider.ProcessProject(AspectResolver.ProcessProject(8807), TemplateProvider.cfz(8316), TemplateProvider.ProcessProject(8320), TemplateProvider.ProcessProject(8324), CByte(TemplateProvider.ProcessProject(8328))))
        StoreList.ProcessProject(OutlineStream.ProcessProject(Me), TemplateProvider.ProcessProject(8332))
        ' The second item collection of the method. It comes from NetworkStream for OutlineStream
        ' and is filled from the tabItems array below.
        Dim tabSubItems As DevComponents.DotNetBar.SubItemsCollection = NetworkStream.ProcessProject(OutlineStream.ProcessProject(Me))
        ' Sized by its own TemplateProvider read. It must hold the seven slots assigned next, so
        ' the length read has to exceed every one of the seven index reads.
        Dim tabItems As DevComponents.DotNetBar.BaseItem() = OptionsTableSelectionSite.ProcessProject(TemplateProvider.ProcessProject(8336))
        ' The seven items stored here are XmlFileContext, ConnectionSet, DatabaseToken,
        ' ConnectionManager, PartitionEventArgs, ControlInfo and SymbolAttribute. Each is later
        ' linked in both directions with one of the seven objects paired to OutlineStream above.
        tabItems(TemplateProvider.ProcessProject(8340)) = XmlFileContext.ProcessProject(Me)
        tabItems(TemplateProvider.ProcessProject(8344)) = ConnectionSet.ProcessProject(Me)
        tabItems(TemplateProvider.ProcessProject(8348)) = DatabaseToken.ProcessProject(Me)
        tabItems(TemplateProvider.ProcessProject(8352)) = ConnectionManager.ProcessProject(Me)
        tabItems(TemplateProvider.ProcessProject(8356)) = PartitionEventArgs.ProcessProject(Me)
        tabItems(TemplateProvider.ProcessProject(8360)) = ControlInfo.ProcessProject(Me)
        tabItems(TemplateProvider.ProcessProject(8364)) = SymbolAttribute.ProcessProject(Me)
        ' Called after the last slot is set, mirroring the controlBoxItems handling, so the
        ' collection receives all seven items at once.
        ClientSettings.ProcessProject(tabSubItems, tabItems)
        ' The closing two steps of OutlineStream's own setup. ActivatorStream reuses the
        ' AspectResolver value given to ProjectAttribute.DeployPackage for OutlineStream.
        TreeNodeCollectionProxy.ProcessProject(OutlineStream.ProcessProject(Me), TemplateProvider.ProcessProject(8368))
        ActivatorStream.ProcessProject(OutlineStream.ProcessProject(Me), AspectResolver.ProcessProject(9982))
        ' First of seven forty-line sections with the same layout, one per object paired to
        ' OutlineStream. Each section first pairs its object with a second object, then configures
        ' its own object in eight steps. It then configures the second object in 24 steps and two
        ' objects that the second object is handed. It ends with four steps on the tab item linked
        ' to this section. Here the pairing is DatabaseHelper with ServerDictionary.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(DatabaseHelper.ProcessProject(Me)), ServerDictionary.ProcessProject(Me))
        ToolboxTree.ProcessProject(DatabaseHelper.ProcessProject(Me), TemplateProvider.ProcessProject(8372))
        GroupInfo.ProcessProject(DatabaseHelper.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8376), TemplateProvider.ProcessProject(8380)))
        LineInfo.ProcessProject(DatabaseHelper.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8384), TemplateProvider.ProcessProject(8388), TemplateProvider.ProcessProject(8392), TemplateProvider.ProcessProject(8396)))
        ProjectAttribute.DeployPackage(DatabaseHelper.ProcessProject(Me), AspectResolver.ProcessProject(10015))
        ClientHelper.ProcessProject(DatabaseHelper.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8400), TemplateProvider.ProcessProject(8404)))
        StoreList.ProcessProject(DatabaseHelper.ProcessProject(Me), TemplateProvider.ProcessProject(8408))
        ' ActivatorSettings ties DatabaseHelper to the tab item XmlFileContext. The reverse tie
        ' comes at the ToolbarInvoker call near the end of this section, where XmlFileContext is
        ' given DatabaseHelper. A changed pairing has to be changed in both places.
        ActivatorSettings.ProcessProject(DatabaseHelper.ProcessProject(Me), XmlFileContext.ProcessProject(Me))
        ' From here, 24 statements configure ServerDictionary. The same 24 helpers, in the same
        ' order, are applied to PluginList, BitmapProvider, Selection, TemplateHelper, WindowList
        ' and NodeToken in the later sections. Only the TemplateProvider and AspectResolver
        ' arguments and the paired objects differ.
        Process.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8412))
        ' Five helpers in this block take Boolean flags built from "<> 0" reads: PartitionHelper,
        ' DialogTable, DialogQueue, ActivatorAttribute and StreamStack. ControlProxy also takes
        ' one a few lines later.
        PartitionHelper.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8416) <> 0)
        DialogTable.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8420) <> 0)
        ' DeviceStream is given the same ReferenceToken.ProcessProject value in all seven copies
        ' of this block. VectorLayout and OutlineStream get CommandTree.ProcessProject from the
        ' same helper instead.
        DeviceStream.ProcessProject(ServerDictionary.ProcessProject(Me), ReferenceToken.ProcessProject)
        ' QueueOptions.ProcessProject returns a sub-object of ServerDictionary, and the next four
        ' statements configure it. CommandConverter and ToolboxFactory each take a value that
        ' TextFile builds from three reads.
        CommandConverter.ProcessProject(QueueOptions.ProcessProject(ServerDictionary.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(8424), TemplateProvider.ProcessProject(8428), TemplateProvider.ProcessProject(8432)))
        ToolboxFactory.ProcessProject(QueueOptions.ProcessProject(ServerDictionary.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(8436), TemplateProvider.ProcessProject(8440), TemplateProvider.ProcessProject(8444)))
        ' PackageOptions receives the same AspectResolver argument here and in the six matching
        ' blocks, so all seven sub-objects get one shared value.
        PackageOptions.ProcessProject(QueueOptions.ProcessProject(ServerDictionary.ProcessProject(Me)), AspectResolver.ProcessProject(8191))
        TextFileSite.ProcessProject(QueueOptions.ProcessProject(ServerDictionary.ProcessProject(Me)), TemplateProvider.ProcessProject(8448))
        DialogQueue.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8452) <> 0)
        OptionsTree.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8456))
        ActivatorAttribute.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8460) <> 0)
        StreamStack.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8464) <> 0)
        ' Point and Padding arguments follow the same x, y and left, top, right, bottom order
        ' described for VectorLayout.
        GroupInfo.ProcessProject(ServerDictionary.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8468), TemplateProvider.ProcessProject(8472)))
        ' LineInfo.ProcessProject is used for nested objects, while Me is given
        ' LineInfo.DeployPackage near the end. The two are different members and are not
        ' interchangeable when copying a line.
        LineInfo.ProcessProject(ServerDictionary.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8476), TemplateProvider.ProcessProject(8480), TemplateProvider.ProcessProject(8484), TemplateProvider.ProcessProject(8488)))
        ControlProxy.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8492) <> 0)
        ProjectAttribute.DeployPackage(ServerDictionary.ProcessProject(Me), AspectResolver.ProcessProject(10058))
        ' ActionProvider pairs ServerDictionary with AssemblyQueue, and PageResolver pairs it with
        ' VectorResolver. AssemblyQueue and VectorResolver are configured after this block, and
        ' the other six blocks have their own pairs obtained the same way.
        ActionProvider.ProcessProject(ServerDictionary.ProcessProject(Me), AssemblyQueue.ProcessProject(Me))
        PageResolver.ProcessProject(ServerDictionary.ProcessProject(Me), VectorResolver.ProcessProject(Me))
        ' As with PackageOptions, OptionsFactory takes one AspectResolver argument that is
        ' identical across all seven blocks.
        OptionsFactory.ProcessProject(ServerDictionary.ProcessProject(Me), AspectResolver.ProcessProject(8235))
        ClientHelper.ProcessProject(ServerDictionary.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8496), TemplateProvider.ProcessProject(8500)))
        ' BuilderTable's result for ServerDictionary receives VectorResolver, the same object
        ' handed to PageResolver three lines up. Both calls must name the same object for the
        ' block to stay consistent.
        ServerCollection.ProcessProject(BuilderTable.ProcessProject(ServerDictionary.ProcessProject(Me)), VectorResolver.ProcessProject(Me))
        StoreList.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8504))
        ' A second Size for ServerDictionary, given through MenuItemSettings, separate from the
        ' one given through ClientHelper above. Each comes from its own pair of width and height
        ' reads.
        MenuItemSettings.ProcessProject(ServerDictionary.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8508), TemplateProvider.ProcessProject(8512)))
        NetworkInvoker.ProcessProject(ServerDictionary.ProcessProject(Me), TemplateProvider.ProcessProject(8516))
        ' AssemblyQueue, the object handed to ActionProvider, gets only this one call.
        ' PcitureEventArgs.ProcessProject supplies the same value for all seven such objects.
        ActivatorProvider.ProcessProject(AssemblyQueue.ProcessProject(Me), PcitureEventArgs.ProcessProject)
        ' Three steps for VectorResolver, the object handed to PageResolver: a TemplateProvider
        ' number, an AspectResolver value, and the shared ToolboxQueue.ProcessProject value that
        ' ActionTable also receives.
        TextFileSite.ProcessProject(VectorResolver.ProcessProject(Me), TemplateProvider.ProcessProject(8520))
        EmulatorStack.ProcessProject(VectorResolver.ProcessProject(Me), AspectResolver.ProcessProject(10083))
        MenuSerializer.ProcessProject(VectorResolver.ProcessProject(Me), ToolboxQueue.ProcessProject)
        ' Closes the two-way tie with DatabaseHelper and then configures XmlFileContext with a
        ' flag and two AspectResolver values. All seven tab items get this same four-step ending
        ' in their sections.
        ToolbarInvoker.ProcessProject(XmlFileContext.ProcessProject(Me), DatabaseHelper.ProcessProject(Me))
        ' SolutionCollection, DeviceHelper and BitmapStream complete the tab item. DeviceHelper is
        ' the same helper that configured the PageFactory-related objects of OutlineStream.
        SolutionCollection.ProcessProject(XmlFileContext.ProcessProject(Me), TemplateProvider.ProcessProject(8524) <> 0)
        DeviceHelper.ProcessProject(XmlFileContext.ProcessProject(Me), AspectResolver.ProcessProject(10110))
        BitmapStream.ProcessProject(XmlFileContext.ProcessProject(Me), AspectResolver.ProcessProject(10137))
        ' Second section: RegistryEditor paired with PluginList, with SymbolAttribute as the
        ' linked tab item and StreamInfo and ClientTree as PluginList's extra pair.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(RegistryEditor.ProcessProject(Me)), PluginList.ProcessProject(Me))
        ToolboxTree.ProcessProject(RegistryEditor.ProcessProject(Me), TemplateProvider.ProcessProject(8528))
        GroupInfo.ProcessProject(RegistryEditor.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8532), TemplateProvider.ProcessProject(8536)))
        LineInfo.ProcessProject(RegistryEditor.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8540), TemplateProvider.ProcessProject(8544), TemplateProvider.ProcessProject(8548), TemplateProvider.ProcessProject(8552)))
        ProjectAttribute.DeployPackage(RegistryEditor.ProcessProject(Me), AspectResolver.ProcessProject(10146))
        ClientHelper.ProcessProject(RegistryEditor.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8556), TemplateProvider.ProcessProject(8560)))
        StoreList.ProcessProject(RegistryEditor.ProcessProject(Me), TemplateProvider.ProcessProject(8564))
        ' RegistryEditor to SymbolAttribute. The reverse ToolbarInvoker call at the end of this
        ' section names RegistryEditor again.
        ActivatorSettings.ProcessProject(RegistryEditor.ProcessProject(Me), SymbolAttribute.ProcessProject(Me))
        ' Same 24-step block as ServerDictionary's, applied to PluginList with its own literal
        ' reads.
        Process.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8568))
        PartitionHelper.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8572) <> 0)
        DialogTable.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8576) <> 0)
        DeviceStream.ProcessProject(PluginList.ProcessProject(Me), ReferenceToken.ProcessProject)
        CommandConverter.ProcessProject(QueueOptions.ProcessProject(PluginList.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(8580), TemplateProvider.ProcessProject(8584), TemplateProvider.ProcessProject(8588)))
        ToolboxFactory.ProcessProject(QueueOptions.ProcessProject(PluginList.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(8592), TemplateProvider.ProcessProject(8596), TemplateProvider.ProcessProject(8600)))
        PackageOptions.ProcessProject(QueueOptions.ProcessProject(PluginList.ProcessProject(Me)), AspectResolver.ProcessProject(8191))
        TextFileSite.ProcessProject(QueueOptions.ProcessProject(PluginList.ProcessProject(Me)), TemplateProvider.ProcessProject(8604))
        DialogQueue.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8608) <> 0)
        OptionsTree.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8612))
        ActivatorAttribute.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8616) <> 0)
        StreamStack.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8620) <> 0)
        GroupInfo.ProcessProject(PluginList.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8624), TemplateProvider.ProcessProject(8628)))
        LineInfo.ProcessProject(PluginList.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8632), TemplateProvider.ProcessProject(8636), TemplateProvider.ProcessProject(8640), TemplateProvider.ProcessProject(8644)))
        ControlProxy.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8648) <> 0)
        ProjectAttribute.DeployPackage(PluginList.ProcessProject(Me), AspectResolver.ProcessProject(10189))
        ActionProvider.ProcessProject(PluginList.ProcessProject(Me), StreamInfo.ProcessProject(Me))
        PageResolver.ProcessProject(PluginList.ProcessProject(Me), ClientTree.ProcessProject(Me))
        OptionsFactory.ProcessProject(PluginList.ProcessProject(Me), AspectResolver.ProcessProject(8235))
        ClientHelper.ProcessProject(PluginList.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8652), TemplateProvider.ProcessProject(8656)))
        ServerCollection.ProcessProject(BuilderTable.ProcessProject(PluginList.ProcessProject(Me)), ClientTree.ProcessProject(Me))
        StoreList.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8660))
        MenuItemSettings.ProcessProject(PluginList.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8664), TemplateProvider.ProcessProject(8668)))
        NetworkInvoker.ProcessProject(PluginList.ProcessProject(Me), TemplateProvider.ProcessProject(8672))
        ActivatorProvider.ProcessProject(StreamInfo.ProcessProject(Me), PcitureEventArgs.ProcessProject)
        TextFileSite.ProcessProject(ClientTree.ProcessProject(Me), TemplateProvider.ProcessProject(8676))
        EmulatorStack.ProcessProject(ClientTree.ProcessProject(Me), AspectResolver.ProcessProject(10230))
        MenuSerializer.ProcessProject(ClientTree.ProcessProject(Me), ToolboxQueue.ProcessProject)
        ' SymbolAttribute receives RegistryEditor, completing the two-way tie opened by
        ' ActivatorSettings in this section.
        ToolbarInvoker.ProcessProject(SymbolAttribute.ProcessProject(Me), RegistryEditor.ProcessProject(Me))
        SolutionCollection.ProcessProject(SymbolAttribute.ProcessProject(Me), TemplateProvider.ProcessProject(8680) <> 0)
        DeviceHelper.ProcessProject(SymbolAttribute.ProcessProject(Me), AspectResolver.ProcessProject(10257))
        BitmapStream.ProcessProject(SymbolAttribute.ProcessProject(Me), AspectResolver.ProcessProject(10284))
        ' Third section: MenuItemToken paired with BitmapProvider, whose extra pair is
        ' PcitureQueue and PcitureType. The linked tab item is ControlInfo.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(MenuItemToken.ProcessProject(Me)), BitmapProvider.ProcessProject(Me))
        ToolboxTree.ProcessProject(MenuItemToken.ProcessProject(Me), TemplateProvider.ProcessProject(8684))
        GroupInfo.ProcessProject(MenuItemToken.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8688), TemplateProvider.ProcessProject(8692)))
        LineInfo.ProcessProject(MenuItemToken.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8696), TemplateProvider.ProcessProject(8700), TemplateProvider.ProcessProject(8704), TemplateProvider.ProcessProject(8708)))
        ProjectAttribute.DeployPackage(MenuItemToken.ProcessProject(Me), AspectResolver.ProcessProject(10311))
        ClientHelper.ProcessProject(MenuItemToken.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8712), TemplateProvider.ProcessProject(8716)))
        StoreList.ProcessProject(MenuItemToken.ProcessProject(Me), TemplateProvider.ProcessProject(8720))
        ' MenuItemToken to ControlInfo, mirrored by the ToolbarInvoker call at the end of the
        ' section.
        ActivatorSettings.ProcessProject(MenuItemToken.ProcessProject(Me), ControlInfo.ProcessProject(Me))
        Process.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8724))
        PartitionHelper.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8728) <> 0)
        DialogTable.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8732) <> 0)
        DeviceStream.ProcessProject(BitmapProvider.ProcessProject(Me), ReferenceToken.ProcessProject)
        CommandConverter.ProcessProject(QueueOptions.ProcessProject(BitmapProvider.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(8736), TemplateProvider.ProcessProject(8740), TemplateProvider.ProcessProject(8744)))
        ToolboxFactory.ProcessProject(QueueOptions.ProcessProject(BitmapProvider.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(8748), TemplateProvider.ProcessProject(8752), TemplateProvider.ProcessProject(8756)))
        PackageOptions.ProcessProject(QueueOptions.ProcessProject(BitmapProvider.ProcessProject(Me)), AspectResolver.ProcessProject(8191))
        TextFileSite.ProcessProject(QueueOptions.ProcessProject(BitmapProvider.ProcessProject(Me)), TemplateProvider.ProcessProject(8760))
        DialogQueue.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8764) <> 0)
        OptionsTree.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8768))
        ActivatorAttribute.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8772) <> 0)
        StreamStack.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8776) <> 0)
        GroupInfo.ProcessProject(BitmapProvider.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8780), TemplateProvider.ProcessProject(8784)))
        LineInfo.ProcessProject(BitmapProvider.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8788), TemplateProvider.ProcessProject(8792), TemplateProvider.ProcessProject(8796), TemplateProvider.ProcessProject(8800)))
        ControlProxy.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8804) <> 0)
        ProjectAttribute.DeployPackage(BitmapProvider.ProcessProject(Me), AspectResolver.ProcessProject(10354))
        ActionProvider.ProcessProject(BitmapProvider.ProcessProject(Me), PcitureQueue.ProcessProject(Me))
        PageResolver.ProcessProject(BitmapProvider.ProcessProject(Me), PcitureType.ProcessProject(Me))
        OptionsFactory.ProcessProject(BitmapProvider.ProcessProject(Me), AspectResolver.ProcessProject(8235))
        ClientHelper.ProcessProject(BitmapProvider.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8808), TemplateProvider.ProcessProject(8812)))
        ServerCollection.ProcessProject(BuilderTable.ProcessProject(BitmapProvider.ProcessProject(Me)), PcitureType.ProcessProject(Me))
        StoreList.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8816))
        MenuItemSettings.ProcessProject(BitmapProvider.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8820), TemplateProvider.ProcessProject(8824)))
        NetworkInvoker.ProcessProject(BitmapProvider.ProcessProject(Me), TemplateProvider.ProcessProject(8828))
        ActivatorProvider.ProcessProject(PcitureQueue.ProcessProject(Me), PcitureEventArgs.ProcessProject)
        TextFileSite.ProcessProject(PcitureType.ProcessProject(Me), TemplateProvider.ProcessProject(8832))
        EmulatorStack.ProcessProject(PcitureType.ProcessProject(Me), AspectResolver.ProcessProject(10389))
        MenuSerializer.ProcessProject(PcitureType.ProcessProject(Me), ToolboxQueue.ProcessProject)
        ToolbarInvoker.ProcessProject(ControlInfo.ProcessProject(Me), MenuItemToken.ProcessProject(Me))
        SolutionCollection.ProcessProject(ControlInfo.ProcessProject(Me), TemplateProvider.ProcessProject(8836) <> 0)
        DeviceHelper.ProcessProject(ControlInfo.ProcessProject(Me), AspectResolver.ProcessProject(10416))
        BitmapStream.ProcessProject(ControlInfo.ProcessProject(Me), AspectResolver.ProcessProject(10443))
        ' Fourth section: QueueType paired with Selection, whose extra pair is BookmarkDictionary
        ' and MemoryResolver. The linked tab item is ConnectionSet.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(QueueType.ProcessProject(Me)), Selection.ProcessProject(Me))
        ToolboxTree.ProcessProject(QueueType.ProcessProject(Me), TemplateProvider.ProcessProject(8840))
        GroupInfo.ProcessProject(QueueType.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8844), TemplateProvider.ProcessProject(8848)))
        LineInfo.ProcessProject(QueueType.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8852), TemplateProvider.ProcessProject(8856), TemplateProvider.ProcessProject(8860), TemplateProvider.ProcessProject(8864)))
        ProjectAttribute.DeployPackage(QueueType.ProcessProject(Me), AspectResolver.ProcessProject(10462))
        ClientHelper.ProcessProject(QueueType.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8868), TemplateProvider.ProcessProject(8872)))
        StoreList.ProcessProject(QueueType.ProcessProject(Me), TemplateProvider.ProcessProject(8876))
        ' QueueType to ConnectionSet, mirrored by the ToolbarInvoker call at the end of the
        ' section.
        ActivatorSettings.ProcessProject(QueueType.ProcessProject(Me), ConnectionSet.ProcessProject(Me))
        Process.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8880))
        PartitionHelper.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8884) <> 0)
        DialogTable.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8888) <> 0)
        DeviceStream.ProcessProject(Selection.ProcessProject(Me), ReferenceToken.ProcessProject)
        CommandConverter.ProcessProject(QueueOptions.ProcessProject(Selection.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(8892), TemplateProvider.ProcessProject(8896), TemplateProvider.ProcessProject(8900)))
        ToolboxFactory.ProcessProject(QueueOptions.ProcessProject(Selection.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(8904), TemplateProvider.ProcessProject(8908), TemplateProvider.ProcessProject(8912)))
        PackageOptions.ProcessProject(QueueOptions.ProcessProject(Selection.ProcessProject(Me)), AspectResolver.ProcessProject(8191))
        TextFileSite.ProcessProject(QueueOptions.ProcessProject(Selection.ProcessProject(Me)), TemplateProvider.ProcessProject(8916))
        DialogQueue.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8920) <> 0)
        OptionsTree.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8924))
        ActivatorAttribute.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8928) <> 0)
        StreamStack.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8932) <> 0)
        GroupInfo.ProcessProject(Selection.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(8936), TemplateProvider.ProcessProject(8940)))
        LineInfo.ProcessProject(Selection.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(8944), TemplateProvider.ProcessProject(8948), TemplateProvider.ProcessProject(8952), TemplateProvider.ProcessProject(8956)))
        ControlProxy.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8960) <> 0)
        ProjectAttribute.DeployPackage(Selection.ProcessProject(Me), AspectResolver.ProcessProject(10505))
        ActionProvider.ProcessProject(Selection.ProcessProject(Me), BookmarkDictionary.ProcessProject(Me))
        PageResolver.ProcessProject(Selection.ProcessProject(Me), MemoryResolver.ProcessProject(Me))
        OptionsFactory.ProcessProject(Selection.ProcessProject(Me), AspectResolver.ProcessProject(8235))
        ClientHelper.ProcessProject(Selection.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8964), TemplateProvider.ProcessProject(8968)))
        ServerCollection.ProcessProject(BuilderTable.ProcessProject(Selection.ProcessProject(Me)), MemoryResolver.ProcessProject(Me))
        StoreList.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8972))
        MenuItemSettings.ProcessProject(Selection.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(8976), TemplateProvider.ProcessProject(8980)))
        NetworkInvoker.ProcessProject(Selection.ProcessProject(Me), TemplateProvider.ProcessProject(8984))
        ActivatorProvider.ProcessProject(BookmarkDictionary.ProcessProject(Me), PcitureEventArgs.ProcessProject)
        TextFileSite.ProcessProject(MemoryResolver.ProcessProject(Me), TemplateProvider.ProcessProject(8988))
        EmulatorStack.ProcessProject(MemoryResolver.ProcessProject(Me), AspectResolver.ProcessProject(10554))
        MenuSerializer.ProcessProject(MemoryResolver.ProcessProject(Me), ToolboxQueue.ProcessProject)
        ToolbarInvoker.ProcessProject(ConnectionSet.ProcessProject(Me), QueueType.ProcessProject(Me))
        SolutionCollection.ProcessProject(ConnectionSet.ProcessProject(Me), TemplateProvider.ProcessProject(8992) <> 0)
        DeviceHelper.ProcessProject(ConnectionSet.ProcessProject(Me), AspectResolver.ProcessProject(10581))
        BitmapStream.ProcessProject(ConnectionSet.ProcessProject(Me), AspectResolver.ProcessProject(10608))
        ' Fifth section: StubStream paired with TemplateHelper, whose extra pair is FormSerializer
        ' and ProjectInfo. The linked tab item is ConnectionManager.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(StubStream.ProcessProject(Me)), TemplateHelper.ProcessProject(Me))
        ToolboxTree.ProcessProject(StubStream.ProcessProject(Me), TemplateProvider.ProcessProject(8996))
        GroupInfo.ProcessProject(StubStream.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(9000), TemplateProvider.ProcessProject(9004)))
        LineInfo.ProcessProject(StubStream.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(9008), TemplateProvider.ProcessProject(9012), TemplateProvider.ProcessProject(9016), TemplateProvider.ProcessProject(9020)))
        ProjectAttribute.DeployPackage(StubStream.ProcessProject(Me), AspectResolver.ProcessProject(10645))
        ClientHelper.ProcessProject(StubStream.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9024), TemplateProvider.ProcessProject(9028)))
        StoreList.ProcessProject(StubStream.ProcessProject(Me), TemplateProvider.ProcessProject(9032))
        ' StubStream to ConnectionManager, mirrored by the ToolbarInvoker call at the end of the
        ' section.
        ActivatorSettings.ProcessProject(StubStream.ProcessProject(Me), ConnectionManager.ProcessProject(Me))
        Process.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9036))
        PartitionHelper.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9040) <> 0)
        DialogTable.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9044) <> 0)
        DeviceStream.ProcessProject(TemplateHelper.ProcessProject(Me), ReferenceToken.ProcessProject)
        CommandConverter.ProcessProject(QueueOptions.ProcessProject(TemplateHelper.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(9048), TemplateProvider.ProcessProject(9052), TemplateProvider.ProcessProject(9056)))
        ToolboxFactory.ProcessProject(QueueOptions.ProcessProject(TemplateHelper.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(9060), TemplateProvider.ProcessProject(9064), TemplateProvider.ProcessProject(9068)))
        PackageOptions.ProcessProject(QueueOptions.ProcessProject(TemplateHelper.ProcessProject(Me)), AspectResolver.ProcessProject(8191))
        TextFileSite.ProcessProject(QueueOptions.ProcessProject(TemplateHelper.ProcessProject(Me)), TemplateProvider.ProcessProject(9072))
        DialogQueue.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9076) <> 0)
        OptionsTree.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9080))
        ActivatorAttribute.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9084) <> 0)
        StreamStack.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9088) <> 0)
        GroupInfo.ProcessProject(TemplateHelper.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(9092), TemplateProvider.ProcessProject(9096)))
        LineInfo.ProcessProject(TemplateHelper.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(9100), TemplateProvider.ProcessProject(9104), TemplateProvider.ProcessProject(9108), TemplateProvider.ProcessProject(9112)))
        ControlProxy.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9116) <> 0)
        ProjectAttribute.DeployPackage(TemplateHelper.ProcessProject(Me), AspectResolver.ProcessProject(10688))
        ActionProvider.ProcessProject(TemplateHelper.ProcessProject(Me), FormSerializer.ProcessProject(Me))
        PageResolver.ProcessProject(TemplateHelper.ProcessProject(Me), ProjectInfo.ProcessProject(Me))
        OptionsFactory.ProcessProject(TemplateHelper.ProcessProject(Me), AspectResolver.ProcessProject(8235))
        ClientHelper.ProcessProject(TemplateHelper.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9120), TemplateProvider.ProcessProject(9124)))
        ServerCollection.ProcessProject(BuilderTable.ProcessProject(TemplateHelper.ProcessProject(Me)), ProjectInfo.ProcessProject(Me))
        StoreList.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9128))
        MenuItemSettings.ProcessProject(TemplateHelper.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9132), TemplateProvider.ProcessProject(9136)))
        NetworkInvoker.ProcessProject(TemplateHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9140))
        ActivatorProvider.ProcessProject(FormSerializer.ProcessProject(Me), PcitureEventArgs.ProcessProject)
        TextFileSite.ProcessProject(ProjectInfo.ProcessProject(Me), TemplateProvider.ProcessProject(9144))
        EmulatorStack.ProcessProject(ProjectInfo.ProcessProject(Me), AspectResolver.ProcessProject(8238))
        MenuSerializer.ProcessProject(ProjectInfo.ProcessProject(Me), ToolboxQueue.ProcessProject)
        ToolbarInvoker.ProcessProject(ConnectionManager.ProcessProject(Me), StubStream.ProcessProject(Me))
        SolutionCollection.ProcessProject(ConnectionManager.ProcessProject(Me), TemplateProvider.ProcessProject(9148) <> 0)
        DeviceHelper.ProcessProject(ConnectionManager.ProcessProject(Me), AspectResolver.ProcessProject(10717))
        BitmapStream.ProcessProject(ConnectionManager.ProcessProject(Me), AspectResolver.ProcessProject(10756))
        ' Sixth section: AssistantService paired with WindowList, whose extra pair is
        ' ActivatorList and MemoryHelper. The linked tab item is PartitionEventArgs.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(AssistantService.ProcessProject(Me)), WindowList.ProcessProject(Me))
        ToolboxTree.ProcessProject(AssistantService.ProcessProject(Me), TemplateProvider.ProcessProject(9152))
        GroupInfo.ProcessProject(AssistantService.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(9156), TemplateProvider.ProcessProject(9160)))
        LineInfo.ProcessProject(AssistantService.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(9164), TemplateProvider.ProcessProject(9168), TemplateProvider.ProcessProject(9172), TemplateProvider.ProcessProject(9176)))
        ProjectAttribute.DeployPackage(AssistantService.ProcessProject(Me), AspectResolver.ProcessProject(10769))
        ClientHelper.ProcessProject(AssistantService.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9180), TemplateProvider.ProcessProject(9184)))
        StoreList.ProcessProject(AssistantService.ProcessProject(Me), TemplateProvider.ProcessProject(9188))
        ' AssistantService to PartitionEventArgs, mirrored by the ToolbarInvoker call at the end
        ' of the section.
        ActivatorSettings.ProcessProject(AssistantService.ProcessProject(Me), PartitionEventArgs.ProcessProject(Me))
        Process.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9192))
        PartitionHelper.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9196) <> 0)
        DialogTable.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9200) <> 0)
        DeviceStream.ProcessProject(WindowList.ProcessProject(Me), ReferenceToken.ProcessProject)
        CommandConverter.ProcessProject(QueueOptions.ProcessProject(WindowList.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(9204), TemplateProvider.ProcessProject(9208), TemplateProvider.ProcessProject(9212)))
        ToolboxFactory.ProcessProject(QueueOptions.ProcessProject(WindowList.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(9216), TemplateProvider.ProcessProject(9220), TemplateProvider.ProcessProject(9224)))
        PackageOptions.ProcessProject(QueueOptions.ProcessProject(WindowList.ProcessProject(Me)), AspectResolver.ProcessProject(8191))
        TextFileSite.ProcessProject(QueueOptions.ProcessProject(WindowList.ProcessProject(Me)), TemplateProvider.ProcessProject(9228))
        DialogQueue.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9232) <> 0)
        OptionsTree.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9236))
        ActivatorAttribute.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9240) <> 0)
        StreamStack.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9244) <> 0)
        GroupInfo.ProcessProject(WindowList.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(9248), TemplateProvider.ProcessProject(9252)))
        LineInfo.ProcessProject(WindowList.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(9256), TemplateProvider.ProcessProject(9260), TemplateProvider.ProcessProject(9264), TemplateProvider.ProcessProject(9268)))
        ControlProxy.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9272) <> 0)
        ProjectAttribute.DeployPackage(WindowList.ProcessProject(Me), AspectResolver.ProcessProject(10814))
        ActionProvider.ProcessProject(WindowList.ProcessProject(Me), ActivatorList.ProcessProject(Me))
        PageResolver.ProcessProject(WindowList.ProcessProject(Me), MemoryHelper.ProcessProject(Me))
        OptionsFactory.ProcessProject(WindowList.ProcessProject(Me), AspectResolver.ProcessProject(8235))
        ClientHelper.ProcessProject(WindowList.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9276), TemplateProvider.ProcessProject(9280)))
        ServerCollection.ProcessProject(BuilderTable.ProcessProject(WindowList.ProcessProject(Me)), MemoryHelper.ProcessProject(Me))
        StoreList.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9284))
        MenuItemSettings.ProcessProject(WindowList.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9288), TemplateProvider.ProcessProject(9292)))
        NetworkInvoker.ProcessProject(WindowList.ProcessProject(Me), TemplateProvider.ProcessProject(9296))
        ActivatorProvider.ProcessProject(ActivatorList.ProcessProject(Me), PcitureEventArgs.ProcessProject)
        TextFileSite.ProcessProject(MemoryHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9300))
        EmulatorStack.ProcessProject(MemoryHelper.ProcessProject(Me), AspectResolver.ProcessProject(10859))
        MenuSerializer.ProcessProject(MemoryHelper.ProcessProject(Me), ToolboxQueue.ProcessProject)
        ToolbarInvoker.ProcessProject(PartitionEventArgs.ProcessProject(Me), AssistantService.ProcessProject(Me))
        SolutionCollection.ProcessProject(PartitionEventArgs.ProcessProject(Me), TemplateProvider.ProcessProject(9304) <> 0)
        DeviceHelper.ProcessProject(PartitionEventArgs.ProcessProject(Me), AspectResolver.ProcessProject(10886))
        BitmapStream.ProcessProject(PartitionEventArgs.ProcessProject(Me), AspectResolver.ProcessProject(10915))
        ' Seventh and last section: TextFileSettings paired with NodeToken, whose extra pair is
        ' NetworkTable and GroupOptions. The linked tab item is DatabaseToken.
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(TextFileSettings.ProcessProject(Me)), NodeToken.ProcessProject(Me))
        ToolboxTree.ProcessProject(TextFileSettings.ProcessProject(Me), TemplateProvider.ProcessProject(9308))
        GroupInfo.ProcessProject(TextFileSettings.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(9312), TemplateProvider.ProcessProject(9316)))
        LineInfo.ProcessProject(TextFileSettings.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(9320), TemplateProvider.ProcessProject(9324), TemplateProvider.ProcessProject(9328), TemplateProvider.ProcessProject(9332)))
        ProjectAttribute.DeployPackage(TextFileSettings.ProcessProject(Me), AspectResolver.ProcessProject(10946))
        ClientHelper.ProcessProject(TextFileSettings.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9336), TemplateProvider.ProcessProject(9340)))
        StoreList.ProcessProject(TextFileSettings.ProcessProject(Me), TemplateProvider.ProcessProject(9344))
        ' TextFileSettings to DatabaseToken, mirrored by the ToolbarInvoker call at the end of
        ' this section.
        ActivatorSettings.ProcessProject(TextFileSettings.ProcessProject(Me), DatabaseToken.ProcessProject(Me))
        Process.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9348))
        PartitionHelper.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9352) <> 0)
        DialogTable.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9356) <> 0)
        DeviceStream.ProcessProject(NodeToken.ProcessProject(Me), ReferenceToken.ProcessProject)
        CommandConverter.ProcessProject(QueueOptions.ProcessProject(NodeToken.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(9360), TemplateProvider.ProcessProject(9364), TemplateProvider.ProcessProject(9368)))
        ToolboxFactory.ProcessProject(QueueOptions.ProcessProject(NodeToken.ProcessProject(Me)), TextFile.ProcessProject(TemplateProvider.ProcessProject(9372), TemplateProvider.ProcessProject(9376), TemplateProvider.ProcessProject(9380)))
        PackageOptions.ProcessProject(QueueOptions.ProcessProject(NodeToken.ProcessProject(Me)), AspectResolver.ProcessProject(8191))
        TextFileSite.ProcessProject(QueueOptions.ProcessProject(NodeToken.ProcessProject(Me)), TemplateProvider.ProcessProject(9384))
        DialogQueue.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9388) <> 0)
        OptionsTree.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9392))
        ActivatorAttribute.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9396) <> 0)
        StreamStack.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9400) <> 0)
        GroupInfo.ProcessProject(NodeToken.ProcessProject(Me), New System.Drawing.Point(TemplateProvider.ProcessProject(9404), TemplateProvider.ProcessProject(9408)))
        LineInfo.ProcessProject(NodeToken.ProcessProject(Me), New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(9412), TemplateProvider.ProcessProject(9416), TemplateProvider.ProcessProject(9420), TemplateProvider.ProcessProject(9424)))
        ControlProxy.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9428) <> 0)
        ProjectAttribute.DeployPackage(NodeToken.ProcessProject(Me), AspectResolver.ProcessProject(10991))
        ActionProvider.ProcessProject(NodeToken.ProcessProject(Me), NetworkTable.ProcessProject(Me))
        PageResolver.ProcessProject(NodeToken.ProcessProject(Me), GroupOptions.ProcessProject(Me))
        OptionsFactory.ProcessProject(NodeToken.ProcessProject(Me), AspectResolver.ProcessProject(8235))
        ClientHelper.ProcessProject(NodeToken.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9432), TemplateProvider.ProcessProject(9436)))
        ServerCollection.ProcessProject(BuilderTable.ProcessProject(NodeToken.ProcessProject(Me)), GroupOptions.ProcessProject(Me))
        StoreList.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9440))
        MenuItemSettings.ProcessProject(NodeToken.ProcessProject(Me), New System.Drawing.Size(TemplateProvider.ProcessProject(9444), TemplateProvider.ProcessProject(9448)))
        NetworkInvoker.ProcessProject(NodeToken.ProcessProject(Me), TemplateProvider.ProcessProject(9452))
        ActivatorProvider.ProcessProject(NetworkTable.ProcessProject(Me), PcitureEventArgs.ProcessProject)
        TextFileSite.ProcessProject(GroupOptions.ProcessProject(Me), TemplateProvider.ProcessProject(9456))
        EmulatorStack.ProcessProject(GroupOptions.ProcessProject(Me), AspectResolver.ProcessProject(11034))
        MenuSerializer.ProcessProject(GroupOptions.ProcessProject(Me), ToolboxQueue.ProcessProject)
        ToolbarInvoker.ProcessProject(DatabaseToken.ProcessProject(Me), TextFileSettings.ProcessProject(Me))
        SolutionCollection.ProcessProject(DatabaseToken.ProcessProject(Me), TemplateProvider.ProcessProject(9460) <> 0)
        DeviceHelper.ProcessProject(DatabaseToken.ProcessProject(Me), AspectResolver.ProcessProject(11061))
        BitmapStream.ProcessProject(DatabaseToken.ProcessProject(Me), AspectResolver.ProcessProject(11090))
        ' Setup of Me itself starts only after every nested object is configured.
        ' System.Drawing.SizeF takes width then height as Single, so the two cfz reads are used as
        ' Single values.
        NodeContext.ProcessProject(Me, New System.Drawing.SizeF(TemplateProvider.cfz(9464), TemplateProvider.cfz(9468)))
        ' ConnectionSerializer, DeviceStream and ActionTable receive Me with the same kinds of
        ' value given to nested objects earlier. DeviceStream and ActionTable reuse
        ' CommandTree.ProcessProject and ToolboxQueue.ProcessProject.
        ConnectionSerializer.ProcessProject(Me, TemplateProvider.ProcessProject(9472))
        DeviceStream.ProcessProject(Me, CommandTree.ProcessProject)
        ' Pairs Me with VectorLayout, the top of the chain of pairings set up above. Unlike the
        ' nested pairings, the first argument comes from TreeNodeSettings.ProcessProject rather
        ' than DeployPackage.
        QueueList.ProcessProject(TreeNodeSettings.ProcessProject(Me), VectorLayout.ProcessProject(Me))
        ActionTable.ProcessProject(Me, ToolboxQueue.ProcessProject)
        ' For Me the helper members are swapped relative to nested objects: LineInfo and
        ' ClientHelper use DeployPackage, and ProjectAttribute uses ProcessProject. Copying a
        ' nested object's line to Me without swapping calls a different member.
        LineInfo.DeployPackage(Me, New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(9476), TemplateProvider.ProcessProject(9480), TemplateProvider.ProcessProject(9484), TemplateProvider.ProcessProject(9488)))
        ' The AspectResolver argument here is used nowhere else in the method.
        ProjectAttribute.ProcessProject(Me, AspectResolver.ProcessProject(11117))
        ClientHelper.DeployPackage(Me, New System.Drawing.Size(TemplateProvider.ProcessProject(9492), TemplateProvider.ProcessProject(9496)))
        ' Closing run: the same seventeen objects as the opening run, in the same sequence. Each
        ' object in the ConnectionResolver.DeployPackage set gets ServerSerializer.DeployPackage
        ' with a flag from its own "<> 0" read. Each object in the ComponentSerializer set gets
        ' DomainScope.ProcessProject with no extra argument.
        ServerSerializer.DeployPackage(VectorLayout.ProcessProject(Me), TemplateProvider.ProcessProject(9500) <> 0)
        ' OutlineStream is closed twice, DomainScope first and then
        ' ServerSerializer.DeployPackage, mirroring the ComponentSerializer and DeployPackage pair
        ' that opened it.
        DomainScope.ProcessProject(OutlineStream.ProcessProject(Me))
        ServerSerializer.DeployPackage(OutlineStream.ProcessProject(Me), TemplateProvider.ProcessProject(9504) <> 0)
        ServerSerializer.DeployPackage(DatabaseHelper.ProcessProject(Me), TemplateProvider.ProcessProject(9508) <> 0)
        DomainScope.ProcessProject(ServerDictionary.ProcessProject(Me))
        ServerSerializer.DeployPackage(RegistryEditor.ProcessProject(Me), TemplateProvider.ProcessProject(9512) <> 0)
        DomainScope.ProcessProject(PluginList.ProcessProject(Me))
        ServerSerializer.DeployPackage(MenuItemToken.ProcessProject(Me), TemplateProvider.ProcessProject(9516) <> 0)
        DomainScope.ProcessProject(BitmapProvider.ProcessProject(Me))
        ServerSerializer.DeployPackage(QueueType.ProcessProject(Me), TemplateProvider.ProcessProject(9520) <> 0)
        DomainScope.ProcessProject(Selection.ProcessProject(Me))
        ServerSerializer.DeployPackage(StubStream.ProcessProject(Me), TemplateProvider.ProcessProject(9524) <> 0)
        DomainScope.ProcessProject(TemplateHelper.ProcessProject(Me))
        ServerSerializer.DeployPackage(AssistantService.ProcessProject(Me), TemplateProvider.ProcessProject(9528) <> 0)
        DomainScope.ProcessProject(WindowList.ProcessProject(Me))
        ServerSerializer.DeployPackage(TextFileSettings.ProcessProject(Me), TemplateProvider.ProcessProject(9532) <> 0)
        DomainScope.ProcessProject(NodeToken.ProcessProject(Me))
        ' Closes the bracket on Me opened by ConnectionResolver.ProcessProject, as the last step.
        ' A read of 0 passes False and any non-zero read passes True.
        ServerSerializer.ProcessProject(Me, TemplateProvider.ProcessProject(9536) <> 0)
    End Sub
#End Region

End Class
