Partial Public NotInheritable Class Emulator

    ''' <summary>
    ''' The blocks of the opened save; sections reach their block through ProcessProject(index).
    ''' </summary>
    Friend axn As List(Of FileQueue)

    Public Sub New(ByVal save As SaveFile)
        axn = New List(Of FileQueue)(save.Blocks)
        awk = New DialogSet()
        awq = New Dictionary(Of ULong, String)()
    End Sub

    Public Function ProcessProject(ByVal index As Integer) As FileQueue
        Return axn(index)
    End Function

    Public Function ProcessProject() As PartitionConverter
        Return axg
    End Function

    Public ReadOnly Property SaveGame As PartitionConverter
        Get
            Return axg
        End Get
    End Property

    Public ReadOnly Property Weapons As MenuLoader
        Get
            Return axi
        End Get
    End Property

    ''' <summary>
    ''' Lets the window update between two sections.
    ''' </summary>
    Private Sub ckl()
        ServerToken.cis()
    End Sub

    ''' <summary>
    ''' Each section that has a writer writes itself back into its entry.
    ''' </summary>
    Public Sub Save()
        axg.SaveSettings()
        axi.cnh()
        axh.ProcessProject()
        aww.Save()
        awx.Save()
    End Sub

    ''' <summary>
    ''' The loading status LoadSave reports through cfu.
    ''' </summary>
    Public NotInheritable Class DialogSet
        Public Property Status As String
        Public Sub cfu(ByVal text As String)
            Status = text
        End Sub
    End Class

    Public NotInheritable Class ContextAttribute
    End Class

    Public NotInheritable Class QueueQueue
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class SymbolType
        Private ReadOnly stack As BitmapStack
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal entries As BitmapStack, ByVal emulator As Emulator)
            stack = entries
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class ReferenceSite
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class ServerDesigner
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class ActivityResolver
        End Class
    End Class

    Public NotInheritable Class DomainEditor
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class BitmapEditor
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class DialogResolver
        End Class
    End Class

    Partial Public NotInheritable Class DomainFactory
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Partial Public NotInheritable Class IconEditor
        End Class
    End Class

    Partial Public NotInheritable Class PageInvoker
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class MethodInfo
        End Class
        Public NotInheritable Class EmulatorEditor
        End Class
        Public NotInheritable Class TemplateToken
        End Class
        Public NotInheritable Class Line
        End Class
    End Class

    Partial Public NotInheritable Class SelectionLoader
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class ContextToken
        End Class
        Public NotInheritable Class Path
            Public NotInheritable Class OptionsList
            End Class
        End Class
    End Class

    Partial Public NotInheritable Class ConfigInvoker
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class DirectoryResolver
        End Class
    End Class

    Partial Public NotInheritable Class ActivatorToken
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class DatabaseService
        End Class
    End Class

    Partial Public NotInheritable Class ContextCollection
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Partial Public NotInheritable Class AssistantConverter
            Partial Public NotInheritable Class ConditionQueue
                ''' <summary>
                ''' Writes the fields the reader reads, in its order and endianness; keep gives cdv.
                ''' </summary>
                Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner, ByVal keep As Boolean, ByVal readOffset As Boolean)
                    Me.cdv = keep
                    writer.ProcessProject(Me.lastCaption, TemplateProvider.ProcessProject(149456))
                    writer.ProcessProject(Me.firstGenerator, TemplateProvider.ProcessProject(149460))
                    writer.ProcessProject(Me.cds, TemplateProvider.ProcessProject(149464))
                    writer.ProcessProject(Me.cdt, TemplateProvider.ProcessProject(149468))
                    writer.ProcessProject(Me.firstOutput, TemplateProvider.ProcessProject(149472))
                    writer.ProcessProject(Me.propStoreAvailable, TemplateProvider.ProcessProject(149476))
                    writer.ProcessProject(Me.wrapperMap, TemplateProvider.ProcessProject(149480))
                    writer.ProcessProject(Me.lineDisposed, TemplateProvider.ProcessProject(149484))
                    writer.ProcessProject(Me.parentQuery, TemplateProvider.ProcessProject(149488))
                    writer.ProcessProject(Me.dataList, TemplateProvider.ProcessProject(149496))
                    writer.ProcessProject(Me.syncObjectEnabled, TemplateProvider.ProcessProject(149500))
                    writer.ProcessProject(Me.sessionCache, TemplateProvider.ProcessProject(149504))
                End Sub

                ''' <summary>
                ''' The record's kind: the parts cpa gives, joined.
                ''' </summary>
                Public Function cpb() As String
                    Return String.Concat(cpa())
                End Function
            End Class
        End Class
    End Class

    Partial Public NotInheritable Class StreamDictionary
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Partial Public NotInheritable Class TemplateContext
        Public Sub New(ByVal entries As BitmapStack)
            lastCaption = entries
            bpr = New Dictionary(Of ULong, StoreLoader)()
            bps = New Dictionary(Of StoreLoader.Types, Dictionary(Of ULong, StoreLoader))()
            bpt = New Dictionary(Of Integer, List(Of StoreLoader))()
        End Sub

        ''' <summary>
        ''' One stat of the save.
        ''' </summary>
        Partial Public NotInheritable Class StoreLoader
            Public Enum Types
                General
            End Enum
            Public Enum Owners
                John
                Arthur
                All
            End Enum
        End Class
    End Class

    Partial Public NotInheritable Class StoreLayout
        Public Sub New(ByVal entries As BitmapStack, ByVal emulator As Emulator, ByVal player As Players)
            bpk = entries
            bpl = emulator
            lastCaption = player
            bpm = New Dictionary(Of UInteger, Dictionary(Of UShort, SolutionScope))()
            bpn = New Dictionary(Of UInteger, String)()
            firstGenerator = New Dictionary(Of UInteger, String)()
        End Sub

        ''' <summary>
        ''' The name of a player's inventory list: the lower-cased Players name, as ReduceImage
        ''' builds it.
        ''' </summary>
        Private Shared Function cme(ByVal player As Players) As String
            Return [Enum].GetName(GetType(Players), player).ToLower()
        End Function

        ''' <summary>
        ''' The slot records by account, as the partition lookups of PartitionOptions read them.
        ''' </summary>
        Public ReadOnly Property SpNmDctnry As Dictionary(Of UInteger, Dictionary(Of UShort, SolutionScope))
            Get
                Return bpm
            End Get
        End Property
    End Class

    Partial Public NotInheritable Class PathSerializer
        Public Sub New(ByVal emulator As Emulator)
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83031))))
            bvh = emulator
            bvj = New List(Of MethodProvider)()
        End Sub
    End Class

    Partial Public NotInheritable Class DeviceLoader
        Public Sub New(ByVal emulator As Emulator)
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83121))))
            bvo = emulator
            bvp = New List(Of ReferenceFactory)()
            bvq = New List(Of IconType)()
            bvr = New List(Of ContextManager)()
        End Sub
        Partial Public NotInheritable Class ReferenceFactory
        End Class
        Partial Public NotInheritable Class IconType
        End Class
        Partial Public NotInheritable Class ContextManager
        End Class
    End Class

    Partial Public NotInheritable Class PartitionConverter
        ''' <summary>
        ''' Reads the settings entry in the order SaveSettings writes it: every value is followed by
        ''' one Int32 separator, a flag is a marker Int32 and a separator, a list is its count and
        ''' separator then its items. colorSetAvailable is not in the entry; the color value is read.
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            rootContainer = emulator
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82748))))
            Dim reader As IconToken.DirectoryFactory = ProcessProviderRegistryOptions.ProcessProject(emulator.ProcessProject(TemplateProvider.ProcessProject(126372)).ProcessProject().ProcessProject, lastCaption).ProcessProject(True)
            reader.DeployPackage = TemplateProvider.ProcessProject(124704)
            isTitleUpdate = ReadInt32(reader, 124712) = TemplateProvider.ProcessProject(124708)
            ReadInt32(reader, 124720)
            firstGenerator = ReadInt32(reader, 124744) = TemplateProvider.ProcessProject(124740)
            ReadInt32(reader, 124752)
            detailsList = New Single(TemplateProvider.ProcessProject(124792)) {}
            For index As Integer = TemplateProvider.ProcessProject(124772) To TemplateProvider.ProcessProject(124792) Step TemplateProvider.ProcessProject(124788)
                detailsList(index) = ReadSingle(reader, 124776)
            Next
            currentDevice = ReadSingle(reader, 124796)
            bqo = New Single(TemplateProvider.ProcessProject(124828)) {}
            For index As Integer = TemplateProvider.ProcessProject(124808) To TemplateProvider.ProcessProject(124828) Step TemplateProvider.ProcessProject(124824)
                bqo(index) = ReadSingle(reader, 124812)
            Next
            btg = New PcitureSet.BitmapList(reader)
            nameID = ReadInt32(reader, 124832)
            bth = New PcitureSet.AssistantSite(reader)
            requestSites = ReadList(reader, 124844, 124864)
            referralSites = ReadList(reader, 124880, 124900)
            bti = New PcitureSet.ImageList(reader)
            firstOutput = ReadList(reader, 124916, 124936)
            currentProperty = ReadInt32(reader, 124952)
            propStoreAvailable = ReadList(reader, 124964, 124984)
            wrapperMap = ReadList(reader, 125000, 125020)
            lineDisposed = ReadList(reader, 125036, 125056)
            parentQuery = ReadList(reader, 125072, 125092)
            currentEventName = ReadInt32(reader, 125108)
            renderingHandle = ReadInt32(reader, 125120)
            currentPath = ReadInt32(reader, 125132)
            bte = New List(Of PcitureSet)()
            For index As Integer = 0 To ReadInt32(reader, 125144) - 1
                bte.Add(New PcitureSet(reader, index))
            Next
            sectionsInstance = New PcitureSet.ActivityTree(reader)
            buffersSize = New ActivityTable(reader)
            modulesSize = New AssemblyDictionary(reader)
            containersSize = New PcitureHelper(reader)
            eventsHandle = New NetworkManager(reader)
            bsz = New DriveDesigner(reader)
            sessionSettings = New ReferenceSerializer(reader)
            assemblyRef = New ToolbarContext(reader)
            bsw = New List(Of TextFileContext)()
            For index As Integer = 0 To ReadInt32(reader, 125168) - 1
                bsw.Add(New TextFileContext(reader))
            Next
            bsv = New List(Of ActivitySite)()
            For index As Integer = 0 To ReadInt32(reader, 125192) - 1
                bsv.Add(New ActivitySite(reader))
            Next
            rowsStack = New WindowHelper(reader)
            connectionsStack = New WindowHelper(reader)
            classesStack = ReadInt32(reader, 125216)
            parametersStack = ReadInt32(reader, 125232) = TemplateProvider.ProcessProject(125228)
            ReadInt32(reader, 125240)
            bss = New PackageTable(reader)
            methodsStack = ReadInt32(reader, 125260)
            dataList = ReadInt32(reader, 125272)
            syncObjectEnabled = ReadInt32(reader, 125284)
            sessionCache = ReadInt32(reader, 125296)
            parentOutput = ReadInt32(reader, 125308)
            captionInitialized = ReadInt32(reader, 125320)
            pathLength = ReadInt32(reader, 125332)
            bsr = New EditorConverter(reader)
            definitionsStack = ReadList(reader, 125344, 125364)
            captionID = ReadInt32(reader, 125380)
            url = ReadInt32(reader, 125392)
            activeName = ReadInt32(reader, 125404)
            columnWidths = ReadList(reader, 125416, 125436)
            rowsHandle = ReadInt32(reader, 125456) = TemplateProvider.ProcessProject(125452)
            ReadInt32(reader, 125464)
            currentHandler = ReadInt32(reader, 125484)
            sourceCount = New ActionStream(reader)
            callbackID = New DatabaseQueue(reader)
            composite = New ServerStack(reader, bqk)
            bsk = New FileDesigner(reader)
            parameterLength = New AddinEventArgs(reader)
            lengthID = New ProcessService(reader)
            bsh = New FormContext(reader)
            bsg = New TreeNodeSerializer(reader)
            filterList = New IconOptions(reader)
            lastCategory = ReadInt32(reader, 125496)
            bse = New DomainInvoker(reader)
            idID = ReadInt32(reader, 125508)
            titleNames = ReadList(reader, 125520, 125540)
            bsc = New ConditionDesigner(reader, bqk)
            blockStack = New ActionToken(reader)
            logHandle = ReadInt32(reader, 125556)
            options = ReadInt32(reader, 125568)
            clearVirtual = ReadInt32(reader, 125584) = TemplateProvider.ProcessProject(125580)
            ReadInt32(reader, 125592)
            brz = New StreamList(reader)
            ifStack = New TemplateFactory(reader)
            stacksSites = ReadList(reader, 125612, 125632)
            formatProperty = New ImageSet(reader)
            fileList = New BuilderDictionary(reader)
            validInitialized = New ConditionService(reader)
            currentFile = New OutlineEditor(reader)
            rowStack = New ToolbarManager(reader)
            brr = New PluginCollection(reader)
            hasStack = New DirectoryStack(reader)
            groupsStacks = ReadList(reader, 125648, 125668)
            eventSites = New Integer(Math.Max(TemplateProvider.ProcessProject(125684), TemplateProvider.ProcessProject(125700))) {}
            eventSites(TemplateProvider.ProcessProject(125684)) = ReadInt32(reader, 125688)
            eventSites(TemplateProvider.ProcessProject(125700)) = ReadInt32(reader, 125704)
            brn = New ActivatorConverter(reader)
            configSites = New TemplateAttribute(reader)
            settingsSites = New CommandProvider(reader)
            getSites = ReadPairs(reader, 125716, 125736, 125740, 125752, 125756)
            brj = New ActivatorSite(reader)
            packagesStacks = ReadList(reader, 125772, 125792)
            syncObjectAvailable = ReadInt32(reader, 125808)
            timerCache = ReadInt32(reader, 125820)
            keySites = ReadList(reader, 125832, 125852)
            blocksAvailable = ReadInt32(reader, 125872) = TemplateProvider.ProcessProject(125868)
            ReadInt32(reader, 125880)
            lockInitialized = ReadInt32(reader, 125900)
            currentCaption = ReadInt32(reader, 125912)
            windowEnabled = ReadInt32(reader, 125924)
            sessionInitialized = ReadInt32(reader, 125936)
            generatorHandle = ReadInt32(reader, 125948)
            lockSites = ReadList(reader, 125960, 125980)
            validSites = ReadList(reader, 125996, 126016)
            lock = ReadInt32(reader, 126032)
            pendingRequests = ReadList(reader, 126044, 126064)
            colorSet = ReadInt32(reader, 126080)
            conditionStack = New ProcessList(reader, bqk)
            blocksEnabled = ReadInt32(reader, 126096) = TemplateProvider.ProcessProject(126092)
            ReadInt32(reader, 126104)
            urlID = ReadInt32(reader, 126124)
            versionHandle = ReadInt32(reader, 126136)
            generatorCache = ReadInt32(reader, 126148)
            logID = ReadInt32(reader, 126160)
            queryAvailable = ReadInt32(reader, 126172)
            colorSetAvailable = True
            color = ReadInt32(reader, 126184)
            prefixes = ReadList(reader, 126196, 126216)
            childUri = ReadInt32(reader, 126232)
            filterEnabled = ReadInt32(reader, 126244)
            columnsOptions = ReadPairs(reader, 126256, 126276, 126280, 126292, 126296)
            handlerList = ReadInt32(reader, 126312)
            activeKeywords = ReadInt32(reader, 126324)
            uriToken = ReadInt32(reader, 126336)
            lineHandle = ReadInt32(reader, 126348)
            fontInstance = ReadInt32(reader, 126360)
            reader.ProcessProject(False)
        End Sub

        ''' <summary>
        ''' One Int32 in the endianness the writer's TemplateProvider offset gives, then its separator.
        ''' </summary>
        Private Shared Function ReadInt32(ByVal reader As IconToken.DirectoryFactory, ByVal endian As Integer) As Integer
            ReadInt32 = reader.ProcessProject(CType(TemplateProvider.ProcessProject(endian), IconToken.DirectoryFactory.TreeNodeSite))
            reader.ProcessProject(4)
        End Function

        Private Shared Function ReadSingle(ByVal reader As IconToken.DirectoryFactory, ByVal endian As Integer) As Single
            ReadSingle = reader.clx(CType(TemplateProvider.ProcessProject(endian), IconToken.DirectoryFactory.TreeNodeSite))
            reader.ProcessProject(4)
        End Function

        Private Shared Function ReadList(ByVal reader As IconToken.DirectoryFactory, ByVal countEndian As Integer, ByVal itemEndian As Integer) As List(Of Integer)
            ReadList = New List(Of Integer)()
            For index As Integer = 0 To ReadInt32(reader, countEndian) - 1
                ReadList.Add(ReadInt32(reader, itemEndian))
            Next
        End Function

        Private Shared Function ReadPairs(ByVal reader As IconToken.DirectoryFactory, ByVal countEndian As Integer, ByVal first As Integer, ByVal firstEndian As Integer, ByVal second As Integer, ByVal secondEndian As Integer) As List(Of Integer())
            ReadPairs = New List(Of Integer())()
            For index As Integer = 0 To ReadInt32(reader, countEndian) - 1
                Dim pair As Integer() = New Integer(Math.Max(TemplateProvider.ProcessProject(first), TemplateProvider.ProcessProject(second))) {}
                pair(TemplateProvider.ProcessProject(first)) = ReadInt32(reader, firstEndian)
                pair(TemplateProvider.ProcessProject(second)) = ReadInt32(reader, secondEndian)
                ReadPairs.Add(pair)
            Next
        End Function

        ''' <summary>
        ''' Lets the window update inside the record loops of the nested sections.
        ''' </summary>
        Friend Shared Sub DirectoryWatcherEvent()
            ServerToken.cis()
        End Sub

        Private Shared Function ReadValue(ByVal reader As IconToken.DirectoryFactory) As Integer
            ReadValue = reader.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
            reader.ProcessProject(4)
        End Function

        ''' <summary>
        ''' An Int32 and its zero separator, big-endian: the form of the records below that the
        ''' program holds no layout for.
        ''' </summary>
        Private Shared Sub WriteInt32(ByVal writer As IconToken.VectorDesigner, ByVal value As Integer)
            writer.ProcessProject(value, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            writer.ProcessProject(0, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
        End Sub

        Public NotInheritable Class IconOptions
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
            End Sub
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
            End Sub
        End Class
        Public NotInheritable Class ToolbarContext
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
            End Sub
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
            End Sub
        End Class

        Partial Public NotInheritable Class ReferenceSerializer
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
            End Sub
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
            End Sub
        End Class

        Partial Public NotInheritable Class DomainInvoker
            ''' <summary>
            ''' The fields in declaration order, a list as its count and items (cae as 1 or 0).
            ''' </summary>
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                lastCaption = ReadValue(reader) : firstGenerator = ReadValue(reader) : firstOutput = ReadValue(reader) : propStoreAvailable = ReadValue(reader)
                caa = ReadItems(reader) : cab = ReadItems(reader) : cac = ReadItems(reader) : cad = ReadItems(reader) : wrapperMap = ReadItems(reader) : lineDisposed = ReadItems(reader)
                cae = ReadItems(reader).ConvertAll(Function(value) value <> 0)
                caf = ReadValue(reader) : cag = ReadValue(reader) : parentQuery = ReadItems(reader) : cah = ReadValue(reader)
            End Sub
            Private Shared Function ReadItems(ByVal reader As IconToken.DirectoryFactory) As List(Of Integer)
                ReadItems = New List(Of Integer)()
                For index As Integer = 0 To ReadValue(reader) - 1
                    ReadItems.Add(ReadValue(reader))
                Next
            End Function
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                For Each value As Integer In {lastCaption, firstGenerator, firstOutput, propStoreAvailable}
                    WriteInt32(writer, value)
                Next
                For Each list As List(Of Integer) In {caa, cab, cac, cad, wrapperMap, lineDisposed, cae.ConvertAll(Function(flag) If(flag, 1, 0))}
                    WriteItems(writer, list)
                Next
                WriteInt32(writer, caf) : WriteInt32(writer, cag) : WriteItems(writer, parentQuery) : WriteInt32(writer, cah)
            End Sub
            Private Shared Sub WriteItems(ByVal writer As IconToken.VectorDesigner, ByVal list As List(Of Integer))
                WriteInt32(writer, list.Count)
                For Each value As Integer In list
                    WriteInt32(writer, value)
                Next
            End Sub
        End Class

        Partial Public NotInheritable Class PcitureSet
            Partial Public NotInheritable Class ImageList
                ''' <summary>
                ''' Writes what the constructor reads: each flag as its constant when True (the
                ''' constant plus one when False), then the bytes the constructor skips.
                ''' </summary>
                Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                    writer.ProcessProject(If(lastCaption, TemplateProvider.ProcessProject(146860), TemplateProvider.ProcessProject(146860) + 1), TemplateProvider.ProcessProject(146856))
                    writer.cmd(TemplateProvider.ProcessProject(146864))
                    writer.ProcessProject(If(firstGenerator, TemplateProvider.ProcessProject(146872), TemplateProvider.ProcessProject(146872) + 1), TemplateProvider.ProcessProject(146868))
                    writer.cmd(TemplateProvider.ProcessProject(146876))
                End Sub
            End Class
        End Class

        Partial Public NotInheritable Class WindowHelper
            Partial Public NotInheritable Class ProcessFactory
                Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                    lastCaption = ReadValue(reader) : firstGenerator = ReadValue(reader) : firstOutput = ReadValue(reader)
                End Sub
                Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                    WriteInt32(writer, lastCaption) : WriteInt32(writer, firstGenerator) : WriteInt32(writer, firstOutput)
                End Sub
            End Class
        End Class

        Partial Public NotInheritable Class DriveDesigner
            ''' <summary>
            ''' Writes the fields in the order the constructor reads them, with the same
            ''' TemplateProvider endianness; each skipped run is written as that many zero bytes.
            ''' </summary>
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                    writer.ProcessProject(Me.lastCaption, TemplateProvider.ProcessProject(143460))
                    writer.cmd(TemplateProvider.ProcessProject(143464))
                    writer.ProcessProject(firstGenerator, TemplateProvider.ProcessProject(143468))
                    writer.cmd(TemplateProvider.ProcessProject(143472))
                    writer.ProcessProject(firstOutput, TemplateProvider.ProcessProject(143476))
                    writer.cmd(TemplateProvider.ProcessProject(143480))
                    writer.ProcessProject(propStoreAvailable, TemplateProvider.ProcessProject(143484))
                    writer.cmd(TemplateProvider.ProcessProject(143488))
                    writer.ProcessProject(wrapperMap, TemplateProvider.ProcessProject(143492))
                    writer.cmd(TemplateProvider.ProcessProject(143496))
                    writer.ProcessProject(lineDisposed, TemplateProvider.ProcessProject(143500))
                    writer.cmd(TemplateProvider.ProcessProject(143504))
                    writer.ProcessProject(caw.Count, TemplateProvider.ProcessProject(143508))
                    If caw.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143520))
                    For Each item As DiskSerializer In caw
                        item.ProcessProject(writer)
                    Next
                    writer.ProcessProject(parentQuery, TemplateProvider.ProcessProject(143528))
                    writer.cmd(TemplateProvider.ProcessProject(143532))
                    writer.ProcessProject(dataList, TemplateProvider.ProcessProject(143536))
                    writer.cmd(TemplateProvider.ProcessProject(143540))
                    writer.ProcessProject(syncObjectEnabled, TemplateProvider.ProcessProject(143544))
                    writer.cmd(TemplateProvider.ProcessProject(143548))
                    writer.ProcessProject(sessionCache, TemplateProvider.ProcessProject(143552))
                    writer.cmd(TemplateProvider.ProcessProject(143556))
                    writer.ProcessProject(parentOutput, TemplateProvider.ProcessProject(143560))
                    writer.cmd(TemplateProvider.ProcessProject(143564))
                    writer.ProcessProject(captionInitialized, TemplateProvider.ProcessProject(143568))
                    writer.cmd(TemplateProvider.ProcessProject(143572))
                    writer.ProcessProject(pathLength, TemplateProvider.ProcessProject(143576))
                    writer.cmd(TemplateProvider.ProcessProject(143580))
                    writer.ProcessProject(fontInstance, TemplateProvider.ProcessProject(143584))
                    writer.cmd(TemplateProvider.ProcessProject(143588))
                    writer.ProcessProject(lineHandle, TemplateProvider.ProcessProject(143592))
                    writer.cmd(TemplateProvider.ProcessProject(143596))
                    writer.ProcessProject(uriToken, TemplateProvider.ProcessProject(143600))
                    writer.cmd(TemplateProvider.ProcessProject(143604))
                    writer.ProcessProject(activeKeywords, TemplateProvider.ProcessProject(143608))
                    writer.cmd(TemplateProvider.ProcessProject(143612))
                    writer.ProcessProject(handlerList, TemplateProvider.ProcessProject(143616))
                    writer.cmd(TemplateProvider.ProcessProject(143620))
                    writer.ProcessProject(filterEnabled, TemplateProvider.ProcessProject(143624))
                    writer.cmd(TemplateProvider.ProcessProject(143628))
                    writer.ProcessProject(color, TemplateProvider.ProcessProject(143632))
                    writer.cmd(TemplateProvider.ProcessProject(143636))
                    writer.ProcessProject(childUri, TemplateProvider.ProcessProject(143640))
                    writer.cmd(TemplateProvider.ProcessProject(143644))
                    writer.ProcessProject(queryAvailable, TemplateProvider.ProcessProject(143648))
                    writer.cmd(TemplateProvider.ProcessProject(143652))
                    writer.ProcessProject(logID, TemplateProvider.ProcessProject(143656))
                    writer.cmd(TemplateProvider.ProcessProject(143660))
                    writer.ProcessProject(generatorCache, TemplateProvider.ProcessProject(143664))
                    writer.cmd(TemplateProvider.ProcessProject(143668))
                    writer.ProcessProject(versionHandle, TemplateProvider.ProcessProject(143672))
                    writer.cmd(TemplateProvider.ProcessProject(143676))
                    writer.ProcessProject(urlID, TemplateProvider.ProcessProject(143680))
                    writer.cmd(TemplateProvider.ProcessProject(143684))
                    writer.ProcessProject(colorSet, TemplateProvider.ProcessProject(143688))
                    writer.cmd(TemplateProvider.ProcessProject(143692))
                    writer.ProcessProject(lock, TemplateProvider.ProcessProject(143696))
                    writer.cmd(TemplateProvider.ProcessProject(143700))
                    writer.ProcessProject(generatorHandle, TemplateProvider.ProcessProject(143704))
                    writer.cmd(TemplateProvider.ProcessProject(143708))
                    writer.ProcessProject(sessionInitialized, TemplateProvider.ProcessProject(143712))
                    writer.cmd(TemplateProvider.ProcessProject(143716))
                    writer.ProcessProject(windowEnabled, TemplateProvider.ProcessProject(143720))
                    writer.cmd(TemplateProvider.ProcessProject(143724))
                    writer.ProcessProject(cax.Count, TemplateProvider.ProcessProject(143728))
                    If cax.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143740))
                    For Each value As Integer In cax
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143744))
                        writer.cmd(TemplateProvider.ProcessProject(143748))
                    Next
                    writer.ProcessProject(cay.Count, TemplateProvider.ProcessProject(143756))
                    If cay.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143768))
                    For Each value As Integer In cay
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143772))
                        writer.cmd(TemplateProvider.ProcessProject(143776))
                    Next
                    writer.ProcessProject(caz.Count, TemplateProvider.ProcessProject(143784))
                    If caz.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143796))
                    For Each item As Activator In caz
                        item.ProcessProject(writer)
                    Next
                    writer.ProcessProject(currentCaption, TemplateProvider.ProcessProject(143804))
                    writer.cmd(TemplateProvider.ProcessProject(143808))
                    writer.ProcessProject(lockInitialized, TemplateProvider.ProcessProject(143812))
                    writer.cmd(TemplateProvider.ProcessProject(143816))
                    writer.ProcessProject(cba, TemplateProvider.ProcessProject(143820))
                    writer.cmd(TemplateProvider.ProcessProject(143824))
                    writer.ProcessProject(cbb, TemplateProvider.ProcessProject(143828))
                    writer.cmd(TemplateProvider.ProcessProject(143832))
                    writer.ProcessProject(timerCache, TemplateProvider.ProcessProject(143836))
                    writer.cmd(TemplateProvider.ProcessProject(143840))
                    writer.ProcessProject(syncObjectAvailable, TemplateProvider.ProcessProject(143844))
                    writer.cmd(TemplateProvider.ProcessProject(143848))
                    writer.ProcessProject(If(cbc, TemplateProvider.ProcessProject(143856), TemplateProvider.ProcessProject(143856) + 1), TemplateProvider.ProcessProject(143852))
                    writer.cmd(TemplateProvider.ProcessProject(143860))
                    writer.ProcessProject(cbd.Count, TemplateProvider.ProcessProject(143864))
                    If cbd.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143876))
                    For Each value As Integer In cbd
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143880))
                        writer.cmd(TemplateProvider.ProcessProject(143884))
                    Next
                    writer.ProcessProject(options, TemplateProvider.ProcessProject(143892))
                    writer.cmd(TemplateProvider.ProcessProject(143896))
                    writer.ProcessProject(cbe.Count, TemplateProvider.ProcessProject(143900))
                    If cbe.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143912))
                    For Each value As Integer In cbe
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143916))
                        writer.cmd(TemplateProvider.ProcessProject(143920))
                    Next
                    writer.ProcessProject(logHandle, TemplateProvider.ProcessProject(143928))
                    writer.cmd(TemplateProvider.ProcessProject(143932))
                    writer.ProcessProject(cbf.Count, TemplateProvider.ProcessProject(143936))
                    If cbf.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143948))
                    For Each item As AssemblySite In cbf
                        item.ProcessProject(writer)
                    Next
                    writer.ProcessProject(If(cbg, TemplateProvider.ProcessProject(143960) + 1, TemplateProvider.ProcessProject(143960)), TemplateProvider.ProcessProject(143956))
                    writer.cmd(TemplateProvider.ProcessProject(143964))
                    writer.ProcessProject(idID, TemplateProvider.ProcessProject(143968))
                    writer.cmd(TemplateProvider.ProcessProject(143972))
                    For Each value As Single In cbh
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143980))
                        writer.cmd(TemplateProvider.ProcessProject(143984))
                    Next
                    writer.ProcessProject(cbi, TemplateProvider.ProcessProject(143996))
                    writer.cmd(TemplateProvider.ProcessProject(144000))
                    writer.ProcessProject(lastCategory, TemplateProvider.ProcessProject(144004))
                    writer.cmd(TemplateProvider.ProcessProject(144008))
                    writer.ProcessProject(currentHandler, TemplateProvider.ProcessProject(144012))
                    writer.cmd(TemplateProvider.ProcessProject(144016))
                    writer.ProcessProject(captionID, TemplateProvider.ProcessProject(144020))
                    writer.cmd(TemplateProvider.ProcessProject(144024))
                    writer.ProcessProject(url, TemplateProvider.ProcessProject(144028))
                    writer.cmd(TemplateProvider.ProcessProject(144032))
                    writer.ProcessProject(activeName, TemplateProvider.ProcessProject(144036))
                    writer.cmd(TemplateProvider.ProcessProject(144040))
                    writer.ProcessProject(cbj.Count, TemplateProvider.ProcessProject(144044))
                    If cbj.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(144056))
                    For Each value As Integer In cbj
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(144060))
                        writer.cmd(TemplateProvider.ProcessProject(144064))
                    Next
            End Sub
            Partial Public NotInheritable Class Activator
                ''' <summary>
                ''' Reads what ProcessProject writes: four Int32 fields, each followed by an Int32.
                ''' </summary>
                Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                    Me.lastCaption = reader.ProcessProject(CType(-925130846, IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
                    firstGenerator = reader.ProcessProject(CType(1141662987, IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
                    firstOutput = reader.ProcessProject(CType(389103526, IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
                    propStoreAvailable = reader.ProcessProject(CType(-256541379, IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
                End Sub
            End Class
        End Class
    End Class

End Class
