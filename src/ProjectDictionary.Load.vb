' Builds the page's user control, gives its controls texts and images, and then, if a resource
' table holds two named line sets, loads both into the class's sorted dictionaries. Lines of the
' first set become records under fileStack and windowChain. A second pass over the collected
' records merges each record that names another known record into a combined array. Lines of the
' second set become tree nodes, filtered and grouped by category in imageNodeTable. Progress text
' for both sets goes to the RegistryQueue passed in, which also supplies size lists used for
' filtering. The first set must be read before linking, and the category and size lists must be
' built before the second loop.
Partial Public NotInheritable Class ProjectDictionary
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Starts from a shared image value and is replaced in the constructor by a converter image,
    ''' which is then handed to four controls.
    ''' </summary>
    Private treeCharm As Image = PcitureServiceSelectionSite.lastCaption
    ''' <summary>
    ''' Starts from the same value as treeCharm and is likewise replaced in the constructor with an
    ''' image of its own, but no control is given it here.
    ''' </summary>
    Private scopeResolver As Image = PcitureServiceSelectionSite.lastCaption
    Private emulatorSites As EmulatorSite() = BitmapServiceSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106472))
    Private emulatorLayouts As EmulatorLayout() = MethodLoaderSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106476))
    ''' <summary>
    ''' Four slots are written in the constructor, one of them through the alias previewImages, at
    ''' indices taken from TemplateProvider; the array built here must be long enough for every one
    ''' of them.
    ''' </summary>
    Private _previewServices As Image() = AssistantContextSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106484))
    Private MaxMenu As Integer = TemplateProvider.ProcessProject(106488)
    ''' <summary>
    ''' Key is a WindowStack built from a record's name, and the value is that record's field array.
    ''' While parsing, the first record for a name is kept; the linking pass later writes combined
    ''' arrays through FileContextSelectionSite.
    ''' </summary>
    Private fileStack As New SortedDictionary(Of WindowStack, WindowStack())
    ''' <summary>
    ''' Two levels: the outer key comes from a record's InfoFEPath and the inner key from its
    ''' InfoDPPath. Within one outer entry the first record for a folder is kept, and the linking
    ''' pass also writes into the inner table returned for a fixed key.
    ''' </summary>
    Private windowChain As New SortedDictionary(Of WindowStack, SortedDictionary(Of WindowStack, WindowStack()))
    ''' <summary>
    ''' Outer key is an image category and inner key is the composite value built from type, path,
    ''' index and name. Only lines of the second set whose showNode ends up True are added.
    ''' </summary>
    Private imageNodeTable As New SortedDictionary(Of WindowStack, SortedDictionary(Of WindowStack, DevComponents.AdvTree.Node))

    ''' <summary>
    ''' Runs in a fixed order: designer setup and aliases, control texts and images, then the
    ''' two-set load, the hand-off of collected paths to a control, and SearchPage last, so that it
    ''' sees the filled dictionaries.
    ''' </summary>
    Public Sub New(ByVal lastCaption As RegistryQueue)

        InitializeComponent()
        ' The designer names its controls by type; the page reads them under these names.
        Button_Settings = ButtonX1 : Button_Rename = ButtonX3 : Slider_Cleanliness = SliderItem1 : SwitchButton_Sex = SwitchButton1 : SuperTooltip = SuperTooltip1
        ComboBox_Horse_Breed = ComboBoxEx1 : ComboBox_Horse_Coat = ComboBoxEx2 : ComboBox_Mount = ComboBoxEx3 : Label_DLC = LabelX5
        Label_Speed = LabelX7 : Label_Acceleration = LabelX8 : Label_Courage = LabelX9 : Label_Handling = LabelX10
        PictureBox_SPEED = PictureBox1 : PictureBox_ACCELERATION = PictureBox2 : PictureBox_COURAGE = PictureBox3 : PictureBox_HANDLING = PictureBox4
        PictureBox_LEVEL = PictureBox5 : PictureBox_HEALTH = PictureBox6 : PictureBox_STAMINA = PictureBox7 : PictureBox_MOUNT = PictureBox8
        SuperTabStrip_TackAndServices = SuperTabStrip1 : SuperTabItem_Mane = SuperTabItem1 : SuperTabItem_Tale = SuperTabItem2 : SuperTabItem_Saddle = SuperTabItem3 : SuperTabItem_Saddlebags = SuperTabItem4
        SuperTabItem_Stirrups = SuperTabItem5 : SuperTabItem_Horns = SuperTabItem6 : SuperTabItem_Blanket = SuperTabItem7 : SuperTabItem_Bedroll = SuperTabItem8

        ' Each image below is made the same way: a converter is fetched with
        ' ServerToken.cip(...).clo(...), imageSize is passed to ConfigListSelectionSite, and then
        ' the converter is called with imageSize and a number.
        Dim headerButton As DevComponents.DotNetBar.ButtonX = StreamListSelectionSite.ProcessProject(Me)
        Dim converter As BuilderSettings.SymbolConverter = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(74276)))
        Dim ignoreList As List(Of String)
        Dim FileTable As BuilderSettings.DockingPaneEditor
        ' Assigning Nothing to a Size structure gives the default Size, with zero width and
        ' height, so every converter call starts from that value unless ConfigListSelectionSite
        ' changes it.
        Dim imageSize As Size = Nothing
        ConfigListSelectionSite.ProcessProject(imageSize)
        DialogSite.ProcessProject(headerButton, converter.ProcessProject(imageSize, TemplateProvider.ProcessProject(106496)))
        ' These assignments override the field initializers. bfo is set once more at 415,
        ' after loading finishes.
        bfo = TemplateProvider.ProcessProject(106500) <> 0
        bfv = TemplateProvider.ProcessProject(106504) <> 0
        ' Keeps the RegistryQueue for members outside the constructor; the constructor itself
        ' keeps using the parameter directly for progress messages and partition sizes.
        bfj = lastCaption

        ' Each call gives one control a text from TemplateProvider.cfz, passed through
        ' ServerToken.CloneTreeNode.
        DriveScope.ProcessProject(WindowSetSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106508)))
        DriveScope.ProcessProject(TemplateFactorySelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106512)))
        DriveScope.ProcessProject(MenuItemSetSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106516)))
        DriveScope.ProcessProject(ImageSetSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106520)))
        DriveScope.ProcessProject(ConnectionQueueSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106524)))
        DriveScope.ProcessProject(OutlineResolverSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106528)))
        DriveScope.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106532)))
        DriveScope.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106536)))
        DriveScope.ProcessProject(ConditionServiceSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106540)))
        DriveScope.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106544)))
        ' The DomainAttribute control gets two more values through other setters after its text.
        ConnectionStackRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106548)))
        MenuItemTreeRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106552)))
        DriveScope.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me), ServerToken.CloneTreeNode(TemplateProvider.cfz(106556)))

        ' The SelectionStream control gets a value built from its own current property, a
        ' converter image at a fixed Size, and two cfz strings.
        StoreScope.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me), ServerToken.ProcessProject(OutlineEditorSelectionSite.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)), ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(19057))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(19074))).ProcessProject(New Size(TemplateProvider.ProcessProject(106560), TemplateProvider.ProcessProject(106564)), TemplateProvider.ProcessProject(106568)), TemplateProvider.cfz(106572), TemplateProvider.cfz(106576)))
        ' toolbarStyle is read from the ToolbarManager control and then given a converter image.
        Dim toolbarStyle As DevComponents.DotNetBar.ItemStyle = XmlFileList.ProcessProject(ToolbarManagerSelectionSite.ProcessProject(Me))
        converter = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(15118))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(25413)))
        ConfigListSelectionSite.ProcessProject(imageSize)
        DockingPaneOptions.ProcessProject(toolbarStyle, converter.ProcessProject(imageSize, TemplateProvider.ProcessProject(106580)))

        ' Reads the toolbar style again instead of reusing toolbarStyle.
        AssemblyTable.ProcessProject(QueueOptions.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)), BookmarkLoaderRegistryOptions.ProcessProject(XmlFileList.ProcessProject(ToolbarManagerSelectionSite.ProcessProject(Me))))
        converter = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(19057))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101354)))
        ConfigListSelectionSite.ProcessProject(imageSize)
        ' Replaces the field's initial value, so the controls given treeCharm below get this
        ' converter image.
        treeCharm = converter.ProcessProject(imageSize, TemplateProvider.ProcessProject(106584))
        converter = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(19057))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101403)))
        ConfigListSelectionSite.ProcessProject(imageSize)
        scopeResolver = converter.ProcessProject(imageSize, TemplateProvider.ProcessProject(106588))
        ' Three preview slots come from one converter source at fixed sizes, with no call to
        ' ConfigListSelectionSite first.
        _previewServices(TemplateProvider.ProcessProject(106592)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(99201))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101468))).ProcessProject(New Size(TemplateProvider.ProcessProject(106596), TemplateProvider.ProcessProject(106600)), TemplateProvider.ProcessProject(106604))
        _previewServices(TemplateProvider.ProcessProject(106608)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(99201))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101501))).ProcessProject(New Size(TemplateProvider.ProcessProject(106612), TemplateProvider.ProcessProject(106616)), TemplateProvider.ProcessProject(106620))
        _previewServices(TemplateProvider.ProcessProject(106624)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(99201))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101526))).ProcessProject(New Size(TemplateProvider.ProcessProject(106628), TemplateProvider.ProcessProject(106632)), TemplateProvider.ProcessProject(106636))
        ' Arrays are reference types, so previewImages is the same array object, and writing
        ' through it fills a slot of _previewServices.
        Dim previewImages As Image() = _previewServices
        Dim previewIndex As Integer = TemplateProvider.ProcessProject(106640)
        converter = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(99201))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101551)))
        ConfigListSelectionSite.ProcessProject(imageSize)
        ' This slot's image goes through PrintForm with four numbers, then a resize to a fixed
        ' Size with a flag, and then a final call with a cfz string.
        previewImages(previewIndex) = ServerToken.ProcessProject(ServerToken.ProcessProject(ServerToken.PrintForm(converter.ProcessProject(imageSize, TemplateProvider.ProcessProject(106644)), TemplateProvider.ProcessProject(106648), TemplateProvider.ProcessProject(106652), TemplateProvider.ProcessProject(106656), TemplateProvider.ProcessProject(106660)), New Size(TemplateProvider.ProcessProject(106664), TemplateProvider.ProcessProject(106668)), TemplateProvider.ProcessProject(106672) <> 0), TemplateProvider.cfz(106676))
        ' The four controls receive the same Image reference. Assigning a new image to treeCharm
        ' later would not change what these controls already hold.
        EditorInfo.ProcessProject(PluginCollectionSelectionSite.ProcessProject(Me), treeCharm)
        EditorInfo.ProcessProject(IconTreeSelectionSite.ProcessProject(Me), treeCharm)
        EditorInfo.ProcessProject(DirectoryStackSelectionSite.ProcessProject(Me), treeCharm)
        EditorInfo.ProcessProject(ActivatorConverterSelectionSite.ProcessProject(Me), treeCharm)

        ' These run before any parsing, so they see fileStack, windowChain and imageNodeTable as
        ' the field initializers left them.
        DeployPackage()
        CloneTreeNode()
        ' fileStack is handed on before the first record is added to it.
        TemplateAttributeSelectionSite.ProcessProject(fileStack)

        ' Collects each InfoFEPath once, in first-seen order, for the control filled at the end;
        ' it stays empty if the resource table or either line set is absent.
        ignoreList = New List(Of String)

        ' When FileTable is Nothing, or either of the two checks below fails, no line set is read,
        ' and the three dictionaries keep whatever they held before.
        FileTable = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(101600)))
        If FileTable IsNot Nothing Then
            ' Used only by the image lookup for nodes in the second loop.
            Dim nodeImages As BuilderSettings.DockingPaneEditor = FileTable.clp(ServerToken.DeployPackage(AspectResolver.ProcessProject(101633)))
            If FileTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(101658))) Then
                ' Both sets must be present before either is read, so records are never loaded
                ' without the node set, or the other way round.
                If FileTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(101683))) Then
                    ' Each element is one line of bytes, turned into a string by
                    ' ServerToken.GenerateConfig inside the loops.
                    Dim NorthPeninsular As Byte()() = FileTable.clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101658))).ProcessProject()
                    Dim NorthPeninsularX360 As Byte()() = FileTable.clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101683))).ProcessProject()
                    ' The denominator for progress messages across both loops; progValue is not
                    ' reset between them. With 300 and 200 lines, for example, every message pairs
                    ' the running counter with 500.
                    Dim NorthPeninsularCount As Integer = System.Linq.Enumerable.Count(NorthPeninsular) + System.Linq.Enumerable.Count(NorthPeninsularX360)

                    Dim progValue As Integer = TemplateProvider.ProcessProject(106680)
                    ' Holds the most recent marker value; each record stores it, so a record takes
                    ' the value of the nearest marker line above it in the set.
                    Dim InternalNode As WindowStack = TemplateConverterSelectionSite.lastCaption
                    ' Keyed by the raw name string; used for first-wins filtering during parsing
                    ' and for name lookups in the linking pass.
                    Dim GlobalVariables As New Dictionary(Of String, WindowStack())
                    Dim InfoLine As String
                    Dim InfoName As String
                    Dim InfoFileName As String
                    Dim InfoFEPath As String
                    Dim InfoDPPath As String
                    Dim InfoEPath As String
                    Dim InfoDEPath As String
                    Dim InfoFType As String
                    Dim InfoTType As String
                    Dim InfoPPath As String
                    Dim InfoID As Integer
                    Dim topHREF As WindowStack
                    Dim folderHREF As WindowStack
                    Dim fileHREF As WindowStack
                    Dim MakeStack As WindowStack()
                    Dim thisTable As SortedDictionary(Of WindowStack, WindowStack())
                    Dim charIndex As Integer
                    Dim character As Char
                    Dim separators As Char()

                    ' Walks the first set by index, with bounds derived from its count.
                    For i As Integer = TemplateProvider.ProcessProject(106688) To System.Linq.Enumerable.Count(NorthPeninsular) - TemplateProvider.ProcessProject(106684) Step TemplateProvider.ProcessProject(106928)
                        InfoLine = ServerToken.GenerateConfig(NorthPeninsular(i))
                        ' Lines passing this test are record lines; other lines are checked only
                        ' as possible marker lines in the ElseIf below.
                        If DomainLoader.ProcessProject(InfoLine, AspectResolver.ProcessProject(3868)) Then

                            ' Removes every occurrence of two fixed substrings by replacing them
                            ' with an empty string, before any field is read.
                            InfoLine = ActivatorLayout.ProcessProject(ActivatorLayout.ProcessProject(InfoLine, AspectResolver.ProcessProject(25572), ""), AspectResolver.ProcessProject(25575), "")

                            ' A line that is empty after stripping is skipped, but it still counts
                            ' toward progress.
                            If Not TemplateManager.ProcessProject(InfoLine) Then
                                ' Record lines that also contain a second fixed string are
                                ' skipped.
                                If Not DomainLoader.ProcessProject(InfoLine, AspectResolver.ProcessProject(25569)) Then
                                    InfoName = PageOptions.ProcessProject(InfoLine, TemplateProvider.ProcessProject(106692), TemplateProvider.ProcessProject(106696))

                                    ' The separator array is rebuilt before each split, with one
                                    ' character set at one index. Every split runs on the whole
                                    ' InfoLine, and each field is a different element of the
                                    ' result.
                                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106700))
                                    separators(TemplateProvider.ProcessProject(106704)) = ChrW(TemplateProvider.ProcessProject(106708))
                                    ' The file-name element is then cut further by DockingPaneType
                                    ' with two numeric arguments.
                                    InfoFileName = DockingPaneType.ProcessProject(AssemblyCollection.DeployPackage(InfoLine, separators)(TemplateProvider.ProcessProject(106712)), TemplateProvider.ProcessProject(106716), TemplateProvider.ProcessProject(106720))

                                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106724))
                                    separators(TemplateProvider.ProcessProject(106728)) = ChrW(TemplateProvider.ProcessProject(106732))
                                    InfoFEPath = AssemblyCollection.DeployPackage(InfoLine, separators)(TemplateProvider.ProcessProject(106736))

                                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106740))
                                    separators(TemplateProvider.ProcessProject(106744)) = ChrW(TemplateProvider.ProcessProject(106748))
                                    InfoDPPath = AssemblyCollection.DeployPackage(InfoLine, separators)(TemplateProvider.ProcessProject(106752))

                                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106756))
                                    separators(TemplateProvider.ProcessProject(106760)) = ChrW(TemplateProvider.ProcessProject(106764))
                                    InfoEPath = AssemblyCollection.DeployPackage(InfoLine, separators)(TemplateProvider.ProcessProject(106768))

                                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106772))
                                    separators(TemplateProvider.ProcessProject(106776)) = ChrW(TemplateProvider.ProcessProject(106780))
                                    InfoDEPath = AssemblyCollection.DeployPackage(InfoLine, separators)(TemplateProvider.ProcessProject(106784))

                                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106788))
                                    separators(TemplateProvider.ProcessProject(106792)) = ChrW(TemplateProvider.ProcessProject(106796))
                                    InfoFType = AssemblyCollection.DeployPackage(InfoLine, separators)(TemplateProvider.ProcessProject(106800))

                                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106804))
                                    separators(TemplateProvider.ProcessProject(106808)) = ChrW(TemplateProvider.ProcessProject(106812))
                                    InfoTType = AssemblyCollection.DeployPackage(InfoLine, separators)(TemplateProvider.ProcessProject(106816))

                                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106820))
                                    separators(TemplateProvider.ProcessProject(106824)) = ChrW(TemplateProvider.ProcessProject(106828))
                                    InfoPPath = AssemblyCollection.DeployPackage(InfoLine, separators)(TemplateProvider.ProcessProject(106832))

                                    ' Default id; only InfoPPath values that pass both checks
                                    ' below get a computed id.
                                    InfoID = TemplateProvider.ProcessProject(106836)
                                    If Not TemplateManager.ProcessProject(InfoPPath) Then
                                        ' Empty paths and paths shorter than the threshold keep
                                        ' the default id.
                                        If WindowScope.ProcessProject(InfoPPath) >= TemplateProvider.ProcessProject(106840) Then
                                            InfoID = TemplateProvider.ProcessProject(106844)
                                            charIndex = TemplateProvider.ProcessProject(106848)
                                            ' Adds a value for each character across a fixed range
                                            ' of positions, not the whole path. The test is at the
                                            ' bottom, so the body runs at least once.
                                            Do
                                                character = DeploymentContextSelectionSite.ProcessProject(InfoPPath, charIndex)
                                                InfoID = InfoID + ImageDesigner.ProcessProject(CommandProviderSelectionSite.ProcessProject(character))
                                                ServerToken.cis()
                                                charIndex = charIndex + TemplateProvider.ProcessProject(106852)
                                            Loop While charIndex <= TemplateProvider.ProcessProject(106856)
                                            ' A sum equal to one particular value is replaced by
                                            ' another, so that value never comes out of this block
                                            ' as a computed id.
                                            If InfoID = TemplateProvider.ProcessProject(106860) Then
                                                InfoID = TemplateProvider.ProcessProject(106864)
                                            End If
                                        End If
                                    End If

                                    ' Keeps ignoreList free of duplicates; the first record for a
                                    ' path decides its position.
                                    If Not PcitureSerializer.ProcessProject(ignoreList, InfoFEPath) Then
                                        QueueManager.ProcessProject(ignoreList, InfoFEPath)
                                    End If

                                    topHREF = New WindowStack(InfoFEPath)
                                    ' Creates the outer windowChain entry for this path the first
                                    ' time it is seen, so the lookup below finds a table.
                                    If Not ServerToken.ProcessProject(InfoFEPath, windowChain) Then
                                        XmlFileStackSelectionSite.ProcessProject(windowChain, topHREF, New SortedDictionary(Of WindowStack, WindowStack()))
                                    End If

                                    folderHREF = New WindowStack(InfoDPPath)
                                    fileHREF = New WindowStack(InfoName)
                                    ' Field order in the record array is fixed: name, file name,
                                    ' top path, folder path, two further paths, two type texts, id
                                    ' as text, and the current marker. Readers such as the linking
                                    ' pass index into this order.
                                    MakeStack = OutlineSerializerSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106868))
                                    MakeStack(TemplateProvider.ProcessProject(106872)) = fileHREF
                                    MakeStack(TemplateProvider.ProcessProject(106876)) = New WindowStack(InfoFileName)
                                    MakeStack(TemplateProvider.ProcessProject(106880)) = topHREF
                                    MakeStack(TemplateProvider.ProcessProject(106884)) = folderHREF
                                    MakeStack(TemplateProvider.ProcessProject(106888)) = New WindowStack(InfoEPath)
                                    MakeStack(TemplateProvider.ProcessProject(106892)) = New WindowStack(InfoDEPath)
                                    MakeStack(TemplateProvider.ProcessProject(106896)) = New WindowStack(InfoFType)
                                    MakeStack(TemplateProvider.ProcessProject(106900)) = New WindowStack(InfoTType)
                                    MakeStack(TemplateProvider.ProcessProject(106904)) = New WindowStack(SymbolResolver.ProcessProject(InfoID))
                                    ' The marker is stored by reference, so records read between
                                    ' two marker lines share one WindowStack instance.
                                    MakeStack(TemplateProvider.ProcessProject(106908)) = InternalNode

                                    ' First record wins for a name; later duplicates are not
                                    ' stored here or in fileStack.
                                    If Not StreamFactorySelectionSite.ProcessProject(GlobalVariables, InfoName) Then
                                        ActivatorSiteSelectionSite.ProcessProject(GlobalVariables, InfoName, MakeStack)
                                    End If

                                    ' The test uses the name string while the stored key is a
                                    ' WindowStack built from it; the two must match for the
                                    ' first-wins rule to hold.
                                    If Not ServerToken.ProcessProject(InfoName, fileStack) Then
                                        MenuLoaderSelectionSite.ProcessProject(fileStack, fileHREF, MakeStack)
                                    End If

                                    ' Fetches the inner table for this path; the IsNot Nothing
                                    ' guard skips the insert if none comes back.
                                    thisTable = ServerToken.ciy(InfoFEPath, windowChain)

                                    If thisTable IsNot Nothing Then
                                        ' Within one path, the first record for a folder is kept.
                                        If Not ProcessListSelectionSite.ProcessProject(thisTable, folderHREF) Then
                                            MenuLoaderSelectionSite.ProcessProject(thisTable, folderHREF, MakeStack)
                                        End If
                                    End If

                                    ' Clears the fields after each record, so no value from one
                                    ' record is read for the next.
                                    InfoName = ConfigAttributeSelectionSite.lastCaption
                                    InfoFileName = ConfigAttributeSelectionSite.lastCaption
                                    InfoFEPath = ConfigAttributeSelectionSite.lastCaption
                                    InfoDPPath = ConfigAttributeSelectionSite.lastCaption
                                    InfoEPath = ConfigAttributeSelectionSite.lastCaption
                                    InfoDEPath = ConfigAttributeSelectionSite.lastCaption
                                    InfoFType = ConfigAttributeSelectionSite.lastCaption
                                    InfoTType = ConfigAttributeSelectionSite.lastCaption
                                    InfoID = TemplateProvider.ProcessProject(106912)
                                End If
                            End If

                        ElseIf DomainLoader.ProcessProject(InfoLine, AspectResolver.ProcessProject(101708)) Then
                            ' A marker line sets InternalNode to the line with the marker string
                            ' removed; it applies to each later record until the next marker line.
                            InternalNode = New WindowStack(ActivatorLayout.ProcessProject(InfoLine, AspectResolver.ProcessProject(101708), ""))
                        End If

                        InfoLine = ConfigAttributeSelectionSite.lastCaption

                        ' Sends a message built from the counter and the combined count, through a
                        ' registry service and invoker chosen by constant, once per line of the
                        ' set, including skipped lines.
                        lastCaption.ProcessProject(AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(101713)), ServerToken.GenerateConfig(CLng(progValue), CLng(NorthPeninsularCount))), CType(TemplateProvider.ProcessProject(106916), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(106920), IconProvider.AssistantInvoker))
                        progValue = progValue + TemplateProvider.ProcessProject(106924)
                        ServerToken.cis()
                    Next

                    Dim fileEnumerator As Dictionary(Of String, WindowStack()).Enumerator = Nothing
                    Dim fileEntry As KeyValuePair(Of String, WindowStack())
                    Dim linkedName As String
                    Dim linkedStack As WindowStack()
                    ' The Finally block disposes the enumerator even if the loop throws.
                    Try
                        fileEnumerator = ProcessTreeSelectionSite.ProcessProject(GlobalVariables)
                        ' Only fileStack and windowChain are written in this loop, never
                        ' GlobalVariables, so the enumeration stays valid.
                        While DriveQueueSelectionSite.ProcessProject(fileEnumerator)
                            fileEntry = PartitionOptionsSelectionSite.ProcessProject(fileEnumerator)
                            ' Only records whose element at a fixed position equals a fixed string
                            ' take part; the third argument of the compare comes from a constant
                            ' flag.
                            If PageProvider.ProcessProject(ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(106932)).ProcessProject(), AspectResolver.ProcessProject(100391), TemplateProvider.ProcessProject(106936) <> 0) = 0 Then
                                linkedName = ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(106940)).ProcessProject()
                                ' The linked name must have one exact length and pass a test
                                ' against a fixed string before it is trimmed.
                                If WindowScope.ProcessProject(linkedName) = TemplateProvider.ProcessProject(106944) Then
                                    If NetworkQueue.ProcessProject(linkedName, AspectResolver.ProcessProject(101762)) Then
                                        linkedName = DockingPaneType.ProcessProject(linkedName, TemplateProvider.ProcessProject(106948), TemplateProvider.ProcessProject(106952))
                                        ' Nothing is built when the trimmed name is not itself a
                                        ' record name.
                                        If StreamFactorySelectionSite.ProcessProject(GlobalVariables, linkedName) Then
                                            ' The combined array takes some positions from this
                                            ' record and others from the record it names; each
                                            ' pair of indices below decides which source a slot
                                            ' comes from.
                                            linkedStack = OutlineSerializerSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106956))
                                            linkedStack(TemplateProvider.ProcessProject(106960)) = ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(106964))
                                            linkedStack(TemplateProvider.ProcessProject(106968)) = ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(106972))
                                            linkedStack(TemplateProvider.ProcessProject(106976)) = ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(106980))
                                            linkedStack(TemplateProvider.ProcessProject(106984)) = ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(106988))
                                            linkedStack(TemplateProvider.ProcessProject(106992)) = StreamDictionarySelectionSite.ProcessProject(GlobalVariables, linkedName)(TemplateProvider.ProcessProject(106996))
                                            linkedStack(TemplateProvider.ProcessProject(107000)) = StreamDictionarySelectionSite.ProcessProject(GlobalVariables, linkedName)(TemplateProvider.ProcessProject(107004))
                                            linkedStack(TemplateProvider.ProcessProject(107008)) = StreamDictionarySelectionSite.ProcessProject(GlobalVariables, linkedName)(TemplateProvider.ProcessProject(107012))
                                            linkedStack(TemplateProvider.ProcessProject(107016)) = StreamDictionarySelectionSite.ProcessProject(GlobalVariables, linkedName)(TemplateProvider.ProcessProject(107020))
                                            linkedStack(TemplateProvider.ProcessProject(107024)) = ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(107028))
                                            linkedStack(TemplateProvider.ProcessProject(107032)) = ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(107036))
                                            linkedStack(TemplateProvider.ProcessProject(107040)) = StreamDictionarySelectionSite.ProcessProject(GlobalVariables, linkedName)(TemplateProvider.ProcessProject(107044))
                                            linkedStack(TemplateProvider.ProcessProject(107048)) = StreamDictionarySelectionSite.ProcessProject(GlobalVariables, linkedName)(TemplateProvider.ProcessProject(107052))
                                            ' The combined array is written into fileStack under
                                            ' an element of this record, and into the windowChain
                                            ' table fetched under a fixed key.
                                            FileContextSelectionSite.ProcessProject(fileStack, ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(107056)), linkedStack)
                                            FileContextSelectionSite.ProcessProject(ServerToken.ciy(AspectResolver.ProcessProject(100391), windowChain), ConnectionCollectionSelectionSite.ProcessProject(fileEntry)(TemplateProvider.ProcessProject(107060)), linkedStack)
                                        End If
                                    End If
                                End If
                                ' Resets the name after each matching entry, whether or not a link
                                ' was made.
                                linkedName = AspectResolver.ProcessProject(101762)
                            End If
                            ServerToken.cis()
                        End While
                    Finally
                        fileEnumerator.Dispose()
                    End Try

                    ' Once the records are merged into the dictionaries, the local references to
                    ' the parsed data are replaced.
                    EmulatorContextSelectionSite.ProcessProject(GlobalVariables)
                    GlobalVariables = CommandTypeSelectionSite.lastCaption
                    NorthPeninsular = DomainContextSelectionSite.lastCaption

                    Dim categoryText As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(101765))
                    separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107064))
                    separators(TemplateProvider.ProcessProject(107068)) = ChrW(TemplateProvider.ProcessProject(107072))
                    ' Category names come from splitting one stored string; their order defines
                    ' both search priority and the index into suffixesList.
                    Dim categoryList As String() = AssemblyCollection.DeployPackage(categoryText, separators)
                    ' Aligned by index with categoryList: two entries come from ActivityStack and
                    ' six from the queue's partition size lists. A category at position k in
                    ' categoryList is filtered by suffixesList at position k.
                    Dim suffixesList As UInteger()() = OutlineSetSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107076))
                    suffixesList(TemplateProvider.ProcessProject(107080)) = ActivityStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107084))
                    suffixesList(TemplateProvider.ProcessProject(107088)) = ActivityStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107092))
                    suffixesList(TemplateProvider.ProcessProject(107096)) = lastCaption.ProcessProject.Partitions.GetDeployPackageSizes()
                    suffixesList(TemplateProvider.ProcessProject(107100)) = lastCaption.ProcessProject.Partitions.GetPartitionSizes()
                    suffixesList(TemplateProvider.ProcessProject(107104)) = lastCaption.ProcessProject.Partitions.GetCloneTreeNodeSizes()
                    suffixesList(TemplateProvider.ProcessProject(107108)) = lastCaption.ProcessProject.Partitions.GetReduceImageSizes()
                    suffixesList(TemplateProvider.ProcessProject(107112)) = lastCaption.ProcessProject.Partitions.GetSearchPageSizes()
                    suffixesList(TemplateProvider.ProcessProject(107116)) = lastCaption.ProcessProject.Partitions.ShowNode()

                    Dim imageLine As String
                    Dim imageName As String
                    Dim imagePath As String
                    Dim imageIndex As String
                    Dim imageType As String
                    Dim imageCategory As String
                    Dim showNode As Boolean
                    Dim categories As String()
                    Dim categoryIndex As Integer
                    Dim category As String
                    Dim nodeKey As WindowStack
                    Dim imageNode As DevComponents.AdvTree.Node
                    Dim nodeStack As WindowStack()
                    Dim nodeText As String()
                    Dim nextIndex As Integer

                    ' Walks the second set with its own bounds; progress continues from where the
                    ' first loop stopped.
                    For j As Integer = TemplateProvider.ProcessProject(107124) To System.Linq.Enumerable.Count(NorthPeninsularX360) - TemplateProvider.ProcessProject(107120) Step TemplateProvider.ProcessProject(107308)
                        imageLine = ServerToken.GenerateConfig(NorthPeninsularX360(j))
                        ' The same stripping as for records, but these lines have no record or
                        ' marker test.
                        imageLine = ActivatorLayout.ProcessProject(ActivatorLayout.ProcessProject(imageLine, AspectResolver.ProcessProject(25572), ""), AspectResolver.ProcessProject(25575), "")
                        imageName = PageOptions.ProcessProject(imageLine, TemplateProvider.ProcessProject(107128), TemplateProvider.ProcessProject(107132))

                        separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107136))
                        separators(TemplateProvider.ProcessProject(107140)) = ChrW(TemplateProvider.ProcessProject(107144))
                        imagePath = DockingPaneType.ProcessProject(AssemblyCollection.DeployPackage(imageLine, separators)(TemplateProvider.ProcessProject(107148)), TemplateProvider.ProcessProject(107152), TemplateProvider.ProcessProject(107156))

                        separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107160))
                        separators(TemplateProvider.ProcessProject(107164)) = ChrW(TemplateProvider.ProcessProject(107168))
                        imageIndex = AssemblyCollection.DeployPackage(imageLine, separators)(TemplateProvider.ProcessProject(107172))

                        separators = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107176))
                        separators(TemplateProvider.ProcessProject(107180)) = ChrW(TemplateProvider.ProcessProject(107184))
                        imageType = AssemblyCollection.DeployPackage(imageLine, separators)(TemplateProvider.ProcessProject(107188))

                        ' Used when no listed category matches the path.
                        imageCategory = AspectResolver.ProcessProject(30013)
                        categories = categoryList
                        categoryIndex = TemplateProvider.ProcessProject(107192)
                        ' The first category that the path matches wins, so list order settles
                        ' paths that match more than one category.
                        While categoryIndex < CInt(DockingPaneStackSelectionSite.ProcessProject(categories))
                            category = categories(categoryIndex)
                            If DomainLoader.ProcessProject(imagePath, category) Then
                                imageCategory = category
                                Exit While
                            End If
                            ServerToken.cis()
                            categoryIndex = categoryIndex + TemplateProvider.ProcessProject(107196)
                        End While

                        ' Each flag takes only the low byte of its constant, and any nonzero byte
                        ' means True.
                        showNode = (TemplateProvider.ProcessProject(107200) And &HFF) <> 0
                        ' Two fixed categories set showNode directly. Other listed categories show
                        ' a node only when the value ServerToken.cik derives from the name is in
                        ' that category's size list, and an unlisted category keeps the default.
                        If PageProvider.ProcessProject(imageCategory, AspectResolver.ProcessProject(87054), TemplateProvider.ProcessProject(107204) <> 0) = 0 Then
                            showNode = (TemplateProvider.ProcessProject(107208) And &HFF) <> 0
                        ElseIf PageProvider.ProcessProject(imageCategory, AspectResolver.ProcessProject(97523), TemplateProvider.ProcessProject(107212) <> 0) = 0 Then
                            showNode = (TemplateProvider.ProcessProject(107216) And &HFF) <> 0
                        ElseIf System.Linq.Enumerable.Contains(categoryList, imageCategory) Then
                            ' Contains was checked first, so IndexOf returns a valid position
                            ' here. For example, a category third in categoryList searches
                            ' suffixesList at index 2.
                            If System.Linq.Enumerable.Contains(suffixesList(Array.IndexOf(categoryList, imageCategory)), ServerToken.cik(imageName)) Then
                                showNode = (TemplateProvider.ProcessProject(107220) And &HFF) <> 0
                            End If
                        End If

                        If showNode Then
                            If Not ServerToken.ProcessProject(imageCategory, imageNodeTable) Then
                                PartitionStackSelectionSite.ProcessProject(imageNodeTable, New WindowStack(imageCategory), New SortedDictionary(Of WindowStack, DevComponents.AdvTree.Node))
                            End If
                            ' The composite key keeps nodes distinct within a category even when
                            ' their names repeat with another type, path or index.
                            nodeKey = New WindowStack(PluginAttribute.ProcessProject(imageType, imagePath, imageIndex, imageName))
                            imageNode = New DevComponents.AdvTree.Node()
                            ' The image is looked up with the path as parsed, before the rewrite
                            ' below.
                            ClientTableRegistryOptions.ProcessProject(imageNode, ProcessProject(nodeImages, imageCategory, imagePath, imageIndex))
                            ' The node's data array holds name, path, index and type as parsed;
                            ' the later path rewrite only affects the display text.
                            nodeStack = OutlineSerializerSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107224))
                            nodeStack(TemplateProvider.ProcessProject(107228)) = New WindowStack(imageName)
                            nodeStack(TemplateProvider.ProcessProject(107232)) = New WindowStack(imagePath)
                            nodeStack(TemplateProvider.ProcessProject(107236)) = New WindowStack(imageIndex)
                            nodeStack(TemplateProvider.ProcessProject(107240)) = New WindowStack(imageType)
                            ConnectionOptions.ProcessProject(imageNode, nodeStack)
                            ' For the two fixed categories, a fixed substring of the path is
                            ' replaced by imageIndex as an integer plus a constant. If imageIndex
                            ' is "4", for example, the inserted text is 4 plus that constant.
                            If PageProvider.ProcessProject(imageCategory, AspectResolver.ProcessProject(87054), TemplateProvider.ProcessProject(107244) <> 0) = 0 Then
                                nextIndex = ImageDesigner.ProcessProject(imageIndex) + TemplateProvider.ProcessProject(107248)
                                imagePath = NodeTable.ProcessProject(imagePath, AspectResolver.ProcessProject(1586), SymbolResolver.ProcessProject(nextIndex))
                            ElseIf PageProvider.ProcessProject(imageCategory, AspectResolver.ProcessProject(97523), TemplateProvider.ProcessProject(107252) <> 0) = 0 Then
                                nextIndex = ImageDesigner.ProcessProject(imageIndex) + TemplateProvider.ProcessProject(107256)
                                imagePath = NodeTable.ProcessProject(imagePath, AspectResolver.ProcessProject(1586), SymbolResolver.ProcessProject(nextIndex))
                            End If
                            ' Types equal to a fixed string get text of prefix, path and suffix;
                            ' any other type also has a separator and the type inserted before the
                            ' suffix.
                            If PageProvider.ProcessProject(imageType, AspectResolver.ProcessProject(17970), TemplateProvider.ProcessProject(107260) <> 0) = 0 Then
                                SolutionEditor.ProcessProject(imageNode, NodeTable.ProcessProject(AspectResolver.ProcessProject(101919), imagePath, AspectResolver.ProcessProject(101964)))
                            Else
                                nodeText = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(107264))
                                nodeText(TemplateProvider.ProcessProject(107268)) = AspectResolver.ProcessProject(101919)
                                nodeText(TemplateProvider.ProcessProject(107272)) = imagePath
                                nodeText(TemplateProvider.ProcessProject(107276)) = AspectResolver.ProcessProject(101979)
                                nodeText(TemplateProvider.ProcessProject(107280)) = imageType
                                nodeText(TemplateProvider.ProcessProject(107284)) = AspectResolver.ProcessProject(101964)
                                SolutionEditor.ProcessProject(imageNode, PathType.ProcessProject(nodeText))
                            End If
                            StreamDesignerRegistryOptions.ProcessProject(imageNode, TemplateProvider.ProcessProject(107288) <> 0)
                            ProjectTableRegistryOptions.ProcessProject(imageNode, TemplateProvider.ProcessProject(107292) <> 0)
                            ' Added to the category table that was created above on the category's
                            ' first node.
                            TextFileResolver.ProcessProject(ServerToken.cix(imageCategory, imageNodeTable), nodeKey, imageNode)
                        End If

                        imageName = ConfigAttributeSelectionSite.lastCaption
                        imagePath = ConfigAttributeSelectionSite.lastCaption
                        imageIndex = ConfigAttributeSelectionSite.lastCaption
                        imageType = ConfigAttributeSelectionSite.lastCaption
                        imageCategory = ConfigAttributeSelectionSite.lastCaption
                        imageLine = ConfigAttributeSelectionSite.lastCaption
                        ' Uses the same message and counter as the first loop, so the reported
                        ' position keeps rising across both sets.
                        lastCaption.ProcessProject(AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(101713)), ServerToken.GenerateConfig(CLng(progValue), CLng(NorthPeninsularCount))), CType(TemplateProvider.ProcessProject(107296), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(107300), IconProvider.AssistantInvoker))
                        progValue = progValue + TemplateProvider.ProcessProject(107304)
                        ServerToken.cis()
                    Next
                    NorthPeninsularX360 = DomainContextSelectionSite.lastCaption
                End If
            End If
        End If

        ' The control's item collection is passed to ControlSite before the collected paths are
        ' added.
        ControlSite.ProcessProject(ImageToken.ProcessProject(OutlineResolverSelectionSite.ProcessProject(Me)))
        ' The paths are added only when more were collected than the threshold allows.
        If ConnectionManagerRegistryOptions.ProcessProject(ignoreList) > TemplateProvider.ProcessProject(107312) Then
            SolutionOptions.ProcessProject(ImageToken.ProcessProject(OutlineResolverSelectionSite.ProcessProject(Me)), MenuItemSite.ProcessProject(ignoreList))
        End If
        ' Overwrites each entry with a fixed string after the list has been passed to the control;
        ' the number of passes follows the count of distinct paths collected.
        For i As Integer = TemplateProvider.ProcessProject(107320) To ConnectionManagerRegistryOptions.ProcessProject(ignoreList) - TemplateProvider.ProcessProject(107316) Step TemplateProvider.ProcessProject(107324)
            StreamCollectionSelectionSite.ProcessProject(ignoreList, i, AspectResolver.ProcessProject(17970))
            ServerToken.cis()
        Next
        ImageScopeRegistryOptions.ProcessProject(ignoreList)
        ignoreList = PathManagerSelectionSite.lastCaption
        Dim result As Boolean = ServerToken.CloneTreeNode()
        ' Sets the flag's final value after loading, so SearchPage reads this value rather than
        ' the one set at the start.
        bfo = TemplateProvider.ProcessProject(107328) <> 0
        ' Runs last, after the three dictionaries and the flags have their final contents.
        SearchPage()
    End Sub

End Class
