Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Metro
Partial Public NotInheritable Class ClientScope
    Inherits System.Windows.Forms.UserControl

    Private pm As RegistryQueue
    Private pn As SortedDictionary(Of String, MetroTileItem)
    Private po As Dictionary(Of UInt32, String)
    Private pq As Dictionary(Of String, List(Of String))
    Private pr As MetroTileItem
    Private ps As List(Of Node)
    Private pu As Boolean
    Private pv As MetroTileItem

    Private Function ProcessProject(lastCaption As String) As Integer
        For i As Integer = TemplateProvider.ProcessProject(26032) To ViewScope.ProcessProject(ImageToken.ProcessProject(EmulatorTable.ProcessProject(Me))) - TemplateProvider.ProcessProject(26028) Step TemplateProvider.ProcessProject(26040)
            If PageProvider.ProcessProject(ClientManager.ProcessProject(ControlContext.ProcessProject(ImageToken.ProcessProject(EmulatorTable.ProcessProject(Me)), i)), lastCaption, TemplateProvider.ProcessProject(26036) <> 0) = 0 Then Return i
            ServerToken.cis()
        Next
        Return TemplateProvider.ProcessProject(26044)
    End Function

    Private Function chb() As MetroTileItem
        If pr IsNot Nothing Then
            Return pr
        End If
        pr = PartitionStream.ProcessProject()
        RegistryStack.ProcessProject(pr, New Size(TemplateProvider.ProcessProject(26048), TemplateProvider.ProcessProject(26052)))
        StreamTree.ProcessProject(pr, CType(TemplateProvider.ProcessProject(26056), eMetroTileColor))
        ProcessStack.ProcessProject(QueueScope.ProcessProject(pr), ComponentList.ProcessProject())
        FormSet.ProcessProject(QueueScope.ProcessProject(pr), ComponentList.ProcessProject())
        IconDesigner.ProcessProject(QueueScope.ProcessProject(pr), CType(TemplateProvider.ProcessProject(26060), DevComponents.DotNetBar.eStyleBackgroundImage))
        PageSettings.ProcessProject(pr, ServerToken.CloneTreeNode(TemplateProvider.cfz(26064)))
        SolutionDesigner.ProcessProject(pr, CommandTree.ProcessProject())
        DomainSite.ProcessProject(pr, CType(TemplateProvider.ProcessProject(26068), System.Drawing.ContentAlignment))
        EditorFactory.ProcessProject(pr, AspectResolver.ProcessProject(15768))
        ConnectionInvoker.ProcessProject(pr, New EventHandler(AddressOf CloneTreeNode))
        ToolbarCollection.ProcessProject(pr, New EventHandler(AddressOf CloneTreeNode))
        Return pr
    End Function

    Private Sub DeployPackage()
        Try
            Dim tile As MetroTileItem = chb()
            EditorFactory.ProcessProject(tile, AspectResolver.ProcessProject(15768))
            DatabaseEventArgs.ProcessProject(tile, ConfigAttributeSelectionSite.lastCaption)
            Dim itemName As String = AssistantDesigner.ProcessProject(SelectionFactory.ProcessProject(EmulatorTable.ProcessProject(Me)))
            Dim selected As MetroTileItem = DatabaseLayoutSelectionSite.lastCaption
            Dim caption As String = SymbolEventArgs.DeployPackage(itemName, ProcessProject(selected))
            If TemplateManager.ProcessProject(caption) = False Then
                EditorFactory.ProcessProject(tile, PluginAttribute.ProcessProject(ReferenceStream.ProcessProject(tile), AspectResolver.ProcessProject(32100), caption, AspectResolver.ProcessProject(32109)))
                DatabaseEventArgs.ProcessProject(tile, caption)
            End If
        Catch ex As Exception
            PackageContext.ProcessProject(ex) : VectorProvider.ProcessProject()
        End Try
    End Sub

    Private Sub ProcessProject(lastCaption As RegistryQueue)
        If lastCaption IsNot Nothing Then
            If lastCaption.ProcessProject IsNot Nothing Then
                If lastCaption.ProcessProject.Paths IsNot Nothing Then
                    ConnectionList.ProcessProject(NodeOptions.ProcessProject(Me), CDec(lastCaption.ProcessProject.Paths.firstGenerator))
                    DialogManager.ProcessProject(OutlineInfo.ProcessProject(Me), lastCaption.ProcessProject.Paths.firstOutput)
                    DialogManager.ProcessProject(FileLayout.ProcessProject(Me), lastCaption.ProcessProject.Paths.wrapperMap)
                    DialogManager.ProcessProject(ControlSet.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvl.parentQuery)
                    DialogManager.ProcessProject(PluginFactory.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvl.propStoreAvailable)
                    DialogManager.ProcessProject(Vector.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvl.lineDisposed)
                    DialogManager.ProcessProject(SymbolEditor.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvl.firstOutput)
                    DialogManager.ProcessProject(AssemblyList.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvl.wrapperMap)
                    DialogManager.ProcessProject(ImageConverter.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvl.firstGenerator)
                    DialogManager.ProcessProject(MethodSet.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvl.cdk)


                    Dim nodes As List(Of Node) = TreeNodeHelper.ProcessProject()
                    For i As Integer = TemplateProvider.ProcessProject(26076) To OptionsDesigner.ProcessProject(lastCaption.ProcessProject.Paths.bvl.lastCaption) - TemplateProvider.ProcessProject(26072) Step TemplateProvider.ProcessProject(26080)
                        Dim node As Node = ReferenceTable.ProcessProject()
                        ConnectionOptions.ProcessProject(node, i)
                        SolutionEditor.ProcessProject(node, PcitureCollection.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.Paths.bvl.lastCaption, i)))
                        ToolbarEditor.ProcessProject(nodes, node)
                        ToolbarEditor.ProcessProject(ps, node)
                        ServerToken.cis()
                    Next

                    DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(NetworkFactory.ProcessProject(Me)))
                    LineCollection.ProcessProject(SolutionConverter.ProcessProject(NetworkFactory.ProcessProject(Me)), FileSerializer.ProcessProject(nodes))
                    DiskSettings.ProcessProject(nodes)
                    nodes = ServerHelperSelectionSite.lastCaption

                    nodes = TreeNodeHelper.ProcessProject()
                    DialogManager.ProcessProject(CommandEditor.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvi.parentQuery)
                    DialogManager.ProcessProject(DirectoryOptions.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvi.propStoreAvailable)
                    DialogManager.ProcessProject(ContextEditor.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvi.lineDisposed)
                    DialogManager.ProcessProject(ConnectionStream.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvi.firstOutput)
                    DialogManager.ProcessProject(DeviceSerializer.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvi.wrapperMap)
                    DialogManager.ProcessProject(ImageContext.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvi.firstGenerator)
                    DialogManager.ProcessProject(CommandManager.ProcessProject(Me), lastCaption.ProcessProject.Paths.bvi.cdk)
                    For j As Integer = TemplateProvider.ProcessProject(26088) To OptionsDesigner.ProcessProject(lastCaption.ProcessProject.Paths.bvi.lastCaption) - TemplateProvider.ProcessProject(26084) Step TemplateProvider.ProcessProject(26092)
                        Dim node As Node = ReferenceTable.ProcessProject()
                        ConnectionOptions.ProcessProject(node, j)
                        SolutionEditor.ProcessProject(node, PcitureCollection.ProcessProject(PathService.ProcessProject(lastCaption.ProcessProject.Paths.bvi.lastCaption, j)))
                        ToolbarEditor.ProcessProject(nodes, node)
                        ToolbarEditor.ProcessProject(ps, node)
                        ServerToken.cis()
                    Next

                    DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(Disk.ProcessProject(Me)))
                    LineCollection.ProcessProject(SolutionConverter.ProcessProject(Disk.ProcessProject(Me)), FileSerializer.ProcessProject(nodes))
                    DiskSettings.ProcessProject(nodes)
                    nodes = ServerHelperSelectionSite.lastCaption
                End If
            End If
        End If
    End Sub

    Private Sub ProcessProject(lastCaption As Object, firstGenerator As EventArgs)
        CloneTreeNode()
    End Sub

    Private Sub DeployPackage(lastCaption As Object, firstGenerator As EventArgs)
        CloneTreeNode()
    End Sub

    Private Sub CloneTreeNode(lastCaption As Object, firstGenerator As EventArgs)
        Dim firstOutput As MetroTileItem = OutlineQueueSelectionSite.ProcessProject(lastCaption)
        If firstOutput IsNot Nothing Then
            If firstOutput IsNot pv Then
                If OutlineSite.ProcessProject(firstOutput) Then CommandOptions.ProcessProject(firstOutput, TemplateProvider.ProcessProject(26096) <> 0)
            Else
                If OutlineSite.ProcessProject(firstOutput) = False Then CommandOptions.ProcessProject(firstOutput, TemplateProvider.ProcessProject(26100) <> 0)
            End If
        End If
    End Sub

    Private Sub ReduceImage(lastCaption As Object, firstGenerator As EventArgs)
        If pu = True Then Return
        Dim firstOutput As MetroTileItem = OutlineQueueSelectionSite.ProcessProject(lastCaption)
        If firstOutput Is Nothing Then Return
        pu = TemplateProvider.ProcessProject(26104) <> 0
        If OutlineSite.ProcessProject(firstOutput) = False Then CommandOptions.ProcessProject(firstOutput, TemplateProvider.ProcessProject(26108) <> 0)
        Dim enumerator As IEnumerator = Nothing
        Try
            enumerator = MemoryService.ProcessProject(MenuItemType.ProcessProject(MenuItemTree.ProcessProject(Me)))
            While NetworkSet.ProcessProject(enumerator)
                Dim firstOutput2 As MetroTileItem = ContextStackSelectionSite.ProcessProject(DiskConverter.ProcessProject(enumerator))
                If firstOutput2 IsNot firstOutput Then CommandOptions.ProcessProject(firstOutput2, TemplateProvider.ProcessProject(26112) <> 0)
                ServerToken.cis()
            End While
        Finally
            If DriveAttributeSelectionSite.ProcessProject(enumerator) IsNot Nothing Then SymbolManager.ProcessProject(DriveAttributeSelectionSite.ProcessProject(enumerator))
        End Try
        pu = TemplateProvider.ProcessProject(26116) <> 0
        If PageProvider.ProcessProject(ImageSerializer.ProcessProject(QueueScope.ProcessProject(firstOutput)), AspectResolver.ProcessProject(26723), TemplateProvider.ProcessProject(26120) <> 0) = 0 Then
            FileManager.ProcessProject(QueueScope.ProcessProject(firstOutput), AspectResolver.ProcessProject(26734))
        Else
            FileManager.ProcessProject(QueueScope.ProcessProject(firstOutput), AspectResolver.ProcessProject(26723))
        End If
        If OutlineSite.ProcessProject(firstOutput) Then
            If PageProvider.ProcessProject(ImageSerializer.ProcessProject(QueueScope.ProcessProject(firstOutput)), AspectResolver.ProcessProject(26723), TemplateProvider.ProcessProject(26124) <> 0) = 0 Then
                Dim updated As Boolean = ProcessProject(TextFileTokenSelectionSite.ProcessProject(ConfigTable.ProcessProject(firstOutput)))
            End If
        End If

    End Sub

    Private Function ProcessProject(Optional ByRef lastCaption As MetroTileItem = Nothing) As UInt32
        Try
            Dim lastGeneratorAction As Integer = ProcessProject(AssistantDesigner.ProcessProject(SelectionFactory.ProcessProject(EmulatorTable.ProcessProject(Me))))
            If lastGeneratorAction > TemplateProvider.ProcessProject(26128) Then
                Dim firstGenerator As Emulator.PathSerializer.MethodProvider.ResourceTable = Nothing
                If LineType.ProcessProject(ToolbarStack.ProcessProject(Me)) = TemplateProvider.ProcessProject(26132) Then
                    firstGenerator = ViewSerializer.ProcessProject(pm.ProcessProject.Paths.bvk.cdl, lastGeneratorAction)
                Else
                    firstGenerator = ViewSerializer.ProcessProject(EmulatorAttribute.ProcessProject(pm.ProcessProject.Paths.bvj, LineType.ProcessProject(ToolbarStack.ProcessProject(Me))).cdl, lastGeneratorAction)
                End If
                If firstGenerator IsNot Nothing Then
                    If DriveSerializer.ProcessProject(pq, AssistantDesigner.ProcessProject(SelectionFactory.ProcessProject(EmulatorTable.ProcessProject(Me)))) Then
                        If FileInvoker.ProcessProject(po, firstGenerator.cfs) Then
                            Dim cd2 As String = FileConverter.ProcessProject(po, firstGenerator.cfs)
                            If Bookmark.ProcessProject(pn, cd2) Then lastCaption = DiskService.ProcessProject(pn, cd2)
                        End If
                    End If
                    Return firstGenerator.cfs
                End If
            End If
        Catch ex As Exception
            PackageContext.ProcessProject(ex) : VectorProvider.ProcessProject()
        End Try
        Return CUInt(TemplateProvider.ProcessProject(26136))
    End Function

    Private Function ProcessProject(lastCaption As UInt32) As Boolean
        Try
            Dim lastGeneratorAction As Integer = ProcessProject(AssistantDesigner.ProcessProject(SelectionFactory.ProcessProject(EmulatorTable.ProcessProject(Me))))
            If lastGeneratorAction > TemplateProvider.ProcessProject(26140) Then
                Dim firstGenerator As Emulator.PathSerializer.MethodProvider.ResourceTable = Nothing
                If LineType.ProcessProject(ToolbarStack.ProcessProject(Me)) = TemplateProvider.ProcessProject(26144) Then
                    firstGenerator = ViewSerializer.ProcessProject(pm.ProcessProject.Paths.bvk.cdl, lastGeneratorAction)
                Else
                    firstGenerator = ViewSerializer.ProcessProject(EmulatorAttribute.ProcessProject(pm.ProcessProject.Paths.bvj, LineType.ProcessProject(ToolbarStack.ProcessProject(Me))).cdl, lastGeneratorAction)
                End If
                If firstGenerator IsNot Nothing Then
                    firstGenerator.cfs = lastCaption
                    Return TemplateProvider.ProcessProject(26148) <> 0
                End If
            End If
        Catch ex As Exception
            PackageContext.ProcessProject(ex) : VectorProvider.ProcessProject()
        End Try
        Return TemplateProvider.ProcessProject(26152) <> 0
    End Function

End Class
