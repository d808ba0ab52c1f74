' Builds the designer's editing views from a RegistryQueue passed to the constructor. The
' constructor goes down two levels of ProcessProject from that argument. For each of eleven
' members of the inner object that is not Nothing, it fills a list of grid rows or tree nodes,
' then replaces the matching DataGridView or AdvTree contents with that list. Tree leaves come
' from EditorOptions objects that cla turns into nodes. After filling, the argument and every list
' are stored into further fields, which then share the same list instances the views were filled
' from.
Imports System.ComponentModel
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public NotInheritable Class AspectDesigner
    Inherits UserControl
    ''' <summary>
    ''' Assigned the constructor argument only as the constructor's last statement, whether or not
    ''' that argument is Nothing.
    ''' </summary>
    Dim ChangeContext As RegistryQueue = Nothing
    ''' <summary>
    ''' Built in the constructor: its colour is cast from a numeric lookup to eTooltipColor and its
    ''' body text is passed through DeployPackage.
    ''' </summary>
    Dim superTooltip As SuperTooltipInfo = Nothing
    ''' <summary>
    ''' Row lists for the two grids: scriptRows feeds DataGridView_FiveFingerFillet and comboRows
    ''' feeds DataGridView_Activities.
    ''' </summary>
    Dim scriptRows As New List(Of DataGridViewRow)
    Dim comboRows As New List(Of DataGridViewRow)
    ''' <summary>
    ''' Node lists for the trees, one list per AdvTree. Each list is cleared and refilled by a
    ''' single section of the constructor.
    ''' </summary>
    Dim groupNodes As New List(Of Node)
    Dim listNodes As New List(Of Node)
    Dim entryNodes As New List(Of Node)
    Dim itemNodes As New List(Of Node)
    Dim detailNodes As New List(Of Node)
    Dim valueNodes As New List(Of Node)
    Dim recordNodes As New List(Of Node)
    Dim propertyNodes As New List(Of Node)
    Dim elementNodes As New List(Of Node)

    ''' <summary>
    ''' Fills every view from lastCaption. An exception from any read inside the sections leaves the
    ''' constructor at once, so none of the closing field assignments happen.
    ''' </summary>
    Public Sub New(ByVal lastCaption As RegistryQueue)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.

        ' Define SuperTooltip
        superTooltip = New SuperTooltipInfo()
        ' CType converts the looked-up number to the enum without a range check, so a number with
        ' no matching eTooltipColor member still converts without error.
        superTooltip.Color = CType(TemplateProvider.ProcessProject(40684), eTooltipColor)
        superTooltip.BodyText = ServerToken.DeployPackage(AspectResolver.ProcessProject(41006))

        ' Now stuff data into tables
        If lastCaption IsNot Nothing Then
            ' Each level is tested before the next is read. A Nothing at any level skips all
            ' eleven sections, so the lists stay empty and the controls keep their designer
            ' contents. The closing assignments still run.
            If lastCaption.ProcessProject IsNot Nothing Then
                If lastCaption.ProcessProject.ProcessProject IsNot Nothing Then
                    ' Inside this block a leading dot refers to the object two ProcessProject
                    ' levels below the argument, evaluated once for the whole block.
                    With lastCaption.ProcessProject.ProcessProject
                        ' Setting up the Table
                        scriptRows.Clear()
                        ' Loop bounds and step all come from lookups, with the end measured from
                        ' brj.lastCaption's Count. brj.firstOutput and brj.firstGenerator are read
                        ' at the same index, so each must have an element at every index the loop
                        ' reaches.
                        If .brj IsNot Nothing Then
                            For i As Integer = TemplateProvider.ProcessProject(40692) To .brj.lastCaption.Count - TemplateProvider.ProcessProject(40688) Step TemplateProvider.ProcessProject(40760)
                                Dim r As New DataGridViewRow()
                                ' Tag keeps the source index i, so the row stays linked to its
                                ' element independent of its display position.
                                r.Tag = i
                                Dim b1 As New DataGridViewTextBoxCell()
                                Dim b2 As New DataGridViewIntegerInputCell()
                                Dim b3 As New DataGridViewDateTimeInputCell()
                                Dim b4 As New DataGridViewDoubleInputCell()
                                ' The label is a looked-up prefix followed by the index shifted by
                                ' another lookup. Several tree sections below append i unshifted.
                                b1.Value = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(41063)), CStr(i + TemplateProvider.ProcessProject(40696)))
                                b2.Value = .brj.lastCaption(i)
                                ' FromSeconds takes a Double, so fractional seconds survive into
                                ' Milliseconds: for 3725.5 the parts are 1 hour, 2 minutes, 5
                                ' seconds and 500 milliseconds.
                                Dim scriptTime As TimeSpan = TimeSpan.FromSeconds(.brj.firstOutput(i))
                                ' Both the array length and each slot index come from lookups, and
                                ' a slot index at or past the length throws
                                ' IndexOutOfRangeException.
                                Dim timeParts As String() = New String(TemplateProvider.ProcessProject(40700) - 1) {}
                                ' TimeSpan.Hours is only the hours component, 0 to 23, so whole
                                ' days drop out: 90000 seconds shows 1 hour, not 25. CStr adds no
                                ' zero padding, so 5 minutes appears as 5.
                                timeParts(TemplateProvider.ProcessProject(40704)) = CStr(scriptTime.Hours)
                                timeParts(TemplateProvider.ProcessProject(40708)) = AspectResolver.ProcessProject(41003)
                                timeParts(TemplateProvider.ProcessProject(40712)) = CStr(scriptTime.Minutes)
                                timeParts(TemplateProvider.ProcessProject(40716)) = AspectResolver.ProcessProject(41003)
                                timeParts(TemplateProvider.ProcessProject(40720)) = CStr(scriptTime.Seconds)
                                timeParts(TemplateProvider.ProcessProject(40724)) = AspectResolver.ProcessProject(3865)
                                timeParts(TemplateProvider.ProcessProject(40728)) = scriptTime.Milliseconds.ToString()
                                ' String.Concat joins the slots in array order, so the text
                                ' follows the slot indices, not the order of the assignments
                                ' above. Any slot left unset is Nothing and contributes nothing.
                                b3.Value = String.Concat(timeParts)
                                ' Divided by a cga lookup. If firstGenerator is an integer type,
                                ' VB's / operator still yields a Double, so the fraction is kept.
                                b4.Value = .brj.firstGenerator(i) / TemplateProvider.cga(40732)
                                Dim rowCells As DataGridViewCellCollection = r.Cells
                                ' The cell array is sized and indexed by lookups. AddRange appends
                                ' the cells in array order, which decides the column each cell
                                ' lands in.
                                Dim cellArray As DataGridViewCell() = New DataGridViewCell(TemplateProvider.ProcessProject(40740) - 1) {}
                                cellArray(TemplateProvider.ProcessProject(40744)) = b1
                                cellArray(TemplateProvider.ProcessProject(40748)) = b2
                                cellArray(TemplateProvider.ProcessProject(40752)) = b3
                                cellArray(TemplateProvider.ProcessProject(40756)) = b4
                                rowCells.AddRange(cellArray)
                                scriptRows.Add(r)
                                ' Called once per loop pass here, after that pass's row or node is
                                ' built.
                                ServerToken.cis()
                            Next
                            ' Finishing up
                            Me.DataGridView_FiveFingerFillet.Rows.Clear()
                            ' Clear and AddRange both run after the loop. If building throws, the
                            ' grid keeps its old rows rather than being left empty or half filled.
                            Me.DataGridView_FiveFingerFillet.Rows.AddRange(scriptRows.ToArray())
                        End If

                        ' The list is cleared even when bsw is Nothing, so it never carries rows
                        ' from an earlier fill. The grid is only touched inside the If, a pattern
                        ' every section below repeats.
                        comboRows.Clear()
                        If .bsw IsNot Nothing Then
                            For i As Integer = TemplateProvider.ProcessProject(40768) To .bsw.Count - TemplateProvider.ProcessProject(40764) Step TemplateProvider.ProcessProject(40792)
                                Dim r As New DataGridViewRow()
                                r.Tag = i
                                Dim nameCell As New DataGridViewTextBoxCell()
                                Dim firstCombo As New DataGridViewComboBoxExCell()
                                Dim secondCombo As New DataGridViewComboBoxExCell()
                                nameCell.Value = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(41088)), CStr(i + TemplateProvider.ProcessProject(40772)))
                                ' Both combo values go in as strings via CStr, whatever the types
                                ' of firstGenerator and lastCaption are.
                                firstCombo.Value = CStr(.bsw(i).firstGenerator)
                                secondCombo.Value = CStr(.bsw(i).lastCaption)
                                Dim rowCells As DataGridViewCellCollection = r.Cells
                                Dim cellArray As DataGridViewCell() = New DataGridViewCell(TemplateProvider.ProcessProject(40776) - 1) {}
                                cellArray(TemplateProvider.ProcessProject(40780)) = nameCell
                                cellArray(TemplateProvider.ProcessProject(40784)) = firstCombo
                                cellArray(TemplateProvider.ProcessProject(40788)) = secondCombo
                                rowCells.AddRange(cellArray)
                                comboRows.Add(r)
                                ServerToken.cis()
                            Next
                            ' Replaced the same way as the first grid, only after comboRows is
                            ' complete.
                            Me.DataGridView_Activities.Rows.Clear()
                            Me.DataGridView_Activities.Rows.AddRange(comboRows.ToArray())
                        End If

                        groupNodes.Clear()
                        If .bsr IsNot Nothing Then
                            ' The first top-level node comes from bsr.lastCaption itself, and the
                            ' pane nodes follow it. Each EditorOptions gets a label lookup, the
                            ' value and two more lookups, and cla returns the Node that is stored.
                            groupNodes.Add(New EditorOptions(AspectResolver.ProcessProject(41121), .bsr.lastCaption, TemplateProvider.ProcessProject(40796), TemplateProvider.ProcessProject(40800)).cla())
                            ' The loop end is measured from panes.Count. Each pass builds a parent
                            ' node whose label carries the index shifted by a lookup, with three
                            ' leaf children.
                            For i As Integer = TemplateProvider.ProcessProject(40808) To .bsr.panes.Count - TemplateProvider.ProcessProject(40804) Step TemplateProvider.ProcessProject(40840)
                                Dim node As New Node()
                                node.Tag = i
                                node.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(41154)), CStr(i + TemplateProvider.ProcessProject(40812)))
                                ' Element i of .bsr.panes is fetched once for each child, and each
                                ' child reads a different member of it.
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(41179), .bsr.panes(i).firstOutput, TemplateProvider.ProcessProject(40816), TemplateProvider.ProcessProject(40820)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(41212), .bsr.panes(i).lastCaption, TemplateProvider.ProcessProject(40824), TemplateProvider.ProcessProject(40828)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(41253), .bsr.panes(i).firstGenerator, TemplateProvider.ProcessProject(40832), TemplateProvider.ProcessProject(40836)).cla())
                                groupNodes.Add(node)
                                ServerToken.cis()
                            Next
                            ' As with the grids, the tree is cleared and refilled only after its
                            ' node list is complete.
                            Me.AdvTree_Tutorials.Nodes.Clear()
                            Me.AdvTree_Tutorials.Nodes.AddRange(groupNodes.ToArray())
                        End If

                        listNodes.Clear()
                        If .brn IsNot Nothing Then
                            ' brn yields three top-level nodes: one for bzf, then a group with one
                            ' leaf per lastCaption element, then a group with one leaf per bze
                            ' element.
                            listNodes.Add(New EditorOptions(AspectResolver.ProcessProject(41278), .brn.bzf, TemplateProvider.ProcessProject(40844), TemplateProvider.ProcessProject(40848)).cla())
                            Dim firstNode As New Node()
                            ' Group Tags come from lookups rather than loop indexes, unlike the
                            ' per-element nodes in other sections.
                            firstNode.Tag = TemplateProvider.ProcessProject(40852)
                            firstNode.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(41327))
                            For i As Integer = TemplateProvider.ProcessProject(40860) To .brn.lastCaption.Count - TemplateProvider.ProcessProject(40856) Step TemplateProvider.ProcessProject(40872)
                                ' Each leaf label is a prefix plus the raw index, passed through
                                ' ServerToken.CloneTreeNode before EditorOptions receives it.
                                firstNode.Nodes.Add(New EditorOptions(ServerToken.CloneTreeNode(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(41384)), CStr(i))), .brn.lastCaption(i), TemplateProvider.ProcessProject(40864), TemplateProvider.ProcessProject(40868)).cla())
                                ServerToken.cis()
                            Next
                            listNodes.Add(firstNode)
                            Dim secondNode As New Node()
                            secondNode.Tag = TemplateProvider.ProcessProject(40876)
                            secondNode.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(41425))
                            For i As Integer = TemplateProvider.ProcessProject(40884) To .brn.bze.Count - TemplateProvider.ProcessProject(40880) Step TemplateProvider.ProcessProject(40888)
                                ' bze leaves use the two-argument EditorOptions constructor, with
                                ' no extra lookups after the value.
                                secondNode.Nodes.Add(New EditorOptions(ServerToken.CloneTreeNode(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(41506)), CStr(i))), .brn.bze(i)).cla())
                                ServerToken.cis()
                            Next
                            listNodes.Add(secondNode)
                            Me.AdvTree_Fishing.Nodes.Clear()
                            Me.AdvTree_Fishing.Nodes.AddRange(listNodes.ToArray())
                        End If

                        entryNodes.Clear()
                        If .brr IsNot Nothing Then
                            For i As Integer = TemplateProvider.ProcessProject(40896) To .brr.lastCaption.Count - TemplateProvider.ProcessProject(40892) Step TemplateProvider.ProcessProject(40944)
                                ' Elements may be Nothing, and such slots produce no node. Node
                                ' positions can therefore fall behind the indices, while Tag still
                                ' records the true index: with elements at 0 and 2 and slot 1
                                ' empty, two nodes are built, tagged 0 and 2.
                                Dim entry As Emulator.PartitionConverter.PluginCollection.IconTree = .brr.lastCaption(i)
                                If entry IsNot Nothing Then
                                    Dim node As New Node()
                                    node.Tag = i
                                    node.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(41547)), CStr(i))
                                    node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12585), entry.lastCaption, TemplateProvider.ProcessProject(40900), TemplateProvider.ProcessProject(40904)).cla())
                                    ' This editor is built in two steps: its Control_Bool captions
                                    ' are set on the instance before cla is called on it.
                                    Dim options As New EditorOptions(AspectResolver.ProcessProject(41564), entry.cel)
                                    options.Control_Bool.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(41589))
                                    options.Control_Bool.OnText = ServerToken.DeployPackage(AspectResolver.ProcessProject(41614))
                                    node.Nodes.Add(options.cla())
                                    ' These three leaves read entries of entry.cek at looked-up
                                    ' indexes. Their extra arguments come from cfz instead of
                                    ' ProcessProject.
                                    node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11228), entry.cek(TemplateProvider.ProcessProject(40908)), TemplateProvider.cfz(40912), TemplateProvider.cfz(40916)).cla())
                                    node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11261), entry.cek(TemplateProvider.ProcessProject(40920)), TemplateProvider.cfz(40924), TemplateProvider.cfz(40928)).cla())
                                    node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11294), entry.cek(TemplateProvider.ProcessProject(40932)), TemplateProvider.cfz(40936), TemplateProvider.cfz(40940)).cla())
                                    entryNodes.Add(node)
                                End If
                                ' Runs on every pass, including passes whose element was Nothing
                                ' and was skipped.
                                ServerToken.cis()
                            Next
                            Me.AdvTree_Trains.Nodes.Clear()
                            Me.AdvTree_Trains.Nodes.AddRange(entryNodes.ToArray())
                        End If

                        itemNodes.Clear()
                        If .bsc IsNot Nothing Then
                            For i As Integer = TemplateProvider.ProcessProject(40952) To .bsc.lastCaption.Count - TemplateProvider.ProcessProject(40948) Step TemplateProvider.ProcessProject(40964)
                                ' Uses the same skip-on-Nothing rule as the previous section. Its
                                ' last three leaves use the two-argument EditorOptions form.
                                Dim entry As Emulator.PartitionConverter.ConditionDesigner.DialogEditor = .bsc.lastCaption(i)
                                If entry IsNot Nothing Then
                                    Dim node As New Node()
                                    node.Tag = i
                                    node.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(41639)), CStr(i))
                                    node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(41656), entry.cen, TemplateProvider.ProcessProject(40956), TemplateProvider.ProcessProject(40960)).cla())
                                    node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(41689), entry.lastCaption).cla())
                                    node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(41722), entry.firstOutput).cla())
                                    node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(41795), entry.firstGenerator).cla())
                                    itemNodes.Add(node)
                                End If
                                ServerToken.cis()
                            Next
                            Me.AdvTree_Hunting.Nodes.Clear()
                            Me.AdvTree_Hunting.Nodes.AddRange(itemNodes.ToArray())
                        End If

                        detailNodes.Clear()
                        If .bsk IsNot Nothing Then
                            ' Five leaves for bsk's single values come first, then one parent node
                            ' per lastCaption element.
                            detailNodes.Add(New EditorOptions(AspectResolver.ProcessProject(41820), .bsk.cam, TemplateProvider.ProcessProject(40968), TemplateProvider.ProcessProject(40972)).cla())
                            detailNodes.Add(New EditorOptions(AspectResolver.ProcessProject(41853), .bsk.propStoreAvailable, TemplateProvider.ProcessProject(40976), TemplateProvider.ProcessProject(40980)).cla())
                            detailNodes.Add(New EditorOptions(AspectResolver.ProcessProject(41926), .bsk.firstOutput, TemplateProvider.ProcessProject(40984), TemplateProvider.ProcessProject(40988)).cla())
                            detailNodes.Add(New EditorOptions(AspectResolver.ProcessProject(41967), .bsk.wrapperMap, TemplateProvider.ProcessProject(40992), TemplateProvider.ProcessProject(40996)).cla())
                            detailNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42016), .bsk.can, TemplateProvider.ProcessProject(41000), TemplateProvider.ProcessProject(41004)).cla())
                            For i As Integer = TemplateProvider.ProcessProject(41012) To .bsk.lastCaption.Count - TemplateProvider.ProcessProject(41008) Step TemplateProvider.ProcessProject(41032)
                                Dim node As New Node()
                                node.Tag = i
                                ' Reuses the label lookup of the first grid's name column, but
                                ' with the index unshifted.
                                node.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(41063)), CStr(i))
                                ' firstGenerator is read at the same index as lastCaption, so it
                                ' needs an element at every index the loop reaches.
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(42065), .bsk.lastCaption(i), TemplateProvider.ProcessProject(41016), TemplateProvider.ProcessProject(41020)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(42106), .bsk.firstGenerator(i), TemplateProvider.ProcessProject(41024), TemplateProvider.ProcessProject(41028)).cla())
                                detailNodes.Add(node)
                                ServerToken.cis()
                            Next
                            Me.AdvTree_Shows.Nodes.Clear()
                            Me.AdvTree_Shows.Nodes.AddRange(detailNodes.ToArray())
                        End If

                        valueNodes.Clear()
                        If .bsh IsNot Nothing Then
                            ' bsh yields only flat leaves. No loop runs in this section, so
                            ' ServerToken.cis is not called here.
                            valueNodes.Add(New EditorOptions(AspectResolver.ProcessProject(12585), .bsh.firstGenerator, TemplateProvider.ProcessProject(41036), TemplateProvider.ProcessProject(41040)).cla())
                            valueNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42155), .bsh.firstOutput, TemplateProvider.ProcessProject(41044), TemplateProvider.ProcessProject(41048)).cla())
                            valueNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42180), .bsh.lastCaption, TemplateProvider.ProcessProject(41052), TemplateProvider.ProcessProject(41056)).cla())
                            ' The value is divided by a cga lookup, rounded, turned into text by
                            ' CStr and read back by CSng. Math.Round without a mode rounds halves
                            ' to even, so 12.5 becomes 12 and 13.5 becomes 14. Both extra
                            ' arguments are also made Single: one from a ProcessProject lookup via
                            ' ToString, the other a rounded cga lookup.
                            valueNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42229), CSng(CStr(Math.Round(.bsh.propStoreAvailable / TemplateProvider.cga(41060)))), CSng(TemplateProvider.ProcessProject(41068).ToString()), CSng(CStr(Math.Round(TemplateProvider.cga(41072))))).cla())
                            ' Same conversion as the line above, applied to wrapperMap with its
                            ' own lookups.
                            valueNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42262), CSng(CStr(Math.Round(.bsh.wrapperMap / TemplateProvider.cga(41080)))), CSng(TemplateProvider.ProcessProject(41088).ToString()), CSng(CStr(Math.Round(TemplateProvider.cga(41092))))).cla())
                            Me.AdvTree_BountyHunting.Nodes.Clear()
                            Me.AdvTree_BountyHunting.Nodes.AddRange(valueNodes.ToArray())
                        End If

                        recordNodes.Clear()
                        If .bsg IsNot Nothing Then
                            ' caj uses the two-argument form, while cai and every loop leaf carry
                            ' the two extra lookups.
                            recordNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42295), .bsg.caj).cla())
                            recordNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42360), .bsg.cai, TemplateProvider.ProcessProject(41100), TemplateProvider.ProcessProject(41104)).cla())
                            ' The loop end is measured from lastCaption.Count, and firstGenerator
                            ' and firstOutput are read at the same index, so both must be at least
                            ' as long.
                            For i As Integer = TemplateProvider.ProcessProject(41112) To .bsg.lastCaption.Count - TemplateProvider.ProcessProject(41108) Step TemplateProvider.ProcessProject(41140)
                                Dim node As New Node()
                                node.Tag = i
                                node.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(42417)), CStr(i))
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12585), .bsg.lastCaption(i), TemplateProvider.ProcessProject(41116), TemplateProvider.ProcessProject(41120)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(42434), .bsg.firstGenerator(i), TemplateProvider.ProcessProject(41124), TemplateProvider.ProcessProject(41128)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(42451), .bsg.firstOutput(i), TemplateProvider.ProcessProject(41132), TemplateProvider.ProcessProject(41136)).cla())
                                recordNodes.Add(node)
                                ServerToken.cis()
                            Next
                            Me.AdvTree_Robberies_Bank.Nodes.Clear()
                            Me.AdvTree_Robberies_Bank.Nodes.AddRange(recordNodes.ToArray())
                        End If

                        propertyNodes.Clear()
                        If .bse IsNot Nothing Then
                            ' Seven leaves for bse's single values come first, then one parent per
                            ' element of cae.
                            propertyNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42492), .bse.propStoreAvailable, TemplateProvider.ProcessProject(41144), TemplateProvider.ProcessProject(41148)).cla())
                            propertyNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42533), .bse.cah, TemplateProvider.ProcessProject(41152), TemplateProvider.ProcessProject(41156)).cla())
                            propertyNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42574), .bse.firstGenerator, TemplateProvider.ProcessProject(41160), TemplateProvider.ProcessProject(41164)).cla())
                            propertyNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42631), .bse.firstOutput, TemplateProvider.ProcessProject(41168), TemplateProvider.ProcessProject(41172)).cla())
                            propertyNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42360), .bse.lastCaption, TemplateProvider.ProcessProject(41176), TemplateProvider.ProcessProject(41180)).cla())
                            propertyNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42688), .bse.caf, TemplateProvider.ProcessProject(41184), TemplateProvider.ProcessProject(41188)).cla())
                            propertyNodes.Add(New EditorOptions(AspectResolver.ProcessProject(42769), .bse.cag, TemplateProvider.ProcessProject(41192), TemplateProvider.ProcessProject(41196)).cla())
                            ' The loop end comes from cae.Count. cac, cab, caa, parentQuery, cad,
                            ' wrapperMap and lineDisposed are all read at that index, so each must
                            ' have an element at every index the loop reaches.
                            For i As Integer = TemplateProvider.ProcessProject(41204) To .bse.cae.Count - TemplateProvider.ProcessProject(41200) Step TemplateProvider.ProcessProject(41264)
                                Dim node As New Node()
                                node.Tag = i
                                node.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(42858)), CStr(i))
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(42875), .bse.cae(i)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(42924), .bse.cac(i), TemplateProvider.ProcessProject(41208), TemplateProvider.ProcessProject(41212)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(42973), .bse.cab(i), TemplateProvider.ProcessProject(41216), TemplateProvider.ProcessProject(41220)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(42434), .bse.caa(i), TemplateProvider.ProcessProject(41224), TemplateProvider.ProcessProject(41228)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43014), .bse.parentQuery(i), TemplateProvider.ProcessProject(41232), TemplateProvider.ProcessProject(41236)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43103), .bse.cad(i), TemplateProvider.ProcessProject(41240), TemplateProvider.ProcessProject(41244)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43144), .bse.wrapperMap(i), TemplateProvider.ProcessProject(41248), TemplateProvider.ProcessProject(41252)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43201), .bse.lineDisposed(i), TemplateProvider.ProcessProject(41256), TemplateProvider.ProcessProject(41260)).cla())
                                propertyNodes.Add(node)
                                ServerToken.cis()
                            Next
                            Me.AdvTree_Robberies_Home.Nodes.Clear()
                            Me.AdvTree_Robberies_Home.Nodes.AddRange(propertyNodes.ToArray())
                        End If

                        elementNodes.Clear()
                        If .brz IsNot Nothing Then
                            ' brz.lastCaption(i) is read afresh for each of the seven leaves. The
                            ' members each leaf reads come from that element, not from brz.
                            For i As Integer = TemplateProvider.ProcessProject(41272) To .brz.lastCaption.Count - TemplateProvider.ProcessProject(41268) Step TemplateProvider.ProcessProject(41344)
                                Dim node As New Node()
                                node.Tag = i
                                node.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(43266)), CStr(i))
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43283), .brz.lastCaption(i).wrapperMap, TemplateProvider.ProcessProject(41276), TemplateProvider.ProcessProject(41280)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43316), .brz.lastCaption(i).lineDisposed, TemplateProvider.ProcessProject(41284), TemplateProvider.ProcessProject(41288)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43349), .brz.lastCaption(i).parentQuery, TemplateProvider.ProcessProject(41292), TemplateProvider.ProcessProject(41296)).cla())
                                ' Uses the same divide, round, string and Single round trip as the
                                ' bsh section, so halves round to even here too.
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43382), CSng(CStr(Math.Round(.brz.lastCaption(i).propStoreAvailable / TemplateProvider.cga(41300)))), CSng(TemplateProvider.ProcessProject(41308).ToString()), CSng(CStr(Math.Round(TemplateProvider.cga(41312))))).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43431), .brz.lastCaption(i).firstOutput, TemplateProvider.ProcessProject(41320), TemplateProvider.ProcessProject(41324)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43464), .brz.lastCaption(i).firstGenerator, TemplateProvider.ProcessProject(41328), TemplateProvider.ProcessProject(41332)).cla())
                                node.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(43513), .brz.lastCaption(i).lastCaption, TemplateProvider.ProcessProject(41336), TemplateProvider.ProcessProject(41340)).cla())
                                elementNodes.Add(node)
                                ServerToken.cis()
                            Next
                            Me.AdvTree_Robberies_Coach.Nodes.Clear()
                            Me.AdvTree_Robberies_Coach.Nodes.AddRange(elementNodes.ToArray())
                        End If
                    End With
                End If
            End If
        End If


        ' Done
        yx = lastCaption
        ' Each field receives a reference to the same List instance, not a copy. zb and
        ' namIntValueTypeNode3 both point at groupNodes, so a change made through one name is seen
        ' through the others.
        zb = groupNodes : zc = listNodes : zd = entryNodes : ze = itemNodes : zf = detailNodes
        zg = valueNodes : zh = recordNodes : zi = propertyNodes : zj = elementNodes
        ' Each grid row list is published under one further field name. Each node list gets two
        ' further names across these lines.
        servFirstVirtualBlockDataRow = scriptRows : legSecondVirtualBlockDataRow = comboRows
        namIntValueTypeNode3 = groupNodes : indHashValueTypeNode4 = listNodes : resHashValueTypeNode6 = entryNodes
        dictionaryUnknownDataNode7 = itemNodes : enumSelectionsValueTypeNode10 = detailNodes : enumSelectionsValueTypeNode6 = valueNodes
        floatSettingsTreeNode17 = recordNodes : floatSettingsCheckableTreeNode26 = propertyNodes : floatSettingsCheckableTreeNode15 = elementNodes
        ' The argument is stored last, holding the same reference yx received, whether or not it
        ' was Nothing.
        ChangeContext = lastCaption
    End Sub
End Class
