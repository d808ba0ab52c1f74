' Reads, holds and writes header and category records for the emulator. StreamFactory keeps a
' header's fields plus an array of entry hashes and writes them in a fixed order through an
' IconToken.VectorDesigner writer. MenuLoader builds a table of title ids and names from a
' line-based resource, then reads category records from one of the owner's files into ProcessTree
' objects. It can later write selected fields of those records back to the same file, at the
' offsets it noted while reading, and it looks up a title's name or icon by id. PartitionConverter
' declares only shared state fields here, with no methods.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionOptions

        Partial Public NotInheritable Class StreamFactory
            ' First header '
            Private byj As UShort
            ''' <summary>
            ''' Written third by ProcessProject(writer), after byj and firstGenerator; the write
            ''' order of these header fields is fixed by that method, not by the order they are
            ''' declared in.
            ''' </summary>
            Private byk As UInteger
            ''' <summary>
            ''' Header bytes written fourth; DeployPackage() turns them into a string through
            ''' ServerToken.chx.
            ''' </summary>
            Private byl() As Byte
            ''' <summary>
            ''' Header bytes written fifth; CloneTreeNode() turns them into a string through
            ''' ServerToken.chx.
            ''' </summary>
            Private bym() As Byte
            Private byn As UInteger
            Private byo() As Byte
            ' Save entries Hashes '
            Private byp() As UInteger
            ''' <summary>
            ''' Each writer.ProcessProject call writes one value using the SelectionSerializer made
            ''' from its constant, so that constant decides how the field is encoded. The sequence
            ''' is byj, firstGenerator, byk, byl, bym, byn, firstOutput, byo, propStoreAvailable,
            ''' then the hashes. Reordering these calls changes the layout of the written stream.
            ''' </summary>
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                ' First header '
                Dim byItemNumberSchema As Boolean = writer.ProcessProject(byj, CType(TemplateProvider.ProcessProject(135948), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstItemGenerator As Boolean = writer.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(135952), IconToken.VectorDesigner.SelectionSerializer))
                Dim byItemHandlerSchema As Boolean = writer.ProcessProject(byk, CType(TemplateProvider.ProcessProject(135956), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstCaption As Boolean = writer.ProcessProject(byl, CType(TemplateProvider.ProcessProject(135960), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreAvailableBinder As Boolean = writer.ProcessProject(bym, CType(TemplateProvider.ProcessProject(135964), IconToken.VectorDesigner.SelectionSerializer))
                Dim numberSchemaCollection As Boolean = writer.ProcessProject(byn, CType(TemplateProvider.ProcessProject(135968), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstItemOutput As Boolean = writer.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(135972), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstProvider As Boolean = writer.ProcessProject(byo, CType(TemplateProvider.ProcessProject(135976), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstProperty As Boolean = writer.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(135980), IconToken.VectorDesigner.SelectionSerializer))
                ' Save entries Hashes '
                For i As Integer = TemplateProvider.ProcessProject(135988) To byp.Count() - TemplateProvider.ProcessProject(135984) Step TemplateProvider.ProcessProject(135996)
                    Dim byItemCategorySerializer As Boolean = writer.ProcessProject(byp(i), CType(TemplateProvider.ProcessProject(135992), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
            End Sub
            Public Function ProcessProject() As String
                ' Decodes propStoreAvailable as UTF-8 and then removes two substrings from the
                ' text, so the result is the stored bytes with those markers stripped; the bytes
                ' come from ProcessProject(data) or from wherever else propStoreAvailable is
                ' filled.
                Return Global.System.Text.Encoding.UTF8.GetString(propStoreAvailable).Replace(AspectResolver.ProcessProject(25572), "").Replace(ServerToken.DeployPackage(AspectResolver.ProcessProject(123108)), "")
            End Function
            Public Sub ProcessProject(ByVal data() As Byte)
                ' Keeps the caller's array itself, so later changes the caller makes to it show up
                ' in ProcessProject() and in the next header write.
                propStoreAvailable = data
            End Sub
            Public Property EntryHashes As UInteger()
                Get
                    ' Returns the same array instance that the save loop writes, so changing its
                    ' elements changes what ProcessProject(writer) writes.
                    Return byp
                End Get
                Set(value As UInteger())
                    ' Replaces the array wholesale; the save loop then writes as many hashes as
                    ' the new array holds.
                    byp = value
                End Set
            End Property
            Public Function DeployPackage() As String
                Return ServerToken.chx(byl)
            End Function
            Public Function CloneTreeNode() As String
                Return ServerToken.chx(bym)
            End Function
        End Class

    End Class
    Public NotInheritable Class MenuLoader
        ''' <summary>
        ''' Starts as AssistantSetSelectionSite.lastCaption and is switched to the constructor's
        ''' owner only when every category record has been read without an exception; cnh writes
        ''' nothing while it is Nothing.
        ''' </summary>
        Private parent_Emu As Emulator
        Private categories As List(Of Emulator.MenuLoader.ProcessTree)
        ''' <summary>
        ''' Index of the owner's file that holds the category records; the constructor reads from it
        ''' and cnh writes back to the same index.
        ''' </summary>
        Private fileIndex As Integer
        ''' <summary>
        ''' Title id to title name, filled once by the constructor and read by TitleIds, TitleNames,
        ''' ProcessProject(id) and cni.
        ''' </summary>
        Private titles As Dictionary(Of ToolbarDictionary, WindowStack)
        Public Sub New(ByVal owner As Emulator)
            parent_Emu = AssistantSetSelectionSite.lastCaption
            categories = New List(Of Emulator.MenuLoader.ProcessTree)
            fileIndex = TemplateProvider.ProcessProject(124536)
            titles = New Dictionary(Of ToolbarDictionary, WindowStack)
            Dim reader As IconToken.DirectoryFactory
            ' Dictionaries load '
            Dim lines As Byte()() = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(18786))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(25536))).ProcessProject()
            Dim lineIndex As Integer = TemplateProvider.ProcessProject(124540)
            While lineIndex < CInt(lines.Length)
                Dim line As String = ServerToken.GenerateConfig(lines(lineIndex))
                ' Skips empty lines, lines that contain one marker string, and lines that turn
                ' empty once two substrings are stripped; only lines holding the separator marker
                ' are parsed.
                If Not String.IsNullOrEmpty(line) Then
                    If Not line.Contains(AspectResolver.ProcessProject(3868)) Then
                        line = line.Replace(AspectResolver.ProcessProject(25572), "").Replace(AspectResolver.ProcessProject(25575), "")
                        If Not String.IsNullOrEmpty(line) Then
                            If line.Contains(AspectResolver.ProcessProject(25578)) Then
                                Dim idText As String = line
                                Dim idSeparators As Char() = New Char(TemplateProvider.ProcessProject(124544) - 1) {}
                                idSeparators(TemplateProvider.ProcessProject(124548)) = ChrW(TemplateProvider.ProcessProject(124552))
                                ' Splits the line on a single separator character and parses one
                                ' of the parts as the numeric id through ServerToken.cik.
                                Dim id As UInteger = ServerToken.cik(idText.Split(idSeparators)(TemplateProvider.ProcessProject(124556)))
                                Dim titleText As String = line
                                Dim titleSeparators As Char() = New Char(TemplateProvider.ProcessProject(124560) - 1) {}
                                titleSeparators(TemplateProvider.ProcessProject(124564)) = ChrW(TemplateProvider.ProcessProject(124568))
                                ' Splits the same line again and takes another part as the title,
                                ' with one more substring removed from it.
                                Dim title As String = titleText.Split(titleSeparators)(TemplateProvider.ProcessProject(124572)).Replace(AspectResolver.ProcessProject(25569), "")
                                ' The add runs only when ServerToken.ProcessProject(id, titles) is
                                ' false, the same test ProcessProject(id) uses before a lookup. A
                                ' later line whose id already passes that test leaves the stored
                                ' title unchanged, and Dictionary.Add is kept away from a key the
                                ' test already reports.
                                If Not ServerToken.ProcessProject(id, titles) Then
                                    titles.Add(New ToolbarDictionary(id), New WindowStack(title))
                                End If
                                id = CUInt(TemplateProvider.ProcessProject(124576))
                                title = Nothing
                            End If
                        End If
                    End If
                End If
                line = Nothing
                ServerToken.cis()
                lineIndex += TemplateProvider.ProcessProject(124580)
            End While
            ' Load Categories '
            Dim started As Boolean = ServerToken.CloneTreeNode()
            reader = Nothing
            Try
                ' Opens a reader on the record file at fileIndex and sets its position; if this
                ' throws, reader stays Nothing and the catch below leaves categories empty.
                reader = owner.axn(TemplateProvider.ProcessProject(124584)).ProcessProject().ProcessProject.Item(fileIndex).ProcessProject(TemplateProvider.ProcessProject(124588) <> 0)
                reader.DeployPackage = TemplateProvider.ProcessProject(124592)
                ' The upper bound uses integer division of reader.ProcessProject by a constant, so
                ' a leftover that does not fill a whole unit adds no iteration.
                For i As Integer = TemplateProvider.ProcessProject(124604) To CInt(reader.ProcessProject \ TemplateProvider.ProcessProject(124596) - TemplateProvider.ProcessProject(124600)) Step TemplateProvider.ProcessProject(124676)
                    Dim item As New Emulator.MenuLoader.ProcessTree()
                    item.lastCaption = reader.clw(CType(TemplateProvider.ProcessProject(124608), IconToken.DirectoryFactory.TreeNodeSite))
                    item.firstGenerator = reader.clw(CType(TemplateProvider.ProcessProject(124612), IconToken.DirectoryFactory.TreeNodeSite))
                    item.byu = reader.ProcessProject(TemplateProvider.ProcessProject(124616), CType(TemplateProvider.ProcessProject(124620), IconToken.DirectoryFactory.TreeNodeSite))
                    item.firstOutput = reader.clw(CType(TemplateProvider.ProcessProject(124624), IconToken.DirectoryFactory.TreeNodeSite))
                    item.propStoreAvailable = reader.clw(CType(TemplateProvider.ProcessProject(124628), IconToken.DirectoryFactory.TreeNodeSite))
                    item.byv = reader.ProcessProject(TemplateProvider.ProcessProject(124632), CType(TemplateProvider.ProcessProject(124636), IconToken.DirectoryFactory.TreeNodeSite))
                    ' Records the reader position just before byx is read; cnh moves the writer
                    ' back to this offset to rewrite the id in place.
                    item.byw = reader.DeployPackage
                    item.byx = New ToolbarDictionary(reader.clu(CType(TemplateProvider.ProcessProject(124640), IconToken.DirectoryFactory.TreeNodeSite)))
                    item.byy = reader.clu(CType(TemplateProvider.ProcessProject(124644), IconToken.DirectoryFactory.TreeNodeSite))
                    item.byz = reader.ProcessProject(TemplateProvider.ProcessProject(124648), CType(TemplateProvider.ProcessProject(124652), IconToken.DirectoryFactory.TreeNodeSite))
                    ' Records the position just before bzb and the bzc entries are read; cnh
                    ' writes those fields starting here, leaving byy and byz as they are in the
                    ' file.
                    item.bza = reader.DeployPackage
                    item.bzb = reader.clu(CType(TemplateProvider.ProcessProject(124656), IconToken.DirectoryFactory.TreeNodeSite))
                    ' Avaiable Files for categories '
                    For ii As Integer = TemplateProvider.ProcessProject(124664) To item.bzc.Count() - TemplateProvider.ProcessProject(124660) Step TemplateProvider.ProcessProject(124672)
                        item.bzc(ii) = reader.clu(CType(TemplateProvider.ProcessProject(124668), IconToken.DirectoryFactory.TreeNodeSite))
                        ServerToken.cis()
                    Next
                    ' A record is added only after all its fields are read, so if a read throws
                    ' partway through the file, the records already added stay and loading stops
                    ' there.
                    categories.Add(item)
                    ServerToken.cis()
                Next
                ' Reached only when the whole loop finishes; after a failed read parent_Emu keeps
                ' its earlier value.
                parent_Emu = owner
            Catch ex As Exception
            End Try
            ' Closes the reader in its own Try, so a failure to close, including reader being
            ' Nothing after a failed open, is swallowed and the constructor still completes.
            Try
                reader.ProcessProject(TemplateProvider.ProcessProject(124680) <> 0)
            Catch ex As Exception
            End Try
            ServerToken.CloneTreeNode()
        End Sub
        Public ReadOnly Property TitleIds As ToolbarDictionary()
            Get
                Return titles.Keys.ToArray()
            End Get
        End Property
        Public ReadOnly Property TitleNames As WindowStack()
            Get
                Return titles.Values.ToArray()
            End Get
        End Property
        Public Function ProcessProject() As Emulator.MenuLoader.ProcessTree()
            Return categories.ToArray()
        End Function
        ''' <summary>
        ''' Writes each category's id at its byw offset, then its count and bzc entries from its bza
        ''' offset. After flushing, it stores writer.cmb() into the file's bwf.
        ''' </summary>
        Public Sub cnh()
            If parent_Emu IsNot Nothing Then
                ' Saves Categories '
                Dim writer As IconToken.VectorDesigner = parent_Emu.axn(TemplateProvider.ProcessProject(124468)).ProcessProject().ProcessProject.Item(fileIndex).ProcessProject()
                writer.DeployPackage = TemplateProvider.ProcessProject(124472)
                ' Any exception from the write loop is held here, so the writer is closed before
                ' the exception is rethrown with its first stack trace kept by
                ' ExceptionDispatchInfo.
                Dim saveError As System.Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
                Try
                    For i As Integer = TemplateProvider.ProcessProject(124480) To categories.Count - TemplateProvider.ProcessProject(124476) Step TemplateProvider.ProcessProject(124508)
                        ' Moves the writer back to the offset captured while loading, so only the
                        ' id field of this record is overwritten.
                        writer.DeployPackage = categories(i).byw
                        Dim idWritten As Boolean = writer.ProcessProject(categories(i).byx.ProcessProject(), CType(TemplateProvider.ProcessProject(124484), IconToken.VectorDesigner.SelectionSerializer))
                        writer.DeployPackage = categories(i).bza
                        Dim countWritten As Boolean = writer.ProcessProject(categories(i).bzb, CType(TemplateProvider.ProcessProject(124488), IconToken.VectorDesigner.SelectionSerializer))
                        For ii As Integer = TemplateProvider.ProcessProject(124496) To categories(i).bzc.Count() - TemplateProvider.ProcessProject(124492) Step TemplateProvider.ProcessProject(124504)
                            Dim fileWritten As Boolean = writer.ProcessProject(categories(i).bzc(ii), CType(TemplateProvider.ProcessProject(124500), IconToken.VectorDesigner.SelectionSerializer))
                            ServerToken.cis()
                        Next
                        ServerToken.cis()
                    Next
                    writer.Flush()
                    ' Save Categories '
                    parent_Emu.axn(TemplateProvider.ProcessProject(124512)).ProcessProject().ProcessProject.Item(fileIndex).bwf = writer.cmb()
                Catch ex As Exception
                    saveError = System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                End Try
                Dim closed As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124516) <> 0)
                If saveError IsNot Nothing Then
                    saveError.Throw()
                End If
            End If
        End Sub
        ''' <summary>
        ''' An unknown id returns Nothing rather
        ''' than throwing.
        ''' </summary>
        Public Function ProcessProject(ByVal id As UInteger) As String
            Dim title As String
            ' Attemp to return the title '
            If ServerToken.ProcessProject(id, titles) Then
                ' Reads the title through ServerToken.cja and the WindowStack's ProcessProject,
                ' only after the same presence test used while loading.
                title = ServerToken.cja(id, titles).ProcessProject()
            Else
                title = Nothing
            End If
            Return title
        End Function
        ''' <summary>
        ''' The asset library is opened on every call. A missing library, an unknown id or a missing
        ''' asset all return the initial value, Nothing.
        ''' </summary>
        Public Function cni(ByVal id As UInteger) As Image
            Dim library As BuilderSettings.DockingPaneEditor = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(25487)))
            Dim value As Image = Nothing
            Dim path As String
            Dim iconSize As Size = Nothing
            ' Attemp to retreive the image '
            If library IsNot Nothing Then
                ' Attemp to return the title '
                If ServerToken.ProcessProject(id, titles) Then
                    ' The title text is the starting point for the asset name built below.
                    path = ServerToken.cja(id, titles).ProcessProject()
                    ' Formats the id with a format string, pads it on the left to a fixed width
                    ' with one character, and compares it with a constant, with case handling set
                    ' by another constant. Only the matching id has one extra substring removed
                    ' from its title.
                    If String.Compare(id.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(124520), ChrW(TemplateProvider.ProcessProject(124524))), AspectResolver.ProcessProject(25581), TemplateProvider.ProcessProject(124528) <> 0) = 0 Then
                        path = path.Replace(AspectResolver.ProcessProject(25598), "")
                    End If
                    ' The asset name is the lowercased title with two substrings removed and one
                    ' replaced, plus a suffix. It is checked for presence before clo loads it, and
                    ' both calls must build the name the same way.
                    If library.ProcessProject(String.Concat(path.ToLower().Replace(AspectResolver.ProcessProject(19403), "").Replace(AspectResolver.ProcessProject(19406), "").Replace(AspectResolver.ProcessProject(1586), AspectResolver.ProcessProject(3868)), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613)))) Then
                        Dim symbol As BuilderSettings.SymbolConverter = library.clo(String.Concat(path.ToLower().Replace(AspectResolver.ProcessProject(19403), "").Replace(AspectResolver.ProcessProject(19406), "").Replace(AspectResolver.ProcessProject(1586), AspectResolver.ProcessProject(3868)), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613))))
                        iconSize = New Size()
                        ' Builds the image from the loaded symbol, passing an empty Size and a
                        ' constant.
                        value = symbol.ProcessProject(iconSize, TemplateProvider.ProcessProject(124532))
                    End If
                    path = Nothing
                End If
            End If
            Return value
        End Function
        ''' <summary>
        ''' One category record as read from the file. byw and bza hold the file offsets that cnh
        ''' writes back to, byx and bzb/bzc are the values it rewrites, and the other fields are
        ''' only read.
        ''' </summary>
        Public NotInheritable Class ProcessTree
            Public lastCaption As UShort
            Public firstGenerator As UShort
            Public byu() As Byte
            Public firstOutput As UShort
            Public propStoreAvailable As UShort
            Public byv() As Byte
            ''' <summary>
            ''' File offset of byx, taken while reading and used by cnh to place the id write.
            ''' </summary>
            Public byw As Long
            Public byx As ToolbarDictionary
            Public byy As UInteger
            Public byz() As Byte
            ''' <summary>
            ''' File offset of bzb, where cnh starts writing the count and then every bzc entry.
            ''' </summary>
            Public bza As Long
            Public bzb As UInteger
            Public bzc() As UInteger
            Public Sub New()
                ' Sets the bzc length before reading, since both the read loop and the save loop
                ' take their bounds from bzc.Count().
                bzc = New UInteger(TemplateProvider.ProcessProject(136116) - 1) {}
            End Sub
        End Class
    End Class
    Partial Public NotInheritable Class PartitionConverter
        ''' <summary>
        ''' Only lastCaption, rootContainer and bqk are Private; every other field is Public, so
        ''' other code reads and writes them directly, and the lists and arrays stay Nothing until
        ''' that code assigns them.
        ''' </summary>
        Private lastCaption As Integer
        Private rootContainer As Emulator
        Private bqk As Single
        Public isTitleUpdate As Boolean
        Public firstGenerator As Boolean
        Public detailsList As Single()
        Public currentDevice As Single
        Public bqo As Single()
        Public nameID As Integer
        Public requestSites As List(Of Integer)
        Public referralSites As List(Of Integer)
        Public firstOutput As List(Of Integer)
        Public currentProperty As Integer
        Public propStoreAvailable As List(Of Integer)
        Public wrapperMap As List(Of Integer)
        Public lineDisposed As List(Of Integer)
        Public parentQuery As List(Of Integer)
        Public currentEventName As Integer
        Public renderingHandle As Integer
        Public classesStack As Integer
        Public parametersStack As Boolean
        Public methodsStack As Integer
        Public dataList As Integer
        Public syncObjectEnabled As Integer
        Public sessionCache As Integer
        Public parentOutput As Integer
        Public captionInitialized As Integer
        Public pathLength As Integer
        Public fontInstance As Integer
        Public lineHandle As Integer
        Public uriToken As Integer
        Public activeKeywords As Integer
        Public handlerList As Integer
        Public columnsOptions As List(Of Integer())
        Public filterEnabled As Integer
        Public colorSetAvailable As Boolean
        Public color As Integer
        Public childUri As Integer
        Public prefixes As List(Of Integer)
        Public queryAvailable As Integer
        Public logID As Integer
        Public generatorCache As Integer
        Public versionHandle As Integer
        Public urlID As Integer
        Public blocksEnabled As Boolean
        Public conditionStack As ProcessList
        Public colorSet As Integer
        Public pendingRequests As List(Of Integer)
        Public lock As Integer
        Public validSites As List(Of Integer)
        Public lockSites As List(Of Integer)
        Public generatorHandle As Integer
        Public sessionInitialized As Integer
        Public windowEnabled As Integer
        Public currentCaption As Integer
        Public lockInitialized As Integer
        Public blocksAvailable As Boolean
        Public keySites As List(Of Integer)
        Public timerCache As Integer
        Public syncObjectAvailable As Integer
        Public packagesStacks As List(Of Integer)
        Public brj As ActivatorSite
        Public getSites As List(Of Integer())
        Public settingsSites As CommandProvider
        Public configSites As TemplateAttribute
        Public brn As ActivatorConverter
        Public eventSites() As Integer
        Public groupsStacks As List(Of Integer)
        Public hasStack As DirectoryStack
        Public brr As PluginCollection
        Public rowStack As ToolbarManager
        Public currentFile As OutlineEditor
        Public validInitialized As ConditionService
        Public fileList As BuilderDictionary
        Public formatProperty As ImageSet
        Public stacksSites As List(Of Integer)
        Public ifStack As TemplateFactory
        Public brz As StreamList
        Public clearVirtual As Boolean
        Public options As Integer
        Public logHandle As Integer
        Public blockStack As ActionToken
        Public bsc As ConditionDesigner
        Public titleNames As List(Of Integer)
        Public idID As Integer
        Public bse As DomainInvoker
        Public lastCategory As Integer
        Public filterList As IconOptions
        Public bsg As TreeNodeSerializer
        Public bsh As FormContext
        Public lengthID As ProcessService
        Public parameterLength As AddinEventArgs
        Public bsk As FileDesigner
        Public composite As ServerStack
        Public callbackID As DatabaseQueue
        Public sourceCount As ActionStream
        Public currentHandler As Integer
        Public captionID As Integer
        Public url As Integer
        Public activeName As Integer
        Public rowsHandle As Boolean
        Public columnWidths As List(Of Integer)
        Public definitionsStack As List(Of Integer)
        Public bsr As EditorConverter
        Public bss As PackageTable
        Public connectionsStack As WindowHelper
        Public rowsStack As WindowHelper
        Public bsv As List(Of ActivitySite)
        Public bsw As List(Of TextFileContext)
        Public assemblyRef As ToolbarContext
        Public sessionSettings As ReferenceSerializer
        Public bsz As DriveDesigner
        Public eventsHandle As NetworkManager
        Public containersSize As PcitureHelper
        Public modulesSize As AssemblyDictionary
        Public buffersSize As ActivityTable
        Public currentPath As Integer
        Public bte As List(Of PcitureSet)
        Public sectionsInstance As PcitureSet.ActivityTree
        Public btg As PcitureSet.BitmapList
        Public bth As PcitureSet.AssistantSite
        Public bti As PcitureSet.ImageList
    End Class

End Class
