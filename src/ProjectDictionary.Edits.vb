' Edit handlers for the item held in bfq, working against the partition data reached through
' bfj.ProcessProject.Partitions and the name list at bfj.ProcessProject.ProcessProject.bte.
' ShowNode reads one unsigned value for bfq through one of seven Partitions readers, chosen by
' which control-side object FileSiteRegistryOptions returns. It then rebuilds the AdvTree nodes
' from imageNodeTable and marks the node whose stored text matches that value. The AfterCheck
' handler runs the reverse path and writes the chosen node's value through the setter for the same
' mode. The rename button checks the proposed name against both name sources before applying it,
' and two value-change handlers write fields of bfq directly. Each event handler does nothing
' until bfj and bfq are set, and the AfterCheck body runs only while bfv is False.
Imports DevComponents.AdvTree

Partial Public NotInheritable Class ProjectDictionary
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Source of all data edited here. Its ProcessProject member supplies Partitions, which holds
    ''' the per-mode readers and setters and the cmz() array, and a nested ProcessProject whose bte
    ''' list holds further named entries. Each event handler tests it for Nothing before touching
    ''' anything.
    ''' </summary>
    Private bfj As RegistryQueue
    ''' <summary>
    ''' Gate for the AfterCheck handler, whose body runs only while this is False. ShowNode rewrites
    ''' it on entry and on each of its exits, including the early returns and the path through its
    ''' outer Catch, so node changes made during a rebuild reach that handler with the value
    ''' ShowNode chose.
    ''' </summary>
    Private bfv As Boolean

    ''' <summary>
    ''' Rebuilds the tree for the current bfq and marks the node matching its stored value. The name
    ''' derived from bfq gives eventID, and the current value is read into
    ''' generateEventTriggerSelectionSite through the reader for the active mode. After that, the
    ''' node set for lastCaption is rebuilt from imageNodeTable. A read failure inside a mode branch
    ''' is logged and leaves the fallback value, so the tree is still rebuilt. Any other exception
    ''' lands in the outer Catch, which still runs the tree call pair.
    ''' </summary>
    Private Sub ShowNode()
        Dim statusBarSelectionSite As SortedDictionary(Of WindowStack, Node).Enumerator = Nothing
        ' Set before any other work, so node changes below meet the AfterCheck gate with this
        ' value.
        bfv = TemplateProvider.ProcessProject(106012) <> 0
        ' First of a pair of calls on the tree object from SelectionStreamSelectionSite. The pair
        ' is made back to back here and again after each rebuild path and in the outer Catch.
        DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)))
        AssemblyAttribute.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me))
        Try
            If bfj IsNot Nothing Then
                ' bfq is not set in this method. Without both it and bfj.ProcessProject, the
                ' method only rewrites bfv at the end.
                If bfj.ProcessProject IsNot Nothing AndAlso bfq IsNot Nothing Then
                    ' The name string for bfq, looked up in Partitions by bfq's own coz() key.
                    ' When TemplateManager.ProcessProject accepts it, the method returns before
                    ' reading anything, after rewriting bfv.
                    Dim activityOptionsSelectionSite As String = bfq.ProcessProject(bfj.ProcessProject.Partitions, bfq.coz()).DeployPackage()
                    If TemplateManager.ProcessProject(activityOptionsSelectionSite) Then
                        bfv = TemplateProvider.ProcessProject(106016) <> 0
                        Return
                    End If
                    ' A resource string and a character array with one slot overwritten by a
                    ' looked-up character are combined by AssemblyCollection.DeployPackage into a
                    ' string array.
                    Dim paneSettingsSelectionSite As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(100599))
                    Dim packageRegistrationSelectionSite As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106020))
                    packageRegistrationSelectionSite(TemplateProvider.ProcessProject(106024)) = ChrW(TemplateProvider.ProcessProject(106028))
                    Dim toolWindowConverterSelectionSite As String() = AssemblyCollection.DeployPackage(paneSettingsSelectionSite, packageRegistrationSelectionSite)
                    ' Starts as ConfigAttributeSelectionSite.lastCaption and is replaced with a
                    ' mode-specific resource key in each branch. If no branch matches, it keeps
                    ' this starting value, which then decides which tree path runs below.
                    Dim lastCaption As String = ConfigAttributeSelectionSite.lastCaption
                    Dim eventID As String = PageOptions.ProcessProject(activityOptionsSelectionSite, TemplateProvider.ProcessProject(106032), TemplateProvider.ProcessProject(106036))
                    ' Fallback value. It stays in effect when no mode branch matches or when the
                    ' branch's read throws.
                    Dim generateEventTriggerSelectionSite As UInteger = CUInt(TemplateProvider.ProcessProject(106040))
                    ' Seven-way dispatch that compares, by reference, the object
                    ' FileSiteRegistryOptions returns with seven control-side objects. The first
                    ' two modes read by the full name with a byte argument. The other five read by
                    ' eventID and take the bwy member of the returned item.
                    If FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is ActivatorSelectionSite.ProcessProject(Me) Then
                        ' Only the first two modes run the check on bfq first, passing a looked-up
                        ' flag as firstGenerator. When the check fails they abandon the whole
                        ' method, rewriting bfv on the way out.
                        If Not ProcessProject(bfq, TemplateProvider.ProcessProject(106044) <> 0) Then
                            bfv = TemplateProvider.ProcessProject(106048) <> 0
                            Return
                        End If
                        lastCaption = AspectResolver.ProcessProject(87054)
                        Try
                            ' Each Catch in this file logs through PackageContext.ProcessProject
                            ' followed by VectorProvider.ProcessProject. Here that leaves the
                            ' fallback value in place.
                            generateEventTriggerSelectionSite = bfj.ProcessProject.Partitions.ProcessProject(activityOptionsSelectionSite, CByte(TemplateProvider.ProcessProject(106052)))
                        Catch ex As Exception
                            PackageContext.ProcessProject(ex)
                            VectorProvider.ProcessProject()
                        End Try
                    ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is DiskSerializerSelectionSite.ProcessProject(Me) Then
                        If Not ProcessProject(bfq, TemplateProvider.ProcessProject(106056) <> 0) Then
                            bfv = TemplateProvider.ProcessProject(106060) <> 0
                            Return
                        End If
                        lastCaption = AspectResolver.ProcessProject(97523)
                        Try
                            generateEventTriggerSelectionSite = bfj.ProcessProject.Partitions.GetDeployPackage(activityOptionsSelectionSite, CByte(TemplateProvider.ProcessProject(106064)))
                        Catch ex2 As Exception
                            PackageContext.ProcessProject(ex2)
                            VectorProvider.ProcessProject()
                        End Try
                    ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is ReferenceSerializerSelectionSite.ProcessProject(Me) Then
                        ' From this mode on, no pre-check on bfq is made, and the lookup key is
                        ' eventID rather than the full name.
                        lastCaption = AspectResolver.ProcessProject(87072)
                        Try
                            generateEventTriggerSelectionSite = bfj.ProcessProject.Partitions.GetPartition(eventID).bwy
                        Catch ex3 As Exception
                            PackageContext.ProcessProject(ex3)
                            VectorProvider.ProcessProject()
                        End Try
                    ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is TextFileDesignerSelectionSite.ProcessProject(Me) Then
                        lastCaption = AspectResolver.ProcessProject(98773)
                        Try
                            generateEventTriggerSelectionSite = bfj.ProcessProject.Partitions.DeployPackage(eventID).bwy
                        Catch ex4 As Exception
                            PackageContext.ProcessProject(ex4)
                            VectorProvider.ProcessProject()
                        End Try
                    ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is DeviceInfoSelectionSite.ProcessProject(Me) Then
                        lastCaption = AspectResolver.ProcessProject(87104)
                        Try
                            generateEventTriggerSelectionSite = bfj.ProcessProject.Partitions.CloneTreeNode(eventID).bwy
                        Catch ex5 As Exception
                            PackageContext.ProcessProject(ex5)
                            VectorProvider.ProcessProject()
                        End Try
                    ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is ToolbarContextSelectionSite.ProcessProject(Me) Then
                        lastCaption = AspectResolver.ProcessProject(87119)
                        Try
                            generateEventTriggerSelectionSite = bfj.ProcessProject.Partitions.ReduceImage(eventID).bwy
                        Catch ex6 As Exception
                            PackageContext.ProcessProject(ex6)
                            VectorProvider.ProcessProject()
                        End Try
                    ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is OptionsSiteSelectionSite.ProcessProject(Me) Then
                        lastCaption = AspectResolver.ProcessProject(87128)
                        Try
                            generateEventTriggerSelectionSite = bfj.ProcessProject.Partitions.SearchPage(eventID).bwy
                        Catch ex7 As Exception
                            PackageContext.ProcessProject(ex7)
                            VectorProvider.ProcessProject()
                        End Try
                    ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is DialogTypeSelectionSite.ProcessProject(Me) Then
                        lastCaption = AspectResolver.ProcessProject(87143)
                        Try
                            generateEventTriggerSelectionSite = bfj.ProcessProject.Partitions.GenerateConfig(eventID).bwy
                        Catch ex8 As Exception
                            PackageContext.ProcessProject(ex8)
                            VectorProvider.ProcessProject()
                        End Try
                    End If
                    ' Three outcomes by lastCaption. If TemplateManager.ProcessProject accepts it,
                    ' only the tree call pair runs. If ServerToken.ProcessProject accepts it
                    ' together with imageNodeTable, the node list is rebuilt. Otherwise the code
                    ' behaves like the first case.
                    If TemplateManager.ProcessProject(lastCaption) Then
                        DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)))
                        AssemblyAttribute.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me))
                    ElseIf ServerToken.ProcessProject(lastCaption, imageNodeTable) Then
                        ' Nodes are gathered here and inserted in one LineCollection call after
                        ' the loop.
                        Dim toolbarCollectionSelectionSite As List(Of Node) = TreeNodeHelper.ProcessProject()
                        ' Node to hand to ComponentResolver after the rebuild. It keeps its
                        ' initial value when no entry matches.
                        Dim treeNodeManagerSelectionSite As Node = NodeTypeSelectionSite.lastCaption
                        Try
                            ' Entries come from the sorted dictionary that ServerToken.cix builds
                            ' for lastCaption and imageNodeTable, so nodes are visited in the
                            ' dictionary's WindowStack key order.
                            statusBarSelectionSite = TextFileAttribute.ProcessProject(ServerToken.cix(lastCaption, imageNodeTable))
                            While PackageResolver.ProcessProject(statusBarSelectionSite)
                                Dim actionResolverSelectionSite As KeyValuePair(Of WindowStack, Node) = WindowTable.ProcessProject(statusBarSelectionSite)
                                ' Every visited node first gets the flag from this lookup. Only a
                                ' matching node is given the second lookup's flag below.
                                ProjectTableRegistryOptions.ProcessProject(StoreSettings.ProcessProject(actionResolverSelectionSite), TemplateProvider.ProcessProject(106068) <> 0)
                                ' The node's WindowStack array. A node without one is neither
                                ' compared nor added to the gathered list.
                                Dim settingStoreFactorySelectionSite As WindowStack() = SolutionInfoSelectionSite.ProcessProject(ToolboxEditor.ProcessProject(StoreSettings.ProcessProject(actionResolverSelectionSite)))
                                If settingStoreFactorySelectionSite IsNot Nothing Then
                                    ' The text of the array element at a looked-up index is
                                    ' compared with the current value. That value is formatted by
                                    ' WindowType.ProcessProject with a resource format, then
                                    ' passed through BuilderDesigner.ProcessProject with a
                                    ' looked-up count and character. A zero result marks a match;
                                    ' with several matches, the last one visited is kept.
                                    If PageProvider.ProcessProject(settingStoreFactorySelectionSite(TemplateProvider.ProcessProject(106072)).ProcessProject(), BuilderDesigner.ProcessProject(WindowType.ProcessProject(generateEventTriggerSelectionSite, AspectResolver.ProcessProject(11142)), TemplateProvider.ProcessProject(106076), ChrW(TemplateProvider.ProcessProject(106080))), TemplateProvider.ProcessProject(106084) <> 0) = 0 Then
                                        ProjectTableRegistryOptions.ProcessProject(StoreSettings.ProcessProject(actionResolverSelectionSite), TemplateProvider.ProcessProject(106088) <> 0)
                                        treeNodeManagerSelectionSite = StoreSettings.ProcessProject(actionResolverSelectionSite)
                                    End If
                                    ToolbarEditor.ProcessProject(toolbarCollectionSelectionSite, StoreSettings.ProcessProject(actionResolverSelectionSite))
                                End If
                                ServerToken.cis()
                            End While
                        Finally
                            ' Releases the dictionary enumerator even when a node call throws
                            ' partway through.
                            statusBarSelectionSite.Dispose()
                        End Try
                        DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)))
                        ' Adds every gathered node at once, between the two calls of the tree
                        ' pair.
                        LineCollection.ProcessProject(SolutionConverter.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)), FileSerializer.ProcessProject(toolbarCollectionSelectionSite))
                        AssemblyAttribute.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me))
                        ' Runs only when a match was found. That node goes with an eTreeAction
                        ' value to ComponentResolver.ProcessProject, and then to
                        ' ActivityStream.ProcessProject.
                        If treeNodeManagerSelectionSite IsNot Nothing Then
                            ComponentResolver.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me), treeNodeManagerSelectionSite, CType(TemplateProvider.ProcessProject(106092), eTreeAction))
                            ActivityStream.ProcessProject(treeNodeManagerSelectionSite)
                        End If
                    Else
                        DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)))
                        AssemblyAttribute.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me))
                    End If
                    generateEventTriggerSelectionSite = CUInt(TemplateProvider.ProcessProject(106096))
                    eventID = ConfigAttributeSelectionSite.lastCaption
                    lastCaption = ConfigAttributeSelectionSite.lastCaption
                    activityOptionsSelectionSite = ConfigAttributeSelectionSite.lastCaption
                End If
            End If
        Catch e01 As Exception
            ' Any exception outside the per-mode reads is logged here, and the tree call pair
            ' still runs.
            PackageContext.ProcessProject(e01)
            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)))
            AssemblyAttribute.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me))
            VectorProvider.ProcessProject()
        End Try
        ' Reached on each path that did not return early; the early returns set bfv themselves.
        bfv = TemplateProvider.ProcessProject(106100) <> 0
    End Sub

    ''' <summary>
    ''' Gathers names from bfj's bte list and then from each entry of Partitions.cmz(). Each name is
    ''' tested with PcitureSerializer.ProcessProject against the names already gathered, and is
    ''' appended with QueueManager.ProcessProject otherwise. Because one list spans both loops, a
    ''' cmz() name is also tested against every bte name. The first accepted test returns the first
    ''' lookup value at once; if no test is accepted, the last lookup value is returned.
    ''' </summary>
    Private Function ckw() As Boolean
        Dim projectEnumerator As List(Of Emulator.PartitionConverter.PcitureSet).Enumerator = Nothing
        Dim partitionSearcherFileSerializerSelectionSite As List(Of String) = PackageRegistryOptions.ProcessProject()
        Dim packageCollectionSelectionSite As String
        Try
            ' Dispose in the Finally still runs when the Return inside the loop fires.
            projectEnumerator = TreeNodeManagerSelectionSite.ProcessProject(bfj.ProcessProject.ProcessProject.bte)
            While ReferenceResolverSelectionSite.ProcessProject(projectEnumerator)
                packageCollectionSelectionSite = ActivityOptionsSelectionSite.ProcessProject(projectEnumerator).coz()
                ' An early Return here skips the cmz() scan entirely.
                If PcitureSerializer.ProcessProject(partitionSearcherFileSerializerSelectionSite, packageCollectionSelectionSite) Then
                    Return TemplateProvider.ProcessProject(106104) <> 0
                End If
                QueueManager.ProcessProject(partitionSearcherFileSerializerSelectionSite, packageCollectionSelectionSite)
                ServerToken.cis()
            End While
        Finally
            projectEnumerator.Dispose()
        End Try
        Dim partitionOptionsSelectionSite As Emulator.PartitionOptions.StreamFactory() = bfj.ProcessProject.Partitions.cmz()
        ' Index loop over the cmz() array. Its start and step are lookups, and its bound comes
        ' from ConditionEventArgsSelectionSite.ProcessProject on the array.
        Dim projectProviderSelectionSite As Integer = TemplateProvider.ProcessProject(106108)
        While projectProviderSelectionSite < CInt(ConditionEventArgsSelectionSite.ProcessProject(partitionOptionsSelectionSite))
            Dim emulatorOptionsSelectionSite As String = partitionOptionsSelectionSite(projectProviderSelectionSite).ProcessProject()
            If PcitureSerializer.ProcessProject(partitionSearcherFileSerializerSelectionSite, emulatorOptionsSelectionSite) Then
                Return TemplateProvider.ProcessProject(106112) <> 0
            End If
            QueueManager.ProcessProject(partitionSearcherFileSerializerSelectionSite, emulatorOptionsSelectionSite)
            ServerToken.cis()
            projectProviderSelectionSite += TemplateProvider.ProcessProject(106116)
        End While
        Return TemplateProvider.ProcessProject(106120) <> 0
    End Function

    ''' <summary>
    ''' Counts, in two separate counters, how many bte names and how many cmz() entries give a zero
    ''' comparison with lastCaption's coz() name. It returns one lookup value only when both
    ''' counters equal their expected lookups. ShowNode and the rename handler call it with bfq and
    ''' a looked-up flag, and stop when it returns False.
    ''' </summary>
    Private Function ProcessProject(ByVal lastCaption As Emulator.PartitionConverter.PcitureSet, Optional ByVal firstGenerator As Boolean = False) As Boolean
        Dim projectEnumerator As List(Of Emulator.PartitionConverter.PcitureSet).Enumerator = Nothing
        Dim xmlProviderSelectionSite As Integer = TemplateProvider.ProcessProject(106124)
        Dim typedBoxSelectionSite As Integer = TemplateProvider.ProcessProject(106128)
        Dim packageResolverSelectionSite As String = lastCaption.coz()
        ' Unless firstGenerator is True, two quick exits come first: one when
        ' lastCaption.firstGenerator is zero, and one when lastCaption.ProcessProject() returns
        ' True. In those cases neither source is scanned.
        If Not firstGenerator Then
            If lastCaption.firstGenerator = 0 Then
                Return TemplateProvider.ProcessProject(106132) <> 0
            ElseIf lastCaption.ProcessProject() Then
                Return TemplateProvider.ProcessProject(106136) <> 0
            End If
        End If
        Try
            projectEnumerator = TreeNodeManagerSelectionSite.ProcessProject(bfj.ProcessProject.ProcessProject.bte)
            While ReferenceResolverSelectionSite.ProcessProject(projectEnumerator)
                ' A zero comparison result, with a looked-up third argument, counts as a hit for
                ' the bte side.
                If PageProvider.ProcessProject(ActivityOptionsSelectionSite.ProcessProject(projectEnumerator).coz(), packageResolverSelectionSite, TemplateProvider.ProcessProject(106140) <> 0) = 0 Then
                    xmlProviderSelectionSite += TemplateProvider.ProcessProject(106144)
                End If
                ServerToken.cis()
            End While
        Finally
            projectEnumerator.Dispose()
        End Try
        Dim partitionOptionsSelectionSite As Emulator.PartitionOptions.StreamFactory() = bfj.ProcessProject.Partitions.cmz()
        Dim emulatorIndex As Integer = TemplateProvider.ProcessProject(106148)
        While emulatorIndex < CInt(ConditionEventArgsSelectionSite.ProcessProject(partitionOptionsSelectionSite))
            ' Same test for the cmz() side, kept in its own counter so each source is held to its
            ' own expected count.
            If PageProvider.ProcessProject(partitionOptionsSelectionSite(emulatorIndex).ProcessProject(), packageResolverSelectionSite, TemplateProvider.ProcessProject(106152) <> 0) = 0 Then
                typedBoxSelectionSite += TemplateProvider.ProcessProject(106156)
            End If
            ServerToken.cis()
            emulatorIndex += TemplateProvider.ProcessProject(106160)
        End While
        packageResolverSelectionSite = ConfigAttributeSelectionSite.lastCaption
        ' Both counters must equal their own expected lookups at once. A difference on either side
        ' gives the other result.
        If xmlProviderSelectionSite = TemplateProvider.ProcessProject(106164) AndAlso typedBoxSelectionSite = TemplateProvider.ProcessProject(106168) Then
            Return TemplateProvider.ProcessProject(106172) <> 0
        Else
            Return TemplateProvider.ProcessProject(106176) <> 0
        End If
    End Function

    ''' <summary>
    ''' Handles the rename button. After the confirmation gate, it refuses the rename when
    ''' ProcessProject(bfq, ...) fails and shows a message. Otherwise it opens a PartitionInvoker
    ''' seeded with bfq's current name. If the invoker gives the expected result and proposes a
    ''' different name, that name is checked against each bte name and each cmz() entry. The rename
    ''' is applied only when none of them compares zero.
    ''' </summary>
    Private Sub SearchPage(ByVal lastCaption As Object, ByVal firstGenerator As EventArgs) Handles Button_Rename.Click
        Dim projectEnumerator As List(Of Emulator.PartitionConverter.PcitureSet).Enumerator = Nothing
        ' Gate on a helper over DialogInfoSelectionSite's result. When the helper returns False,
        ' the click does nothing.
        If CommandSet.ProcessProject(TextFileToken.ProcessProject(DialogInfoSelectionSite.ProcessProject(Me)), CObj(TemplateProvider.ProcessProject(106180) <> 0), TemplateProvider.ProcessProject(106184) <> 0) Then
            If bfj IsNot Nothing AndAlso bfq IsNot Nothing Then
                If Not ProcessProject(bfq, TemplateProvider.ProcessProject(106188) <> 0) Then
                    ' Message text assembled by nine assignments into an array from
                    ' ResourceInfoSelectionSite. Resource strings through
                    ' ServerToken.DeployPackage alternate with raw AspectResolver strings. It is
                    ' shown with a caption, buttons and icon, and the result is not used.
                    Dim locationCollectionSelectionSite As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(106192))
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106196)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(100753))
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106200)) = AspectResolver.ProcessProject(1967)
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106204)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(2497))
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106208)) = AspectResolver.ProcessProject(2522)
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106212)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(100842))
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106216)) = AspectResolver.ProcessProject(1967)
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106220)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(100123))
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106224)) = AspectResolver.ProcessProject(2522)
                    locationCollectionSelectionSite(TemplateProvider.ProcessProject(106228)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(100148))
                    Dim saveSiteSelectionSite As DialogResult = GroupProvider.ProcessProject(PathType.ProcessProject(locationCollectionSelectionSite), ServerToken.DeployPackage(AspectResolver.ProcessProject(4230)), CType(TemplateProvider.ProcessProject(106232), MessageBoxButtons), CType(TemplateProvider.ProcessProject(106236), MessageBoxIcon))
                    Return
                End If
                ' Seeded with bfq's current name. Its DeployPackage member is the proposed name
                ' used by each later step.
                Dim partitionInvokerFactorySelectionSite As New PartitionInvoker(bfq.coz(), TemplateProvider.ProcessProject(106240) <> 0)
                ' bfj is handed to the invoker through PartitionAttribute before
                ' AssistantCollection.ProcessProject runs it. Only a result equal to the looked-up
                ' value continues.
                PartitionAttribute.DeployPackage(partitionInvokerFactorySelectionSite, SolutionSerializer.DeployPackage(bfj))
                If CInt(AssistantCollection.ProcessProject(partitionInvokerFactorySelectionSite, bfj)) = TemplateProvider.ProcessProject(106244) Then
                    ' Nothing happens when the proposed name compares zero with the invoker's
                    ' ProcessProject value.
                    If PageProvider.ProcessProject(partitionInvokerFactorySelectionSite.DeployPackage, partitionInvokerFactorySelectionSite.ProcessProject, TemplateProvider.ProcessProject(106248) <> 0) <> 0 Then
                        ' Starts from one lookup and is set to another by the first zero
                        ' comparison in each loop. Each loop stops at its first such comparison.
                        Dim windowerSelectionSite As Boolean = CByte(TemplateProvider.ProcessProject(106252)) <> 0
                        Try
                            projectEnumerator = TreeNodeManagerSelectionSite.ProcessProject(bfj.ProcessProject.ProcessProject.bte)
                            While ReferenceResolverSelectionSite.ProcessProject(projectEnumerator)
                                If PageProvider.ProcessProject(ActivityOptionsSelectionSite.ProcessProject(projectEnumerator).coz(), partitionInvokerFactorySelectionSite.DeployPackage, TemplateProvider.ProcessProject(106256) <> 0) = 0 Then
                                    windowerSelectionSite = CByte(TemplateProvider.ProcessProject(106260)) <> 0
                                    Exit While
                                End If
                                ServerToken.cis()
                            End While
                        Finally
                            projectEnumerator.Dispose()
                        End Try
                        Dim partitionOptionsSelectionSite As Emulator.PartitionOptions.StreamFactory() = bfj.ProcessProject.Partitions.cmz()
                        Dim emulatorIndex As Integer = TemplateProvider.ProcessProject(106264)
                        While emulatorIndex < CInt(ConditionEventArgsSelectionSite.ProcessProject(partitionOptionsSelectionSite))
                            If PageProvider.ProcessProject(partitionOptionsSelectionSite(emulatorIndex).ProcessProject(), partitionInvokerFactorySelectionSite.DeployPackage, TemplateProvider.ProcessProject(106268) <> 0) = 0 Then
                                windowerSelectionSite = CByte(TemplateProvider.ProcessProject(106272)) <> 0
                                Exit While
                            End If
                            ServerToken.cis()
                            emulatorIndex += TemplateProvider.ProcessProject(106276)
                        End While
                        ' The write has three steps. Partitions.ProcessProject receives the entry
                        ' found by bfq's current name plus the new name, and must return True. bfq
                        ' is then given the new name, and bfq.coz() is read back. Only a zero
                        ' comparison of that read-back clears bfq and shows the success message;
                        ' otherwise a failure message is shown.
                        If windowerSelectionSite Then
                            If bfj.ProcessProject.Partitions.ProcessProject(bfq.ProcessProject(bfj.ProcessProject.Partitions, bfq.coz()), partitionInvokerFactorySelectionSite.DeployPackage) Then
                                bfq.ProcessProject(partitionInvokerFactorySelectionSite.DeployPackage)
                                If PageProvider.ProcessProject(bfq.coz(), partitionInvokerFactorySelectionSite.DeployPackage, TemplateProvider.ProcessProject(106280) <> 0) = 0 Then
                                    ' bfq is cleared before the parameterless SearchPage() call.
                                    ' The handlers in this file then do nothing until bfq is set
                                    ' again.
                                    bfq = Nothing
                                    SearchPage()
                                    Dim projectEventsSelectionSite As DialogResult = GroupProvider.ProcessProject(NodeTable.ProcessProject(partitionInvokerFactorySelectionSite.ProcessProject, ServerToken.DeployPackage(AspectResolver.ProcessProject(101060)), partitionInvokerFactorySelectionSite.DeployPackage), ServerToken.DeployPackage(AspectResolver.ProcessProject(101109)), CType(TemplateProvider.ProcessProject(106284), MessageBoxButtons), CType(TemplateProvider.ProcessProject(106288), MessageBoxIcon))
                                Else
                                    Dim xmlNodeDesignerSelectionSite As DialogResult = GroupProvider.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(101134)), ServerToken.DeployPackage(AspectResolver.ProcessProject(4230)), CType(TemplateProvider.ProcessProject(106292), MessageBoxButtons), CType(TemplateProvider.ProcessProject(106296), MessageBoxIcon))
                                End If
                            End If
                        Else
                            ' Clash message, built by PluginAttribute.ProcessProject from resource
                            ' strings and the proposed name.
                            Dim springerDesignerSelectionSite As DialogResult = GroupProvider.ProcessProject(PluginAttribute.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(101199)), AspectResolver.ProcessProject(1967), ServerToken.DeployPackage(AspectResolver.ProcessProject(101337)), partitionInvokerFactorySelectionSite.DeployPackage), ServerToken.DeployPackage(AspectResolver.ProcessProject(4230)), CType(TemplateProvider.ProcessProject(106300), MessageBoxButtons), CType(TemplateProvider.ProcessProject(106304), MessageBoxIcon))
                        End If
                    End If
                End If
                ' Runs on each non-throwing path once the invoker exists, including when the
                ' dialog result was not the expected one. Failures here are only logged.
                Try
                    PaneSettings.ProcessProject(partitionInvokerFactorySelectionSite)
                Catch ex As Exception
                    PackageContext.ProcessProject(ex)
                    VectorProvider.ProcessProject()
                End Try
                partitionInvokerFactorySelectionSite = DockingPaneContextSelectionSite.lastCaption
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one of two looked-up values into bfq.firstOutput, chosen by
    ''' DockingPaneStack.ProcessProject over a control-side object. Nothing is written when bfj or
    ''' bfq is Nothing, and the tree is not refreshed.
    ''' </summary>
    Private Sub GenerateConfig(ByVal lastCaption As Object, ByVal firstGenerator As EventArgs) Handles SwitchButton_Sex.ValueChanged
        If bfj IsNot Nothing Then
            If bfq IsNot Nothing Then
                If DockingPaneStack.ProcessProject(ConditionServiceSelectionSite.ProcessProject(Me)) Then
                    bfq.firstOutput = TemplateProvider.ProcessProject(106308)
                Else
                    bfq.firstOutput = TemplateProvider.ProcessProject(106312)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes a value chosen in the tree back to bfq. When
    ''' ComponentTreeSelectionSite.ProcessProject accepts the cell, each other node in the
    ''' enumerated collection is given a looked-up flag. Then the text at a looked-up index of the
    ''' cell's WindowStack array is converted by ServerToken.cik and written through the setter for
    ''' the active mode. The seven-way dispatch mirrors ShowNode, and the first two setters take an
    ''' extra byte.
    ''' </summary>
    Private Sub ProcessProject(ByVal lastCaption As Object, ByVal firstGenerator As AdvTreeCellEventArgs) Handles AdvTree1.AfterCheck
        Dim toolbarCollectionSelectionSite As WindowStack()
        Dim nodeEnumerator As IEnumerator = Nothing
        ' Skipped entirely while bfv is True. The body rewrites bfv first, so any AfterCheck
        ' raised by its own node changes meets that value.
        If Not bfv Then
            bfv = TemplateProvider.ProcessProject(106316) <> 0
            If bfj IsNot Nothing Then
                If bfj.ProcessProject IsNot Nothing AndAlso bfq IsNot Nothing Then
                    If ComponentTreeSelectionSite.ProcessProject(firstGenerator.Cell) Then
                        Try
                            ' Non-generic enumeration of the nodes. The Finally disposes the
                            ' enumerator only when DriveAttributeSelectionSite returns a
                            ' non-Nothing form of it.
                            nodeEnumerator = MemoryService.ProcessProject(SolutionConverter.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)))
                            While NetworkSet.ProcessProject(nodeEnumerator)
                                Dim projectControllerSelectionSite As Node = FunctionTreeSelectionSite.ProcessProject(DiskConverter.ProcessProject(nodeEnumerator))
                                ' The reported cell's node is compared by reference and skipped,
                                ' so its own state is left as it is.
                                If projectControllerSelectionSite IsNot AddinSite.ProcessProject(firstGenerator.Cell) Then
                                    ProjectTableRegistryOptions.ProcessProject(projectControllerSelectionSite, TemplateProvider.ProcessProject(106320) <> 0)
                                End If
                                ServerToken.cis()
                            End While
                        Finally
                            If DriveAttributeSelectionSite.ProcessProject(nodeEnumerator) IsNot Nothing Then
                                SymbolManager.ProcessProject(DriveAttributeSelectionSite.ProcessProject(nodeEnumerator))
                            End If
                        End Try
                        ' A node without a WindowStack array ends the write path, though bfv is
                        ' still rewritten at the end.
                        toolbarCollectionSelectionSite = SolutionInfoSelectionSite.ProcessProject(ToolboxEditor.ProcessProject(AddinSite.ProcessProject(firstGenerator.Cell)))
                        If toolbarCollectionSelectionSite IsNot Nothing Then
                            ' Same name derivation as in ShowNode. When TemplateManager accepts
                            ' the name, the handler returns early after rewriting bfv.
                            Dim projectProviderSelectionSite As String = bfq.ProcessProject(bfj.ProcessProject.Partitions, bfq.coz()).DeployPackage()
                            If TemplateManager.ProcessProject(projectProviderSelectionSite) Then
                                bfv = TemplateProvider.ProcessProject(106324) <> 0
                                Return
                            End If
                            Dim partitionSearcherFileSerializerSelectionSite As String = PageOptions.ProcessProject(projectProviderSelectionSite, TemplateProvider.ProcessProject(106328), TemplateProvider.ProcessProject(106332))
                            If FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is ActivatorSelectionSite.ProcessProject(Me) Then
                                Try
                                    ' The setter results are not read, and a throwing setter is
                                    ' only logged before the handler goes on to rewrite bfv.
                                    Dim errorCount As Boolean = bfj.ProcessProject.Partitions.ProcessProject(projectProviderSelectionSite, ServerToken.cik(toolbarCollectionSelectionSite(TemplateProvider.ProcessProject(106336)).ProcessProject()), CByte(TemplateProvider.ProcessProject(106340)))
                                Catch ex As Exception
                                    PackageContext.ProcessProject(ex)
                                    VectorProvider.ProcessProject()
                                End Try
                            ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is DiskSerializerSelectionSite.ProcessProject(Me) Then
                                Try
                                    Dim errorCount2 As Boolean = bfj.ProcessProject.Partitions.DeployPackage(projectProviderSelectionSite, ServerToken.cik(toolbarCollectionSelectionSite(TemplateProvider.ProcessProject(106344)).ProcessProject()), CByte(TemplateProvider.ProcessProject(106348)))
                                Catch ex2 As Exception
                                    PackageContext.ProcessProject(ex2)
                                    VectorProvider.ProcessProject()
                                End Try
                            ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is ReferenceSerializerSelectionSite.ProcessProject(Me) Then
                                Try
                                    Dim errorCount3 As Boolean = bfj.ProcessProject.Partitions.ProcessProject(projectProviderSelectionSite, ServerToken.cik(toolbarCollectionSelectionSite(TemplateProvider.ProcessProject(106352)).ProcessProject()))
                                Catch ex3 As Exception
                                    PackageContext.ProcessProject(ex3)
                                    VectorProvider.ProcessProject()
                                End Try
                            ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is TextFileDesignerSelectionSite.ProcessProject(Me) Then
                                Try
                                    Dim errorCount4 As Boolean = bfj.ProcessProject.Partitions.DeployPackage(projectProviderSelectionSite, ServerToken.cik(toolbarCollectionSelectionSite(TemplateProvider.ProcessProject(106356)).ProcessProject()))
                                Catch ex4 As Exception
                                    PackageContext.ProcessProject(ex4)
                                    VectorProvider.ProcessProject()
                                End Try
                            ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is DeviceInfoSelectionSite.ProcessProject(Me) Then
                                Try
                                    Dim errorCount5 As Boolean = bfj.ProcessProject.Partitions.CloneTreeNode(projectProviderSelectionSite, ServerToken.cik(toolbarCollectionSelectionSite(TemplateProvider.ProcessProject(106360)).ProcessProject()))
                                Catch ex5 As Exception
                                    PackageContext.ProcessProject(ex5)
                                    VectorProvider.ProcessProject()
                                End Try
                            ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is ToolbarContextSelectionSite.ProcessProject(Me) Then
                                Try
                                    Dim errorCount6 As Boolean = bfj.ProcessProject.Partitions.ReduceImage(projectProviderSelectionSite, ServerToken.cik(toolbarCollectionSelectionSite(TemplateProvider.ProcessProject(106364)).ProcessProject()))
                                Catch ex6 As Exception
                                    PackageContext.ProcessProject(ex6)
                                    VectorProvider.ProcessProject()
                                End Try
                            ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is OptionsSiteSelectionSite.ProcessProject(Me) Then
                                Try
                                    Dim errorCount7 As Boolean = bfj.ProcessProject.Partitions.SearchPage(projectProviderSelectionSite, ServerToken.cik(toolbarCollectionSelectionSite(TemplateProvider.ProcessProject(106368)).ProcessProject()))
                                Catch ex7 As Exception
                                    PackageContext.ProcessProject(ex7)
                                    VectorProvider.ProcessProject()
                                End Try
                            ElseIf FileSiteRegistryOptions.ProcessProject(DomainAttributeSelectionSite.ProcessProject(Me)) Is DialogTypeSelectionSite.ProcessProject(Me) Then
                                Try
                                    Dim errorCount8 As Boolean = bfj.ProcessProject.Partitions.GenerateConfig(projectProviderSelectionSite, ServerToken.cik(toolbarCollectionSelectionSite(TemplateProvider.ProcessProject(106372)).ProcessProject()))
                                Catch ex8 As Exception
                                    PackageContext.ProcessProject(ex8)
                                    VectorProvider.ProcessProject()
                                End Try
                            End If
                        End If
                    End If
                End If
            End If
            ' Closing rewrite of bfv, reached unless the early return above was taken or an
            ' exception was raised outside the per-mode Try blocks.
            bfv = TemplateProvider.ProcessProject(106376) <> 0
        End If
    End Sub

    ''' <summary>
    ''' Stores an inverted control value. It writes a looked-up constant minus the value
    ''' EditorOptionsSelectionSite.ProcessProject reads from the control. The target is the
    ''' lastCaption member of the entry that EmulatorManagerSelectionSite.ProcessProject selects
    ''' from bfq.ccd at a looked-up index. With constant K and control value v, the stored value is
    ''' K − v, so raising the control by one lowers the stored value by one.
    ''' </summary>
    Private Sub ShowNode(ByVal lastCaption As Object, ByVal firstGenerator As EventArgs) Handles Slider_Cleanliness.ValueChanged
        If bfj IsNot Nothing Then
            If bfj.ProcessProject IsNot Nothing AndAlso bfq IsNot Nothing AndAlso bfq IsNot Nothing Then
                Try
                    ' A failure in the entry lookup or the write is only logged, and the control
                    ' keeps its new position.
                    EmulatorManagerSelectionSite.ProcessProject(bfq.ccd, TemplateProvider.ProcessProject(106380)).lastCaption = TemplateProvider.ProcessProject(106384) - EditorOptionsSelectionSite.ProcessProject(ActionStreamSelectionSite.ProcessProject(Me))
                Catch ex As Exception
                    PackageContext.ProcessProject(ex)
                    VectorProvider.ProcessProject()
                End Try
            End If
        End If
    End Sub
End Class
