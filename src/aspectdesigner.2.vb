Imports System.ComponentModel
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public NotInheritable Class AspectDesigner
    Inherits UserControl
    ''' <summary>
    ''' This is set to the constructor argument only as the constructor's last step. If filling any
    ''' grid or tree throws, it keeps the value from this initializer. If the argument is Nothing,
    ''' it ends up Nothing.
    ''' </summary>
    Dim ChangeContext As RegistryQueue = ReferenceEventArgsSelectionSite.lastCaption
    Dim superTooltip As SuperTooltipInfo = EditorHelperSelectionSite.lastCaption
    Dim scriptRows As New List(Of DataGridViewRow)
    Dim comboRows As New List(Of DataGridViewRow)
    Dim groupNodes As New List(Of Node)
    Dim listNodes As New List(Of Node)
    Dim entryNodes As New List(Of Node)
    Dim itemNodes As New List(Of Node)
    Dim detailNodes As New List(Of Node)
    Dim valueNodes As New List(Of Node)
    Dim recordNodes As New List(Of Node)
    Dim propertyNodes As New List(Of Node)
    Dim elementNodes As New List(Of Node)

    Public Sub New(ByVal lastCaption As RegistryQueue)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.

        ' Define SuperTooltip
        superTooltip = New SuperTooltipInfo()
        ' The tooltip object was created just above, after InitializeComponent, replacing the
        ' value the field initializer gave it. It must exist before these two calls configure it.
        ActivityInfo.ProcessProject(superTooltip, CType(TemplateProvider.ProcessProject(40684), eTooltipColor))
        ViewDesigner.ProcessProject(superTooltip, ServerToken.DeployPackage(AspectResolver.ProcessProject(41006)))

        ' Now stuff data into tables
        If lastCaption IsNot Nothing Then
            ' Each level of the chain is checked before the next is read. If any link is Nothing,
            ' no grid or tree is touched, and only the last assignment of the constructor runs.
            If lastCaption.ProcessProject IsNot Nothing Then
                If lastCaption.ProcessProject.ProcessProject IsNot Nothing Then
                    ' Each section below is guarded separately, so a section that is Nothing does
                    ' not stop the ones after it.
                    With lastCaption.ProcessProject.ProcessProject
                        ' Setting up the Table
                        RegistryServiceRegistryOptions.ProcessProject(scriptRows)
                        ' When .brj is Nothing, neither grid call after the loop runs, so the grid
                        ' keeps whatever it held before. The list call above still runs on every
                        ' path.
                        If .brj IsNot Nothing Then
                            ' The loop is bounded by the length of .brj.lastCaption, but the same
                            ' i also indexes .brj.firstOutput and .brj.firstGenerator. Both must
                            ' hold at least as many elements, or the read fails partway and the
                            ' grid stays unfilled.
                            For i As Integer = TemplateProvider.ProcessProject(40692) To OptionsDesigner.ProcessProject(.brj.lastCaption) - TemplateProvider.ProcessProject(40688) Step TemplateProvider.ProcessProject(40760)
                                Dim r As New DataGridViewRow()
                                ControlList.ProcessProject(r, i)
                                ' New cell objects are created for every row, because a
                                ' DataGridViewCell instance can belong to only one row.
                                Dim b1 As New DataGridViewTextBoxCell()
                                Dim b2 As New DataGridViewIntegerInputCell()
                                Dim b3 As New DataGridViewDateTimeInputCell()
                                Dim b4 As New DataGridViewDoubleInputCell()
                                ' The label number is i plus an offset, so the number shown need
                                ' not equal the index used to read the data.
                                NetworkResolver.ProcessProject(b1, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(41063)), SymbolResolver.ProcessProject(i + TemplateProvider.ProcessProject(40696))))
                                NetworkResolver.ProcessProject(b2, PathService.ProcessProject(.brj.lastCaption, i))
                                Dim scriptTime As TimeSpan = ProjectTreeRegistryOptions.ProcessProject(PathService.ProcessProject(.brj.firstOutput, i))
                                ' The array's slots are filled one by one and then combined in
                                ' slot order. Each slot written below must exist in the array, and
                                ' any slot left unassigned stays Nothing.
                                Dim timeParts As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(40700))
                                timeParts(TemplateProvider.ProcessProject(40704)) = SymbolResolver.ProcessProject(ControlHelperRegistryOptions.ProcessProject(scriptTime))
                                ' The same separator value is used at this slot and two slots
                                ' later. A different one closes the sequence before the last
                                ' component.
                                timeParts(TemplateProvider.ProcessProject(40708)) = AspectResolver.ProcessProject(41003)
                                timeParts(TemplateProvider.ProcessProject(40712)) = SymbolResolver.ProcessProject(EmulatorScopeRegistryOptions.ProcessProject(scriptTime))
                                timeParts(TemplateProvider.ProcessProject(40716)) = AspectResolver.ProcessProject(41003)
                                timeParts(TemplateProvider.ProcessProject(40720)) = SymbolResolver.ProcessProject(SelectionContextRegistryOptions.ProcessProject(scriptTime))
                                timeParts(TemplateProvider.ProcessProject(40724)) = AspectResolver.ProcessProject(3865)
                                ' The final component goes through a different conversion from the
                                ' three before it, so its text form is produced separately.
                                timeParts(TemplateProvider.ProcessProject(40728)) = PcitureCollection.ProcessProject(MenuItemRegistryOptions.ProcessProject(scriptTime))
                                NetworkResolver.ProcessProject(b3, PathType.ProcessProject(timeParts))
                                ' VB's "/" always divides in floating point, so an integral source
                                ' value is not truncated. A zero divisor gives Infinity or NaN
                                ' here rather than an exception.
                                NetworkResolver.ProcessProject(b4, PathService.ProcessProject(.brj.firstGenerator, i) / TemplateProvider.cga(40732))
                                Dim rowCells As DataGridViewCellCollection = TextFileSet.ProcessProject(r)
                                ' The array receives exactly four cells in fixed positions. These
                                ' positions must match the grid's column order, because cells are
                                ' matched to columns by position.
                                Dim cellArray As DataGridViewCell() = ActivatorLoaderSelectionSite.ProcessProject(TemplateProvider.ProcessProject(40740))
                                cellArray(TemplateProvider.ProcessProject(40744)) = b1
                                cellArray(TemplateProvider.ProcessProject(40748)) = b2
                                cellArray(TemplateProvider.ProcessProject(40752)) = b3
                                cellArray(TemplateProvider.ProcessProject(40756)) = b4
                                SymbolStack.ProcessProject(rowCells, cellArray)
                                PartitionSet.ProcessProject(scriptRows, r)
                                ' This runs once per iteration, after the row is queued in the
                                ' list and before the next index is read.
                                ServerToken.cis()
                            Next
                            ' Finishing up
                            ComponentQueue.ProcessProject(SelectionOptions.ProcessProject(RegistryQueueRegistryOptions.ProcessProject(Me)))
                            ' The rows go to the grid in one call after the loop instead of one at
                            ' a time inside it. The call before this one runs on the same grid
                            ' first, so the two calls must keep this order.
                            Toolbar.ProcessProject(SelectionOptions.ProcessProject(RegistryQueueRegistryOptions.ProcessProject(Me)), ConfigConverter.ProcessProject(scriptRows))
                        End If

                        RegistryServiceRegistryOptions.ProcessProject(comboRows)
                        ' When .bsw is Nothing, the second grid's calls are skipped, and the list
                        ' call above has still run.
                        If .bsw IsNot Nothing Then
                            For i As Integer = TemplateProvider.ProcessProject(40768) To EditorLayoutRegistryOptions.ProcessProject(.bsw) - TemplateProvider.ProcessProject(40764) Step TemplateProvider.ProcessProject(40792)
                                Dim r As New DataGridViewRow()
                                ControlList.ProcessProject(r, i)
                                Dim nameCell As New DataGridViewTextBoxCell()
                                Dim firstCombo As New DataGridViewComboBoxExCell()
                                Dim secondCombo As New DataGridViewComboBoxExCell()
                                NetworkResolver.ProcessProject(nameCell, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(41088)), SymbolResolver.ProcessProject(i + TemplateProvider.ProcessProject(40772))))
                                ' Element i is fetched again for each combo cell. Both cells read
                                ' from the same element, one from each of its two members.
                                NetworkResolver.ProcessProject(firstCombo, TemplateEventArgsRegistryOptions.ProcessProject(GroupStreamRegistryOptions.ProcessProject(.bsw, i).firstGenerator))
                                NetworkResolver.ProcessProject(secondCombo, TemplateEventArgsRegistryOptions.ProcessProject(GroupStreamRegistryOptions.ProcessProject(.bsw, i).lastCaption))
                                Dim rowCells As DataGridViewCellCollection = TextFileSet.ProcessProject(r)
                                Dim cellArray As DataGridViewCell() = ActivatorLoaderSelectionSite.ProcessProject(TemplateProvider.ProcessProject(40776))
                                cellArray(TemplateProvider.ProcessProject(40780)) = nameCell
                                cellArray(TemplateProvider.ProcessProject(40784)) = firstCombo
                                cellArray(TemplateProvider.ProcessProject(40788)) = secondCombo
                                SymbolStack.ProcessProject(rowCells, cellArray)
                                PartitionSet.ProcessProject(comboRows, r)
                                ServerToken.cis()
                            Next
                            ComponentQueue.ProcessProject(SelectionOptions.ProcessProject(NodeLoaderRegistryOptions.ProcessProject(Me)))
                            Toolbar.ProcessProject(SelectionOptions.ProcessProject(NodeLoaderRegistryOptions.ProcessProject(Me)), ConfigConverter.ProcessProject(comboRows))
                        End If

                        DiskSettings.ProcessProject(groupNodes)
                        If .bsr IsNot Nothing Then
                            ' The summary node is added before the loop, so it always comes first
                            ' in the tree, ahead of the per-index nodes.
                            ToolbarEditor.ProcessProject(groupNodes, New EditorOptions(AspectResolver.ProcessProject(41121), .bsr.lastCaption, TemplateProvider.ProcessProject(40796), TemplateProvider.ProcessProject(40800)).cla())
                            For i As Integer = TemplateProvider.ProcessProject(40808) To ActionAttributeRegistryOptions.ProcessProject(.bsr.panes) - TemplateProvider.ProcessProject(40804) Step TemplateProvider.ProcessProject(40840)
                                Dim node As New Node()
                                ConnectionOptions.ProcessProject(node, i)
                                SolutionEditor.ProcessProject(node, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(41154)), SymbolResolver.ProcessProject(i + TemplateProvider.ProcessProject(40812))))
                                ' Element i of .bsr.panes is fetched once for each child, and each
                                ' child reads a different member of it.
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(41179), LineAttributeRegistryOptions.ProcessProject(.bsr.panes, i).firstOutput, TemplateProvider.ProcessProject(40816), TemplateProvider.ProcessProject(40820)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(41212), LineAttributeRegistryOptions.ProcessProject(.bsr.panes, i).lastCaption, TemplateProvider.ProcessProject(40824), TemplateProvider.ProcessProject(40828)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(41253), LineAttributeRegistryOptions.ProcessProject(.bsr.panes, i).firstGenerator, TemplateProvider.ProcessProject(40832), TemplateProvider.ProcessProject(40836)).cla())
                                ToolbarEditor.ProcessProject(groupNodes, node)
                                ServerToken.cis()
                            Next
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(EmulatorStreamRegistryOptions.ProcessProject(Me)))
                            ' The tree receives the whole node list in one call after the loop.
                            ' The call before it on the same tree must run first.
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(EmulatorStreamRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(groupNodes))
                        End If

                        DiskSettings.ProcessProject(listNodes)
                        If .brn IsNot Nothing Then
                            ' This tree holds one summary node followed by two parent nodes. Each
                            ' parent is added to the list only after its loop has attached all of
                            ' its children.
                            ToolbarEditor.ProcessProject(listNodes, New EditorOptions(AspectResolver.ProcessProject(41278), .brn.bzf, TemplateProvider.ProcessProject(40844), TemplateProvider.ProcessProject(40848)).cla())
                            Dim firstNode As New Node()
                            ' Both parents get fixed values here rather than a loop index, since
                            ' they do not stand for a single element.
                            ConnectionOptions.ProcessProject(firstNode, TemplateProvider.ProcessProject(40852))
                            SolutionEditor.ProcessProject(firstNode, ServerToken.DeployPackage(AspectResolver.ProcessProject(41327)))
                            For i As Integer = TemplateProvider.ProcessProject(40860) To OptionsDesigner.ProcessProject(.brn.lastCaption) - TemplateProvider.ProcessProject(40856) Step TemplateProvider.ProcessProject(40872)
                                ' Labels in this tree use i with no offset, unlike the script
                                ' grid, so the number shown is the index itself.
                                ViewProvider.ProcessProject(FileToken.ProcessProject(firstNode), New EditorOptions(ServerToken.CloneTreeNode(AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(41384)), SymbolResolver.ProcessProject(i))), PathService.ProcessProject(.brn.lastCaption, i), TemplateProvider.ProcessProject(40864), TemplateProvider.ProcessProject(40868)).cla())
                                ServerToken.cis()
                            Next
                            ToolbarEditor.ProcessProject(listNodes, firstNode)
                            Dim secondNode As New Node()
                            ConnectionOptions.ProcessProject(secondNode, TemplateProvider.ProcessProject(40876))
                            SolutionEditor.ProcessProject(secondNode, ServerToken.DeployPackage(AspectResolver.ProcessProject(41425)))
                            ' The second parent's loop is bounded by .brn.bze and indexes only
                            ' that collection.
                            For i As Integer = TemplateProvider.ProcessProject(40884) To DockingPaneResolverRegistryOptions.ProcessProject(.brn.bze) - TemplateProvider.ProcessProject(40880) Step TemplateProvider.ProcessProject(40888)
                                ' This overload takes only a label and a value, without the two
                                ' extra arguments the other children pass.
                                ViewProvider.ProcessProject(FileToken.ProcessProject(secondNode), New EditorOptions(ServerToken.CloneTreeNode(AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(41506)), SymbolResolver.ProcessProject(i))), ProcessLoaderRegistryOptions.ProcessProject(.brn.bze, i)).cla())
                                ServerToken.cis()
                            Next
                            ToolbarEditor.ProcessProject(listNodes, secondNode)
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(PageServiceRegistryOptions.ProcessProject(Me)))
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(PageServiceRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(listNodes))
                        End If

                        DiskSettings.ProcessProject(entryNodes)
                        If .brr IsNot Nothing Then
                            For i As Integer = TemplateProvider.ProcessProject(40896) To DialogScopeRegistryOptions.ProcessProject(.brr.lastCaption) - TemplateProvider.ProcessProject(40892) Step TemplateProvider.ProcessProject(40944)
                                ' Entries can be Nothing, and those indexes get no node. The node
                                ' receives i rather than a running count, so skipped entries leave
                                ' gaps while each node stays tied to its source index.
                                Dim entry As Emulator.PartitionConverter.PluginCollection.IconTree = DeviceProviderRegistryOptions.ProcessProject(.brr.lastCaption, i)
                                If entry IsNot Nothing Then
                                    Dim node As New Node()
                                    ConnectionOptions.ProcessProject(node, i)
                                    SolutionEditor.ProcessProject(node, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(41547)), SymbolResolver.ProcessProject(i)))
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(12585), entry.lastCaption, TemplateProvider.ProcessProject(40900), TemplateProvider.ProcessProject(40904)).cla())
                                    ' The options object is kept in a variable so that two
                                    ' settings can be applied to it before cla() is called.
                                    ' Calling cla() first would build the child before those
                                    ' settings were made.
                                    Dim options As New EditorOptions(AspectResolver.ProcessProject(41564), entry.cel)
                                    MemoryInvoker.ProcessProject(NetworkInfoRegistryOptions.ProcessProject(options), ServerToken.DeployPackage(AspectResolver.ProcessProject(41589)))
                                    NodeType.ProcessProject(NetworkInfoRegistryOptions.ProcessProject(options), ServerToken.DeployPackage(AspectResolver.ProcessProject(41614)))
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), options.cla())
                                    ' entry.cek is read at three fixed indexes, so every
                                    ' non-Nothing entry must hold at least that many values. The
                                    ' extra arguments come from cfz instead of ProcessProject,
                                    ' which picks a different overload.
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(11228), entry.cek(TemplateProvider.ProcessProject(40908)), TemplateProvider.cfz(40912), TemplateProvider.cfz(40916)).cla())
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(11261), entry.cek(TemplateProvider.ProcessProject(40920)), TemplateProvider.cfz(40924), TemplateProvider.cfz(40928)).cla())
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(11294), entry.cek(TemplateProvider.ProcessProject(40932)), TemplateProvider.cfz(40936), TemplateProvider.cfz(40940)).cla())
                                    ToolbarEditor.ProcessProject(entryNodes, node)
                                End If
                                ' This sits outside the null check, so it also runs for indexes
                                ' whose entry is Nothing.
                                ServerToken.cis()
                            Next
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(MemoryTypeRegistryOptions.ProcessProject(Me)))
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(MemoryTypeRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(entryNodes))
                        End If

                        DiskSettings.ProcessProject(itemNodes)
                        If .bsc IsNot Nothing Then
                            For i As Integer = TemplateProvider.ProcessProject(40952) To StreamProviderRegistryOptions.ProcessProject(.bsc.lastCaption) - TemplateProvider.ProcessProject(40948) Step TemplateProvider.ProcessProject(40964)
                                Dim entry As Emulator.PartitionConverter.ConditionDesigner.DialogEditor = QueueProviderRegistryOptions.ProcessProject(.bsc.lastCaption, i)
                                ' As in the tree above, Nothing entries are skipped and the node
                                ' keeps its source index, so gaps are possible.
                                If entry IsNot Nothing Then
                                    Dim node As New Node()
                                    ConnectionOptions.ProcessProject(node, i)
                                    SolutionEditor.ProcessProject(node, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(41639)), SymbolResolver.ProcessProject(i)))
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(41656), entry.cen, TemplateProvider.ProcessProject(40956), TemplateProvider.ProcessProject(40960)).cla())
                                    ' These three children use the two-argument overload, unlike
                                    ' the first child, which passes the two extra arguments.
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(41689), entry.lastCaption).cla())
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(41722), entry.firstOutput).cla())
                                    ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(41795), entry.firstGenerator).cla())
                                    ToolbarEditor.ProcessProject(itemNodes, node)
                                End If
                                ServerToken.cis()
                            Next
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(AspectDesignerRegistryOptions.ProcessProject(Me)))
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(AspectDesignerRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(itemNodes))
                        End If

                        DiskSettings.ProcessProject(detailNodes)
                        If .bsk IsNot Nothing Then
                            ' Five summary nodes are added before the loop, so they always come
                            ' first in this tree, ahead of the per-index nodes.
                            ToolbarEditor.ProcessProject(detailNodes, New EditorOptions(AspectResolver.ProcessProject(41820), .bsk.cam, TemplateProvider.ProcessProject(40968), TemplateProvider.ProcessProject(40972)).cla())
                            ToolbarEditor.ProcessProject(detailNodes, New EditorOptions(AspectResolver.ProcessProject(41853), .bsk.propStoreAvailable, TemplateProvider.ProcessProject(40976), TemplateProvider.ProcessProject(40980)).cla())
                            ToolbarEditor.ProcessProject(detailNodes, New EditorOptions(AspectResolver.ProcessProject(41926), .bsk.firstOutput, TemplateProvider.ProcessProject(40984), TemplateProvider.ProcessProject(40988)).cla())
                            ToolbarEditor.ProcessProject(detailNodes, New EditorOptions(AspectResolver.ProcessProject(41967), .bsk.wrapperMap, TemplateProvider.ProcessProject(40992), TemplateProvider.ProcessProject(40996)).cla())
                            ToolbarEditor.ProcessProject(detailNodes, New EditorOptions(AspectResolver.ProcessProject(42016), .bsk.can, TemplateProvider.ProcessProject(41000), TemplateProvider.ProcessProject(41004)).cla())
                            ' The loop is bounded by .bsk.lastCaption, and the same i indexes
                            ' .bsk.firstGenerator, which must be at least as long.
                            For i As Integer = TemplateProvider.ProcessProject(41012) To OptionsDesigner.ProcessProject(.bsk.lastCaption) - TemplateProvider.ProcessProject(41008) Step TemplateProvider.ProcessProject(41032)
                                Dim node As New Node()
                                ConnectionOptions.ProcessProject(node, i)
                                ' This label uses the same format as the script grid, but with i
                                ' unshifted.
                                SolutionEditor.ProcessProject(node, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(41063)), SymbolResolver.ProcessProject(i)))
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(42065), PathService.ProcessProject(.bsk.lastCaption, i), TemplateProvider.ProcessProject(41016), TemplateProvider.ProcessProject(41020)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(42106), PathService.ProcessProject(.bsk.firstGenerator, i), TemplateProvider.ProcessProject(41024), TemplateProvider.ProcessProject(41028)).cla())
                                ToolbarEditor.ProcessProject(detailNodes, node)
                                ServerToken.cis()
                            Next
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(DriveStreamRegistryOptions.ProcessProject(Me)))
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(DriveStreamRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(detailNodes))
                        End If

                        DiskSettings.ProcessProject(valueNodes)
                        If .bsh IsNot Nothing Then
                            ' This tree has no loop. It shows only fixed members of .bsh, and all
                            ' of them are added in this order.
                            ToolbarEditor.ProcessProject(valueNodes, New EditorOptions(AspectResolver.ProcessProject(12585), .bsh.firstGenerator, TemplateProvider.ProcessProject(41036), TemplateProvider.ProcessProject(41040)).cla())
                            ToolbarEditor.ProcessProject(valueNodes, New EditorOptions(AspectResolver.ProcessProject(42155), .bsh.firstOutput, TemplateProvider.ProcessProject(41044), TemplateProvider.ProcessProject(41048)).cla())
                            ToolbarEditor.ProcessProject(valueNodes, New EditorOptions(AspectResolver.ProcessProject(42180), .bsh.lastCaption, TemplateProvider.ProcessProject(41052), TemplateProvider.ProcessProject(41056)).cla())
                            ' The stored value is divided in floating point, then converted before
                            ' display. The two extra arguments go through the same conversion, so
                            ' all three values share one type.
                            ToolbarEditor.ProcessProject(valueNodes, New EditorOptions(AspectResolver.ProcessProject(42229), PluginProvider.ProcessProject(AssemblySettings.ProcessProject(.bsh.propStoreAvailable / TemplateProvider.cga(41060))), PluginProvider.ProcessProject(PcitureCollection.ProcessProject(TemplateProvider.ProcessProject(41068))), PluginProvider.ProcessProject(AssemblySettings.ProcessProject(TemplateProvider.cga(41072)))).cla())
                            ToolbarEditor.ProcessProject(valueNodes, New EditorOptions(AspectResolver.ProcessProject(42262), PluginProvider.ProcessProject(AssemblySettings.ProcessProject(.bsh.wrapperMap / TemplateProvider.cga(41080))), PluginProvider.ProcessProject(PcitureCollection.ProcessProject(TemplateProvider.ProcessProject(41088))), PluginProvider.ProcessProject(AssemblySettings.ProcessProject(TemplateProvider.cga(41092)))).cla())
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(PluginSiteRegistryOptions.ProcessProject(Me)))
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(PluginSiteRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(valueNodes))
                        End If

                        DiskSettings.ProcessProject(recordNodes)
                        If .bsg IsNot Nothing Then
                            ' The first summary node uses the two-argument overload, and the
                            ' second passes the extra arguments.
                            ToolbarEditor.ProcessProject(recordNodes, New EditorOptions(AspectResolver.ProcessProject(42295), .bsg.caj).cla())
                            ToolbarEditor.ProcessProject(recordNodes, New EditorOptions(AspectResolver.ProcessProject(42360), .bsg.cai, TemplateProvider.ProcessProject(41100), TemplateProvider.ProcessProject(41104)).cla())
                            ' The loop is bounded by .bsg.lastCaption, and .bsg.firstGenerator and
                            ' .bsg.firstOutput are read with the same i, so both must be at least
                            ' as long.
                            For i As Integer = TemplateProvider.ProcessProject(41112) To OptionsDesigner.ProcessProject(.bsg.lastCaption) - TemplateProvider.ProcessProject(41108) Step TemplateProvider.ProcessProject(41140)
                                Dim node As New Node()
                                ConnectionOptions.ProcessProject(node, i)
                                SolutionEditor.ProcessProject(node, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(42417)), SymbolResolver.ProcessProject(i)))
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(12585), PathService.ProcessProject(.bsg.lastCaption, i), TemplateProvider.ProcessProject(41116), TemplateProvider.ProcessProject(41120)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(42434), PathService.ProcessProject(.bsg.firstGenerator, i), TemplateProvider.ProcessProject(41124), TemplateProvider.ProcessProject(41128)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(42451), PathService.ProcessProject(.bsg.firstOutput, i), TemplateProvider.ProcessProject(41132), TemplateProvider.ProcessProject(41136)).cla())
                                ToolbarEditor.ProcessProject(recordNodes, node)
                                ServerToken.cis()
                            Next
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(PluginSettingsRegistryOptions.ProcessProject(Me)))
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(PluginSettingsRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(recordNodes))
                        End If

                        DiskSettings.ProcessProject(propertyNodes)
                        If .bse IsNot Nothing Then
                            ' Seven summary nodes are added in fixed order before the per-index
                            ' nodes.
                            ToolbarEditor.ProcessProject(propertyNodes, New EditorOptions(AspectResolver.ProcessProject(42492), .bse.propStoreAvailable, TemplateProvider.ProcessProject(41144), TemplateProvider.ProcessProject(41148)).cla())
                            ToolbarEditor.ProcessProject(propertyNodes, New EditorOptions(AspectResolver.ProcessProject(42533), .bse.cah, TemplateProvider.ProcessProject(41152), TemplateProvider.ProcessProject(41156)).cla())
                            ToolbarEditor.ProcessProject(propertyNodes, New EditorOptions(AspectResolver.ProcessProject(42574), .bse.firstGenerator, TemplateProvider.ProcessProject(41160), TemplateProvider.ProcessProject(41164)).cla())
                            ToolbarEditor.ProcessProject(propertyNodes, New EditorOptions(AspectResolver.ProcessProject(42631), .bse.firstOutput, TemplateProvider.ProcessProject(41168), TemplateProvider.ProcessProject(41172)).cla())
                            ToolbarEditor.ProcessProject(propertyNodes, New EditorOptions(AspectResolver.ProcessProject(42360), .bse.lastCaption, TemplateProvider.ProcessProject(41176), TemplateProvider.ProcessProject(41180)).cla())
                            ToolbarEditor.ProcessProject(propertyNodes, New EditorOptions(AspectResolver.ProcessProject(42688), .bse.caf, TemplateProvider.ProcessProject(41184), TemplateProvider.ProcessProject(41188)).cla())
                            ToolbarEditor.ProcessProject(propertyNodes, New EditorOptions(AspectResolver.ProcessProject(42769), .bse.cag, TemplateProvider.ProcessProject(41192), TemplateProvider.ProcessProject(41196)).cla())
                            ' The loop is bounded by .bse.cae, but each node also reads .bse.cac,
                            ' .bse.cab, .bse.caa, .bse.parentQuery, .bse.cad, .bse.wrapperMap and
                            ' .bse.lineDisposed at index i. Every one of them must hold at least
                            ' as many elements, or the loop fails partway through.
                            For i As Integer = TemplateProvider.ProcessProject(41204) To DockingPaneResolverRegistryOptions.ProcessProject(.bse.cae) - TemplateProvider.ProcessProject(41200) Step TemplateProvider.ProcessProject(41264)
                                Dim node As New Node()
                                ConnectionOptions.ProcessProject(node, i)
                                SolutionEditor.ProcessProject(node, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(42858)), SymbolResolver.ProcessProject(i)))
                                ' The first child reads .bse.cae with a different accessor and
                                ' uses the two-argument overload, while the rest read the parallel
                                ' collections with the four-argument form.
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(42875), ProcessLoaderRegistryOptions.ProcessProject(.bse.cae, i)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(42924), PathService.ProcessProject(.bse.cac, i), TemplateProvider.ProcessProject(41208), TemplateProvider.ProcessProject(41212)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(42973), PathService.ProcessProject(.bse.cab, i), TemplateProvider.ProcessProject(41216), TemplateProvider.ProcessProject(41220)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(42434), PathService.ProcessProject(.bse.caa, i), TemplateProvider.ProcessProject(41224), TemplateProvider.ProcessProject(41228)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43014), PathService.ProcessProject(.bse.parentQuery, i), TemplateProvider.ProcessProject(41232), TemplateProvider.ProcessProject(41236)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43103), PathService.ProcessProject(.bse.cad, i), TemplateProvider.ProcessProject(41240), TemplateProvider.ProcessProject(41244)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43144), PathService.ProcessProject(.bse.wrapperMap, i), TemplateProvider.ProcessProject(41248), TemplateProvider.ProcessProject(41252)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43201), PathService.ProcessProject(.bse.lineDisposed, i), TemplateProvider.ProcessProject(41256), TemplateProvider.ProcessProject(41260)).cla())
                                ToolbarEditor.ProcessProject(propertyNodes, node)
                                ServerToken.cis()
                            Next
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(ActivityLoaderRegistryOptions.ProcessProject(Me)))
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(ActivityLoaderRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(propertyNodes))
                        End If

                        DiskSettings.ProcessProject(elementNodes)
                        If .brz IsNot Nothing Then
                            ' Element i is fetched afresh for each of the seven children. Every
                            ' child reads one member of that same element, so the children of a
                            ' node always describe a single element.
                            For i As Integer = TemplateProvider.ProcessProject(41272) To ClientFactoryRegistryOptions.ProcessProject(.brz.lastCaption) - TemplateProvider.ProcessProject(41268) Step TemplateProvider.ProcessProject(41344)
                                Dim node As New Node()
                                ConnectionOptions.ProcessProject(node, i)
                                SolutionEditor.ProcessProject(node, AddinInfo.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(43266)), SymbolResolver.ProcessProject(i)))
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43283), SolutionResolverRegistryOptions.ProcessProject(.brz.lastCaption, i).wrapperMap, TemplateProvider.ProcessProject(41276), TemplateProvider.ProcessProject(41280)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43316), SolutionResolverRegistryOptions.ProcessProject(.brz.lastCaption, i).lineDisposed, TemplateProvider.ProcessProject(41284), TemplateProvider.ProcessProject(41288)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43349), SolutionResolverRegistryOptions.ProcessProject(.brz.lastCaption, i).parentQuery, TemplateProvider.ProcessProject(41292), TemplateProvider.ProcessProject(41296)).cla())
                                ' This member is divided in floating point and then converted, in
                                ' the same way as the derived values in the tree filled from .bsh.
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43382), PluginProvider.ProcessProject(AssemblySettings.ProcessProject(SolutionResolverRegistryOptions.ProcessProject(.brz.lastCaption, i).propStoreAvailable / TemplateProvider.cga(41300))), PluginProvider.ProcessProject(PcitureCollection.ProcessProject(TemplateProvider.ProcessProject(41308))), PluginProvider.ProcessProject(AssemblySettings.ProcessProject(TemplateProvider.cga(41312)))).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43431), SolutionResolverRegistryOptions.ProcessProject(.brz.lastCaption, i).firstOutput, TemplateProvider.ProcessProject(41320), TemplateProvider.ProcessProject(41324)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43464), SolutionResolverRegistryOptions.ProcessProject(.brz.lastCaption, i).firstGenerator, TemplateProvider.ProcessProject(41328), TemplateProvider.ProcessProject(41332)).cla())
                                ViewProvider.ProcessProject(FileToken.ProcessProject(node), New EditorOptions(AspectResolver.ProcessProject(43513), SolutionResolverRegistryOptions.ProcessProject(.brz.lastCaption, i).lastCaption, TemplateProvider.ProcessProject(41336), TemplateProvider.ProcessProject(41340)).cla())
                                ' Unlike the entry and item trees, this tree has no null check on
                                ' the element. A Nothing element at any index fails on the first
                                ' member read.
                                ToolbarEditor.ProcessProject(elementNodes, node)
                                ServerToken.cis()
                            Next
                            DatabaseProvider.ProcessProject(SolutionConverter.ProcessProject(MenuItemManagerRegistryOptions.ProcessProject(Me)))
                            ' This tree is filled last. If an earlier section throws, it stays
                            ' unfilled, and the final assignment of the constructor does not run.
                            LineCollection.ProcessProject(SolutionConverter.ProcessProject(MenuItemManagerRegistryOptions.ProcessProject(Me)), FileSerializer.ProcessProject(elementNodes))
                        End If
                    End With
                End If
            End If
        End If


        ' Done
        yx = lastCaption
        zb = groupNodes : zc = listNodes : zd = entryNodes : ze = itemNodes : zf = detailNodes
        zg = valueNodes : zh = recordNodes : zi = propertyNodes : zj = elementNodes
        servFirstVirtualBlockDataRow = scriptRows : legSecondVirtualBlockDataRow = comboRows
        namIntValueTypeNode3 = groupNodes : indHashValueTypeNode4 = listNodes : resHashValueTypeNode6 = entryNodes
        dictionaryUnknownDataNode7 = itemNodes : enumSelectionsValueTypeNode10 = detailNodes : enumSelectionsValueTypeNode6 = valueNodes
        floatSettingsTreeNode17 = recordNodes : floatSettingsCheckableTreeNode26 = propertyNodes : floatSettingsCheckableTreeNode15 = elementNodes
        ChangeContext = lastCaption
    End Sub
End Class
