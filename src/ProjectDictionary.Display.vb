' Shows one PcitureSet record in this control and keeps its combo boxes, labels, picture box and
' tooltip in step with it. ProcessProject(save) is the entry point. It fills controls from the
' record and builds a key from firstGenerator. It looks up that key's WindowStack entries in
' fileStack and passes them to ProcessProject(entries), which draws the picture, label, tooltip
' and text fields. GenerateConfig fills the BuilderDictionarySelectionSite list from windowChain
' for the outline selection, and ReduceImage writes the user's choice back to bfq.firstGenerator.
' All of these share bfo and bfq: the combo-box handlers do their lookups only while bfo is False
' and bfq holds a record.
Partial Public NotInheritable Class ProjectDictionary
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Guard read by CloneTreeNode and ReduceImage, which skip their work while it is True.
    ''' ProcessProject(save) assigns it on entry and again on exit, so the value stored around its
    ''' updates decides whether those handlers react to the selection changes the load makes itself.
    ''' </summary>
    Private bfo As Boolean

    ''' <summary>
    ''' The record currently shown. It is set to the record only after ProcessProject(save) finishes
    ''' its non-empty branch without an exception. It is Nothing while a record loads, after a
    ''' record with firstGenerator = 0 and after a failed load. ReduceImage writes the chosen
    ''' generator number into its firstGenerator.
    ''' </summary>
    Private bfq As Emulator.PartitionConverter.PcitureSet

    ''' <summary>
    ''' Tooltip info shared by every call to ProcessProject(entries). It is created and given its
    ''' color on first use; later calls reuse the same object and only pass it new content.
    ''' </summary>
    Private bfw As DevComponents.DotNetBar.SuperTooltipInfo

#Region " Form Change Notification "
    ''' <summary>
    ''' Loads a record into the control. It returns at once when bfo is True. A record that is
    ''' Nothing, or that is the same object already held in bfq, leaves the controls as they are
    ''' apart from the calls made before the check.
    ''' </summary>
    Private Sub ProcessProject(ByVal save As Emulator.PartitionConverter.PcitureSet)
        If Not bfo Then
            bfo = TemplateProvider.ProcessProject(105608) <> 0
            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me)))
            AssemblyAttribute.ProcessProject(SelectionStreamSelectionSite.ProcessProject(Me))

            ' Reference comparison: passing the same PcitureSet object again does not reload it,
            ' but a different object with equal content is loaded in full.
            If save IsNot Nothing AndAlso save IsNot bfq Then

                ' These four setters get fixed values before anything from save is read, so a
                ' failure further down leaves these values rather than the previous record's.
                cky(TemplateProvider.cga(105612))
                DeployPackage(TemplateProvider.cga(105620))
                CloneTreeNode(TemplateProvider.cga(105628))
                ReduceImage(TemplateProvider.cga(105636))

                ' Cleared before loading, so CloneTreeNode and ReduceImage, which need bfq, stay
                ' idle while the controls below change. It stays Nothing on every path except the
                ' successful one.
                bfq = Nothing

                ActionListSelectionSite.ProcessProject(ActionStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105644))

                Try

                    ' Each of the next three lines turns save.ProcessProject() into 1 or 0 and
                    ' compares it with a stored number to get the Boolean for the control. For
                    ' example, a True result gives 1, and the control gets True only if the stored
                    ' number is also 1.
                    ResourceCollection.ProcessProject(DatabaseQueueSelectionSite.ProcessProject(Me), If(save.ProcessProject(), 1, 0) = TemplateProvider.ProcessProject(105648))
                    ResourceCollection.ProcessProject(DialogInfoSelectionSite.ProcessProject(Me), If(save.ProcessProject(), 1, 0) = TemplateProvider.ProcessProject(105652))
                    DomainOptions.ProcessProject(DialogInfoSelectionSite.ProcessProject(Me), CObj(If(save.ProcessProject(), 1, 0) = TemplateProvider.ProcessProject(105656)))
                    ' A firstGenerator of 0 means there is no entry to look up. Only the four
                    ' controls are set, and bfq stays Nothing, so the combo handlers remain idle
                    ' for this record.
                    If save.firstGenerator = 0 Then
                        ResourceCollection.ProcessProject(ToolbarManagerSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105660) <> 0)
                        ResourceCollection.ProcessProject(DialogInfoSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105664) <> 0)
                        ResourceCollection.ProcessProject(ActionTokenSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105668) <> 0)
                        ResourceCollection.ProcessProject(ConditionServiceSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105672) <> 0)

                        bfq = Nothing
                    Else
                        ' Only these two firstOutput values change the
                        ' ConditionServiceSelectionSite control; any other value leaves it as it
                        ' was.
                        If save.firstOutput = TemplateProvider.ProcessProject(105676) Then
                            ReferenceEventArgs.ProcessProject(ConditionServiceSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105680) <> 0)
                        ElseIf save.firstOutput = TemplateProvider.ProcessProject(105684) Then
                            ReferenceEventArgs.ProcessProject(ConditionServiceSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105688) <> 0)
                        End If

                        ' Both layouts take the lastCaption of a lookup in save.ccc converted with
                        ' CUInt. A negative or too-large value therefore throws, and the load goes
                        ' to the outer Catch.
                        emulatorLayouts(TemplateProvider.ProcessProject(105692)).ProcessProject(CUInt(PathEditorSelectionSite.ProcessProject(save.ccc, TemplateProvider.ProcessProject(105696)).lastCaption))
                        emulatorLayouts(TemplateProvider.ProcessProject(105700)).ProcessProject(CUInt(PathEditorSelectionSite.ProcessProject(save.ccc, TemplateProvider.ProcessProject(105704)).lastCaption))

                        Dim entries As WindowStack()
                        Try
                            ' The control gets a stored number minus a value looked up in
                            ' save.ccd. If the lookup or the subtraction throws, the fallback
                            ' value is used and the load continues instead of failing.
                            ActionListSelectionSite.ProcessProject(ActionStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105708) - EmulatorManagerSelectionSite.ProcessProject(save.ccd, TemplateProvider.ProcessProject(105712)).lastCaption)
                        Catch ex As Exception
                            ActionListSelectionSite.ProcessProject(ActionStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105716))
                        End Try
                        ' entries keeps this default when fileStack has no key for this record.
                        entries = GroupResolverSelectionSite.lastCaption

                        ' The key is built from firstGenerator by DriveResolver and
                        ' BuilderDesigner, with a stored length and character, and is tested
                        ' against fileStack. The same key is built again on the next line to fetch
                        ' the entries.
                        If ServerToken.ProcessProject(BuilderDesigner.ProcessProject(DriveResolver.ProcessProject(save.firstGenerator, AspectResolver.ProcessProject(11142)), TemplateProvider.ProcessProject(105720), ChrW(TemplateProvider.ProcessProject(105724))), fileStack) Then
                            entries = ServerToken.ciz(BuilderDesigner.ProcessProject(DriveResolver.ProcessProject(save.firstGenerator, AspectResolver.ProcessProject(11142)), TemplateProvider.ProcessProject(105728), ChrW(TemplateProvider.ProcessProject(105732))), fileStack)
                            If entries IsNot Nothing Then

                                Try
                                    ' The outline selection must be set before GenerateConfig,
                                    ' which builds the builder list from the outline item's
                                    ' windowChain entry. A failure to select is ignored.
                                    MenuItemInvoker.ProcessProject(OutlineResolverSelectionSite.ProcessProject(Me), entries(TemplateProvider.ProcessProject(105736)).ProcessProject())
                                Catch ex As Exception
                                End Try

                                GenerateConfig()
                                Try
                                    ' Once GenerateConfig has rebuilt the list, the builder item
                                    ' is chosen directly from the entry. A name missing from the
                                    ' list throws and is ignored, so the choice GenerateConfig
                                    ' made stays.
                                    MenuItemInvoker.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me), entries(TemplateProvider.ProcessProject(105740)).ProcessProject())
                                Catch ex As Exception
                                End Try

                                Try
                                    ' Repeats the update GenerateConfig ends with, now that the
                                    ' builder selection is final; any failure is ignored.
                                    ViewDesigner.ProcessProject(ViewAttribute.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), BuilderDictionarySelectionSite.ProcessProject(Me)), ClientManager.ProcessProject(SelectionFactory.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me))))
                                Catch ex As Exception
                                End Try
                            End If
                        End If

                        ' Runs even when no key was found, so the display always reflects the
                        ' current entries value, including the empty state for Nothing.
                        ProcessProject(entries)
                        emulatorSites(TemplateProvider.ProcessProject(105744)).DeployPackage(save.cbx)

                        ' Reached only when every step above succeeded. From here on the combo
                        ' handlers act on this record. If the lines after this throw, the Catch
                        ' clears bfq again.
                        bfq = save

                        ' The same four controls are set in the empty, loaded and failed paths,
                        ' each from its own stored values.
                        ResourceCollection.ProcessProject(ToolbarManagerSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105748) <> 0)
                        ResourceCollection.ProcessProject(DialogInfoSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105752) <> 0)
                        ResourceCollection.ProcessProject(ActionTokenSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105756) <> 0)
                        ResourceCollection.ProcessProject(ConditionServiceSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105760) <> 0)

                        ShowNode()
                    End If

                Catch ex As Exception
                    ' Any exception inside the Try lands here. bfq is cleared so the handlers stay
                    ' idle, and the four controls get the failure-path values.
                    bfq = Nothing

                    ResourceCollection.ProcessProject(ToolbarManagerSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105764) <> 0)
                    ResourceCollection.ProcessProject(DialogInfoSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105768) <> 0)
                    ResourceCollection.ProcessProject(ActionTokenSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105772) <> 0)
                    ResourceCollection.ProcessProject(ConditionServiceSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105776) <> 0)
                End Try
            End If

            ' Runs after the Try, whether the load succeeded or its exception was caught. An
            ' exception raised before the Try leaves bfo as it was set on entry.
            bfo = TemplateProvider.ProcessProject(105780) <> 0
        End If
    End Sub

    ''' <summary>
    ''' Draws one WindowStack array: the picture, the emulator site, the WindowSet label with its
    ''' tooltip, and the text and state of eight controls. Entries are read at fixed stored
    ''' positions, so the array must be long enough for each of them. A Nothing array skips to the
    ''' empty state at the end.
    ''' </summary>
    Private Sub ProcessProject(ByVal entries As WindowStack())
        Dim imageSize As Size
        If entries IsNot Nothing Then

            ' The picture is replaced only when the stored object differs by reference from the
            ' entry, so showing the same entry again keeps the current image.
            If DatabaseEventArgsSelectionSite.ProcessProject(TextFileToken.ProcessProject(DomainInvokerSelectionSite.ProcessProject(Me))) IsNot entries(TemplateProvider.ProcessProject(105784)) Then
                DomainOptions.ProcessProject(DomainInvokerSelectionSite.ProcessProject(Me), entries(TemplateProvider.ProcessProject(105788)))

                ' PageProvider compares one entry's text with a fixed string. A result of 0 takes
                ' the image from one entry; any other result takes it from another.
                If PageProvider.ProcessProject(entries(TemplateProvider.ProcessProject(105792)).ProcessProject(), AspectResolver.ProcessProject(100391), TemplateProvider.ProcessProject(105796) <> 0) = 0 Then
                    EditorInfo.ProcessProject(DomainInvokerSelectionSite.ProcessProject(Me), Emulator.PartitionOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105800)).ProcessProject()))
                Else
                    EditorInfo.ProcessProject(DomainInvokerSelectionSite.ProcessProject(Me), Emulator.PartitionOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105804)).ProcessProject()))
                End If

                ' If no image was produced, a converter found through ServerToken draws a
                ' placeholder of imageSize, so the box is not left blank.
                If VectorInvoker.ProcessProject(DomainInvokerSelectionSite.ProcessProject(Me)) Is Nothing Then
                    Dim pictureBox As PictureBox = DomainInvokerSelectionSite.ProcessProject(Me)
                    Dim converter As BuilderSettings.SymbolConverter = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(100400))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(100441)))
                    ConfigListSelectionSite.ProcessProject(imageSize)
                    EditorInfo.ProcessProject(pictureBox, converter.ProcessProject(imageSize, TemplateProvider.ProcessProject(105808)))
                End If
            End If

            ' A failure here leaves emulatorSites unchanged and the rest of the entry is still shown.
            Try
                emulatorSites(TemplateProvider.ProcessProject(105812)).ckj(ImageDesigner.ProcessProject(entries(TemplateProvider.ProcessProject(105816)).ProcessProject()))
            Catch ex As Exception
            End Try

            Try
                ' The label text and tooltip are set inside one Try. If any step throws, the Catch
                ' resets both the text and the tooltip, so a half-updated label is not left
                ' behind.
                DeviceOptions.ProcessProject(WindowSetSelectionSite.ProcessProject(Me), entries(TemplateProvider.ProcessProject(105820)).ProcessProject())
                ' Created lazily the first time, so the color setup runs once for the life of the
                ' control.
                If bfw Is Nothing Then
                    bfw = ReferenceConverter.ProcessProject()
                    ActivityInfo.ProcessProject(bfw, CType(TemplateProvider.ProcessProject(105824), DevComponents.DotNetBar.eTooltipColor))
                End If
                ViewDesigner.ProcessProject(bfw, AddinInfo.ProcessProject(PluginStream.ProcessProject(WindowSetSelectionSite.ProcessProject(Me)), ServerToken.DeployPackage(AspectResolver.ProcessProject(100474))))
                ClientProvider.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), WindowSetSelectionSite.ProcessProject(Me), bfw)
            Catch ex As Exception
                DeviceOptions.ProcessProject(WindowSetSelectionSite.ProcessProject(Me), ConfigAttributeSelectionSite.lastCaption)
                ClientProvider.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), WindowSetSelectionSite.ProcessProject(Me), EditorHelperSelectionSite.lastCaption)
            End Try

            ' One entry equal to a fixed string selects the first layout. That layout makes no cky
            ' call, gives TemplateFactory the ConfigAttributeSelectionSite text and gives ImageSet
            ' a different string from the second layout. Both layouts return, so the code after
            ' them runs only for Nothing.
            If ServerDesignerRegistryOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105828)).ProcessProject()) = TemplateProvider.cga(105832) Then

                DeployPackage(ServerDesignerRegistryOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105840)).ProcessProject()))
                CloneTreeNode(ServerDesignerRegistryOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105844)).ProcessProject()))
                ReduceImage(ServerDesignerRegistryOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105848)).ProcessProject()))

                DeviceOptions.ProcessProject(TemplateFactorySelectionSite.ProcessProject(Me), ConfigAttributeSelectionSite.lastCaption)
                DeviceOptions.ProcessProject(MenuItemSetSelectionSite.ProcessProject(Me), ServerToken.DeployPackage(AspectResolver.ProcessProject(100499)))
                DeviceOptions.ProcessProject(ImageSetSelectionSite.ProcessProject(Me), ServerToken.DeployPackage(AspectResolver.ProcessProject(100532)))
                DeviceOptions.ProcessProject(ConnectionQueueSelectionSite.ProcessProject(Me), ServerToken.DeployPackage(AspectResolver.ProcessProject(100557)))

                ' Eight controls get stored Boolean values. Each layout and the empty path use
                ' their own numbers, so each can set these controls differently.
                AssemblyManager.ProcessProject(TemplateFactorySelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105852) <> 0)
                AssemblyManager.ProcessProject(PluginCollectionSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105856) <> 0)
                AssemblyManager.ProcessProject(MenuItemSetSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105860) <> 0)
                AssemblyManager.ProcessProject(ImageSetSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105864) <> 0)
                AssemblyManager.ProcessProject(ConnectionQueueSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105868) <> 0)
                AssemblyManager.ProcessProject(IconTreeSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105872) <> 0)
                AssemblyManager.ProcessProject(DirectoryStackSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105876) <> 0)
                AssemblyManager.ProcessProject(ActivatorConverterSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105880) <> 0)
                Return
            End If

            ' Second layout: cky and the three other setters are all fed from the entries, and the
            ' four text controls get strings looked up through ServerToken.
            cky(ServerDesignerRegistryOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105884)).ProcessProject()))
            DeployPackage(ServerDesignerRegistryOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105888)).ProcessProject()))
            CloneTreeNode(ServerDesignerRegistryOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105892)).ProcessProject()))
            ReduceImage(ServerDesignerRegistryOptions.ProcessProject(entries(TemplateProvider.ProcessProject(105896)).ProcessProject()))

            DeviceOptions.ProcessProject(TemplateFactorySelectionSite.ProcessProject(Me), ServerToken.DeployPackage(AspectResolver.ProcessProject(100499)))
            DeviceOptions.ProcessProject(MenuItemSetSelectionSite.ProcessProject(Me), ServerToken.DeployPackage(AspectResolver.ProcessProject(100532)))
            DeviceOptions.ProcessProject(ImageSetSelectionSite.ProcessProject(Me), ServerToken.DeployPackage(AspectResolver.ProcessProject(100574)))
            DeviceOptions.ProcessProject(ConnectionQueueSelectionSite.ProcessProject(Me), ServerToken.DeployPackage(AspectResolver.ProcessProject(100557)))

            AssemblyManager.ProcessProject(TemplateFactorySelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105900) <> 0)
            AssemblyManager.ProcessProject(MenuItemSetSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105904) <> 0)
            AssemblyManager.ProcessProject(ImageSetSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105908) <> 0)
            AssemblyManager.ProcessProject(ConnectionQueueSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105912) <> 0)
            AssemblyManager.ProcessProject(PluginCollectionSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105916) <> 0)
            AssemblyManager.ProcessProject(IconTreeSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105920) <> 0)
            AssemblyManager.ProcessProject(DirectoryStackSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105924) <> 0)
            AssemblyManager.ProcessProject(ActivatorConverterSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105928) <> 0)
            Return
        End If

        ' Reached only when entries is Nothing, because both layouts above return.
        DomainOptions.ProcessProject(DomainInvokerSelectionSite.ProcessProject(Me), EmulatorFactorySelectionSite.lastCaption)

        Dim emptyPictureBox As PictureBox = DomainInvokerSelectionSite.ProcessProject(Me)
        Dim emptyConverter As BuilderSettings.SymbolConverter = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(100400))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(100441)))
        ConfigListSelectionSite.ProcessProject(imageSize)
        ' Same placeholder drawing as for an entry without an image, so the empty state still
        ' shows a picture of imageSize.
        EditorInfo.ProcessProject(emptyPictureBox, emptyConverter.ProcessProject(imageSize, TemplateProvider.ProcessProject(105932)))

        AssemblyManager.ProcessProject(TemplateFactorySelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105936) <> 0)
        AssemblyManager.ProcessProject(MenuItemSetSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105940) <> 0)
        AssemblyManager.ProcessProject(ImageSetSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105944) <> 0)
        AssemblyManager.ProcessProject(ConnectionQueueSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105948) <> 0)
        AssemblyManager.ProcessProject(PluginCollectionSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105952) <> 0)
        AssemblyManager.ProcessProject(IconTreeSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105956) <> 0)
        AssemblyManager.ProcessProject(DirectoryStackSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105960) <> 0)
        AssemblyManager.ProcessProject(ActivatorConverterSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105964) <> 0)

        ' Clears the label text to the same value the failure path above uses.
        DeviceOptions.ProcessProject(WindowSetSelectionSite.ProcessProject(Me), ConfigAttributeSelectionSite.lastCaption)
    End Sub

    ''' <summary>
    ''' When the speed picture box's visibility changes, the WindowSet label keeps its X and moves
    ''' to a stored offset above or below the PluginCollection control, depending on the
    ''' BitmapTreeRegistryOptions result. For example, with the control at Y = 120 and both stored
    ''' offsets equal to 20, the label goes to Y = 100 in the first case and Y = 140 in the second.
    ''' </summary>
    Private Sub DeployPackage(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox_SPEED.VisibleChanged
        Dim location As Point
        If BitmapTreeRegistryOptions.ProcessProject(PluginCollectionSelectionSite.ProcessProject(Me)) Then
            Dim label As DevComponents.DotNetBar.LabelX = WindowSetSelectionSite.ProcessProject(Me)
            location = FormToken.ProcessProject(WindowSetSelectionSite.ProcessProject(Me))
            Dim x As Integer = Registry.ProcessProject(location)
            location = FormToken.ProcessProject(PluginCollectionSelectionSite.ProcessProject(Me))
            GroupInfo.ProcessProject(label, New Point(x, ActionType.ProcessProject(location) - TemplateProvider.ProcessProject(105968)))
        Else
            Dim otherLabel As DevComponents.DotNetBar.LabelX = WindowSetSelectionSite.ProcessProject(Me)
            location = FormToken.ProcessProject(WindowSetSelectionSite.ProcessProject(Me))
            Dim otherX As Integer = Registry.ProcessProject(location)
            location = FormToken.ProcessProject(PluginCollectionSelectionSite.ProcessProject(Me))
            GroupInfo.ProcessProject(otherLabel, New Point(otherX, ActionType.ProcessProject(location) + TemplateProvider.ProcessProject(105972)))
        End If

        ServerToken.cis()
    End Sub

    ''' <summary>
    ''' A breed change rebuilds the builder list only when bfo is False and a record is shown.
    ''' During ProcessProject(save) bfq is Nothing, and the load calls GenerateConfig itself.
    ''' </summary>
    Private Sub CloneTreeNode(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Horse_Breed.SelectedIndexChanged
        If Not bfo Then
            If bfq IsNot Nothing Then
                GenerateConfig()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the BuilderDictionarySelectionSite list from the windowChain entry for the current outline
    ''' selection. It then selects the name whose entry matches bfq.firstGenerator. If nothing
    ''' matches, selectedName keeps its starting value. bfq must not be Nothing here, or the match
    ''' throws and every entry is skipped.
    ''' </summary>
    Private Sub GenerateConfig()
        ' This list gets one stored value at the start and another at the end, bracketing the
        ' rebuild.
        DomainOptions.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me), CObj(TemplateProvider.ProcessProject(105976) <> 0))

        ControlSite.ProcessProject(ImageToken.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me)))

        Dim tabEntries As SortedDictionary(Of WindowStack, WindowStack())
        Dim names As List(Of String)
        Dim selectedName As String
        ' When the outline selection has no windowChain entry, nothing is rebuilt and only the
        ' closing update and flag run.
        If ServerToken.ProcessProject(ClientManager.ProcessProject(SelectionFactory.ProcessProject(OutlineResolverSelectionSite.ProcessProject(Me))), windowChain) Then
            tabEntries = ServerToken.ciy(ClientManager.ProcessProject(SelectionFactory.ProcessProject(OutlineResolverSelectionSite.ProcessProject(Me))), windowChain)

            If tabEntries IsNot Nothing Then
                names = PackageRegistryOptions.ProcessProject()
                selectedName = ConfigAttributeSelectionSite.lastCaption

                For Each entry As KeyValuePair(Of WindowStack, WindowStack()) In tabEntries

                    ' Each entry's name is added before the match test, so a failed test still
                    ' lists the name. If several entries match, the last one wins.
                    QueueManager.ProcessProject(names, EditorFactoryRegistryOptions.ProcessProject(entry).ProcessProject())

                    Try
                        ' Compares the entry's converted value with bfq.firstGenerator, the number
                        ' ReduceImage stores after the user picks an item.
                        If ServerToken.cil(PathProviderRegistryOptions.ProcessProject(entry)(TemplateProvider.ProcessProject(105980)).ProcessProject()) = bfq.firstGenerator Then
                            selectedName = EditorFactoryRegistryOptions.ProcessProject(entry).ProcessProject()
                        End If
                    Catch ex As Exception
                    End Try

                    ServerToken.cis()
                Next

                ControlSite.ProcessProject(ImageToken.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me)))

                ' All collected names are added to the list in one call, after it has been cleared
                ' a second time.
                SolutionOptions.ProcessProject(ImageToken.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me)), MenuItemSite.ProcessProject(names))

                ' Once the names are in the list, each position from a stored start to the count
                ' less a stored amount, by a stored step, is passed to
                ' StreamCollectionSelectionSite with one fixed string. The list is then cleared
                ' and replaced on the next lines.
                For index As Integer = TemplateProvider.ProcessProject(105988) To ConnectionManagerRegistryOptions.ProcessProject(names) - TemplateProvider.ProcessProject(105984) Step TemplateProvider.ProcessProject(105992)
                    StreamCollectionSelectionSite.ProcessProject(names, index, AspectResolver.ProcessProject(17970))
                    ServerToken.cis()
                Next

                ImageScopeRegistryOptions.ProcessProject(names)
                names = PathManagerSelectionSite.lastCaption

                ' The TemplateManager test on selectedName decides whether to select. A name the
                ' list rejects throws, and the list keeps whatever selection it already had.
                If Not TemplateManager.ProcessProject(selectedName) Then
                    Try
                        MenuItemInvoker.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me), selectedName)
                    Catch ex As Exception
                    End Try
                End If

                selectedName = AspectResolver.ProcessProject(17970)

                selectedName = ConfigAttributeSelectionSite.lastCaption

            End If
        End If

        Try
            ' Closing update of the builder list, run even when no rebuild took place; a failure
            ' is ignored.
            ViewDesigner.ProcessProject(ViewAttribute.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), BuilderDictionarySelectionSite.ProcessProject(Me)), ClientManager.ProcessProject(SelectionFactory.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me))))
        Catch ex As Exception
        End Try

        DomainOptions.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me), CObj(TemplateProvider.ProcessProject(105996) <> 0))
    End Sub

    ''' <summary>
    ''' On a coat change the builder-list update always runs. The lookup runs only when the
    ''' CommandSet test passes, bfo is False and a record is shown. It finds the outline item's
    ''' windowChain entry, then the builder item's entries within it, shows them and stores their
    ''' generator number in bfq.firstGenerator, which GenerateConfig later matches.
    ''' </summary>
    Private Sub ReduceImage(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Horse_Coat.SelectedIndexChanged
        Try
            ViewDesigner.ProcessProject(ViewAttribute.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), BuilderDictionarySelectionSite.ProcessProject(Me)), ClientManager.ProcessProject(SelectionFactory.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me))))
        Catch ex As Exception
        End Try

        If CommandSet.ProcessProject(TextFileToken.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me)), CObj(TemplateProvider.ProcessProject(106000) <> 0), TemplateProvider.ProcessProject(106004) <> 0) Then
            If Not bfo AndAlso bfq IsNot Nothing Then

                ' Default that ProcessProject(entries) receives when the builder item has no key
                ' in tabEntries.
                Dim entries As WindowStack() = GroupResolverSelectionSite.lastCaption
                If ServerToken.ProcessProject(ClientManager.ProcessProject(SelectionFactory.ProcessProject(OutlineResolverSelectionSite.ProcessProject(Me))), windowChain) Then
                    Dim tabEntries As SortedDictionary(Of WindowStack, WindowStack()) = ServerToken.ciy(ClientManager.ProcessProject(SelectionFactory.ProcessProject(OutlineResolverSelectionSite.ProcessProject(Me))), windowChain)

                    If tabEntries IsNot Nothing Then
                        If ServerToken.ProcessProject(ClientManager.ProcessProject(SelectionFactory.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me))), tabEntries) Then
                            entries = ServerToken.ciz(ClientManager.ProcessProject(SelectionFactory.ProcessProject(BuilderDictionarySelectionSite.ProcessProject(Me))), tabEntries)
                            ' Shown before the Nothing test. ProcessProject(entries) turns Nothing
                            ' into the empty state, but bfq then keeps its previous
                            ' firstGenerator.
                            ProcessProject(entries)

                            If entries IsNot Nothing Then
                                bfq.firstGenerator = ServerToken.cil(entries(TemplateProvider.ProcessProject(106008)).ProcessProject())
                            End If
                        End If
                    End If

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Switching tabs on SuperTabStrip_TackAndServices calls ShowNode, the same call that ends a
    ''' successful load.
    ''' </summary>
    Private Sub ProcessProject(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip_TackAndServices.SelectedTabChanged

        ShowNode()

    End Sub
#End Region
End Class
