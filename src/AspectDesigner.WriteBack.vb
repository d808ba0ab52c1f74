' Transfers edited values from nine AdvTree node lists, zb through zj, into the objects reached
' through yx.ProcessProject.ProcessProject. DeployPackage handles one list per region, and each
' region writes one sub-object: bsr, brn, brr, bsc, bsk, bsh, bsg, bse or brz. Each region reads
' the EditorOptions held in node Tags. It converts what ProcessProject returns using CInt, CBool,
' Single.Parse, or a Substring followed by CInt. The target field is picked by child position, by
' the parent's numeric Tag, or by which list element the node is. The regions run in a fixed order
' with no error handling, so an exception keeps the writes already made and skips every later
' region.
Imports DevComponents.AdvTree

Partial Public NotInheritable Class AspectDesigner
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

    Private yx As RegistryQueue

    ''' <summary>
    ''' Each list is read by one region, in this order: zb Table, zc Value, zd Wire, ze Action, zf
    ''' Query, zg Dialog, zh Track, zi Facade, zj Projection. Element order matters. Child position
    ''' and, in Query, Track, Facade and Dialog, the position in the list itself decide which field
    ''' a node writes.
    ''' </summary>
    Private zb As List(Of Node)
    Private zc As List(Of Node)
    Private zd As List(Of Node)
    Private ze As List(Of Node)
    Private zf As List(Of Node)
    Private zg As List(Of Node)
    Private zh As List(Of Node)
    Private zi As List(Of Node)
    Private zj As List(Of Node)

    ''' <summary>
    ''' Copies every set cell from the trees back into the data reached through yx. Each region
    ''' walks one node list. Nodes for which HasChildNodes is True map their children,
    ''' by position, to fields of the entry picked by userIndex. Other nodes write their own cell to
    ''' one field. A missing cell, or one whose ckz() is False, leaves the stored value unchanged.
    ''' yx and all of zb through zj must be set first, because For Each over a Nothing list throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub DeployPackage()
#Region "Table"
        For Each superNode As Node In zb
            If superNode.HasChildNodes = True Then
                ' The parent Tag must produce integer text from ToString. A Nothing Tag throws
                ' NullReferenceException, and non-numeric text makes CInt throw
                ' InvalidCastException. The value indexes panes, so it must also be in range
                ' there.
                Dim userIndex As Integer = CInt(superNode.Tag.ToString())
                ' counter starts at the value ProcessProject returns and follows the child's
                ' position. The branches below compare it with fixed positions to choose the
                ' target field.
                Dim counter As Integer = TemplateProvider.ProcessProject(40164)
                For Each childNode In superNode.Nodes

                    ' DirectCast requires every child in Nodes to be a Node. A Tag that is not
                    ' EditorOptions yields Nothing and is skipped without error.
                    Dim childNodeCell = TryCast(DirectCast(childNode, Node).Tag, EditorOptions)
                    If childNodeCell Is Nothing = False Then
                        ' ckz() works as the set flag here. A cell for which it is False is passed
                        ' over even though it exists.
                        If childNodeCell.ckz() = True Then
                            ' The first matching position wins. A counter that matches no branch,
                            ' such as a child past the last mapped position, writes nothing.
                            If counter = 0 Then
                                ' The Boolean argument comes from comparing a ProcessProject
                                ' result with zero. The cell's returned value goes through CInt,
                                ' which throws InvalidCastException when the value is not numeric.
                                yx.ProcessProject.ProcessProject.bsr.panes(userIndex).firstOutput = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40168) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40172) Then
                                yx.ProcessProject.ProcessProject.bsr.panes(userIndex).lastCaption = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40176) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40180) Then
                                yx.ProcessProject.ProcessProject.bsr.panes(userIndex).firstGenerator = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40184) <> 0))
                            End If
                        End If
                    End If

                    ' counter advances for every child, set or not. This keeps each position tied
                    ' to the same field even when earlier children have no cell.
                    counter += TemplateProvider.ProcessProject(40188)

                    ' cis runs once per child here, and again once per top-level node at the
                    ' bottom of the outer loop.
                    ServerToken.cis()
                Next
            Else

                ' A node for which HasChildNodes is False writes its own cell into a
                ' single field. Every such node in zb targets the same field, so if several are
                ' set, the last one in list order wins.
                Dim superNodeUserCell = TryCast(superNode.Tag, EditorOptions)
                If superNodeUserCell Is Nothing = False Then
                    If superNodeUserCell.ckz() = True Then
                        ' This target is bsr.lastCaption on the shared object. It is not the
                        ' panes(userIndex).lastCaption that the child path writes.
                        yx.ProcessProject.ProcessProject.bsr.lastCaption = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40192) <> 0))
                    End If
                End If

            End If

            ServerToken.cis()
        Next
#End Region

#Region "Value"
        ' Value reverses Table's roles. The parent Tag chooses which array is written, and the
        ' child position becomes the element index.
        For Each superNode As Node In zc
            If superNode.HasChildNodes = True Then
                Dim userIndex As Integer = CInt(superNode.Tag.ToString())
                Dim counter As Integer = TemplateProvider.ProcessProject(40196)
                For Each childNode In superNode.Nodes

                    Dim childNodeCell = TryCast(DirectCast(childNode, Node).Tag, EditorOptions)
                    If childNodeCell Is Nothing = False Then
                        If childNodeCell.ckz() = True Then
                            ' Only two parent Tag values are recognised. A parent whose userIndex
                            ' matches neither is walked in full but writes nothing.
                            If userIndex = TemplateProvider.ProcessProject(40200) Then
                                ' counter is used directly as the index. The start value plus the
                                ' child count must stay inside the bounds of lastCaption, or the
                                ' write fails when a set cell sits at an out-of-range position.
                                yx.ProcessProject.ProcessProject.brn.lastCaption(counter) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40204) <> 0))
                            ElseIf userIndex = TemplateProvider.ProcessProject(40208) Then
                                ' When the returned value is numeric, CBool maps zero to False and
                                ' any other number to True.
                                yx.ProcessProject.ProcessProject.brn.bze(counter) = CBool(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40212) <> 0))
                            End If
                        End If
                    End If

                    counter += TemplateProvider.ProcessProject(40216)

                    ServerToken.cis()
                Next
            Else

                Dim superNodeUserCell = TryCast(superNode.Tag, EditorOptions)
                If superNodeUserCell Is Nothing = False Then
                    If superNodeUserCell.ckz() = True Then
                        ' bzf is one shared field, so several set leaves in zc overwrite each
                        ' other in list order.
                        yx.ProcessProject.ProcessProject.brn.bzf = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40220) <> 0))
                    End If
                End If

            End If

            ServerToken.cis()
        Next
#End Region

#Region "Wire"
        ' This region has no branch for nodes where HasChildNodes is False. Such
        ' nodes are walked but never written.
        For Each superNode As Node In zd
            ' A node whose HasChildNodes is False skips everything down to the closing cis call.
            If superNode.HasChildNodes = True Then
                Dim userIndex As Integer = CInt(superNode.Tag.ToString())
                Dim counter As Integer = TemplateProvider.ProcessProject(40224)

                ' The entry for userIndex is fetched once per parent, and all of that parent's
                ' children write into the same object. If the entry is Nothing, the parent is
                ' skipped, and cis is not called for any of its children.
                Dim columnCells As Emulator.PartitionConverter.PluginCollection.IconTree = yx.ProcessProject.ProcessProject.brr.lastCaption(userIndex)

                If columnCells Is Nothing = False Then
                    For Each childNode In superNode.Nodes

                        Dim childNodeCell = TryCast(DirectCast(childNode, Node).Tag, EditorOptions)
                        If childNodeCell Is Nothing = False Then
                            If childNodeCell.ckz() = True Then
                                If counter = 0 Then
                                    columnCells.lastCaption = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40228) <> 0))
                                ElseIf counter = TemplateProvider.ProcessProject(40232) Then
                                    ' cel takes a CBool conversion, while position 0 takes CInt.
                                    columnCells.cel = CBool(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40236) <> 0))
                                ElseIf counter = TemplateProvider.ProcessProject(40240) Then
                                    ' This branch and the next two each write one element of cek,
                                    ' at an index taken from ProcessProject. Single.Parse uses the
                                    ' current culture's number format and throws FormatException
                                    ' for text that is not a number.
                                    columnCells.cek(TemplateProvider.ProcessProject(40244)) = Single.Parse(CStr(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40248) <> 0)))
                                ElseIf counter = TemplateProvider.ProcessProject(40252) Then
                                    columnCells.cek(TemplateProvider.ProcessProject(40256)) = Single.Parse(CStr(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40260) <> 0)))
                                ElseIf counter = TemplateProvider.ProcessProject(40264) Then
                                    columnCells.cek(TemplateProvider.ProcessProject(40268)) = Single.Parse(CStr(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40272) <> 0)))
                                End If
                            End If
                        End If

                        ' As in Table, the position advances whether or not the child held a set
                        ' cell.
                        counter += TemplateProvider.ProcessProject(40276)

                        ServerToken.cis()
                    Next
                End If
            End If

            ' cis runs for every node in zd, including nodes skipped because they have no children
            ' or their entry is Nothing.
            ServerToken.cis()
        Next
#End Region

#Region "Action"
        ' Same shape as Wire. Only nodes where HasChildNodes is True are written,
        ' and only when an entry exists for userIndex.
        For Each superNode As Node In ze
            If superNode.HasChildNodes = True Then
                Dim userIndex As Integer = CInt(superNode.Tag.ToString())
                Dim counter As Integer = TemplateProvider.ProcessProject(40280)

                ' This is the same per-parent lookup as in Wire, but on bsc.lastCaption. A Nothing
                ' entry skips the parent and all its children.
                Dim columnCells As Emulator.PartitionConverter.ConditionDesigner.DialogEditor = yx.ProcessProject.ProcessProject.bsc.lastCaption(userIndex)

                If columnCells Is Nothing = False Then
                    For Each childNode In superNode.Nodes

                        Dim childNodeCell = TryCast(DirectCast(childNode, Node).Tag, EditorOptions)
                        If childNodeCell Is Nothing = False Then
                            If childNodeCell.ckz() = True Then
                                If counter = 0 Then
                                    ' Position 0 is the only integer field in Action. The later
                                    ' positions are converted with CBool.
                                    columnCells.cen = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40284) <> 0))
                                ElseIf counter = TemplateProvider.ProcessProject(40288) Then
                                    columnCells.lastCaption = CBool(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40292) <> 0))
                                ElseIf counter = TemplateProvider.ProcessProject(40296) Then
                                    columnCells.firstOutput = CBool(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40300) <> 0))
                                ElseIf counter = TemplateProvider.ProcessProject(40304) Then
                                    columnCells.firstGenerator = CBool(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40308) <> 0))
                                End If
                            End If
                        End If

                        counter += TemplateProvider.ProcessProject(40312)

                        ServerToken.cis()
                    Next
                End If
            End If

            ServerToken.cis()
        Next
#End Region

#Region "Query"
        For Each superNode As Node In zf
            If superNode.HasChildNodes = True Then
                ' In Query, userIndex does not select an entry object. It indexes the bsk arrays
                ' directly, and each child position picks which array.
                Dim userIndex As Integer = CInt(superNode.Tag.ToString())
                Dim counter As Integer = TemplateProvider.ProcessProject(40316)
                For Each childNode In superNode.Nodes

                    Dim childNodeCell = TryCast(DirectCast(childNode, Node).Tag, EditorOptions)
                    If childNodeCell Is Nothing = False Then
                        If childNodeCell.ckz() = True Then
                            If counter = 0 Then
                                ' Only two child positions are mapped, so any further children of
                                ' a Query parent are walked but write nothing.
                                yx.ProcessProject.ProcessProject.bsk.lastCaption(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40320) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40324) Then
                                yx.ProcessProject.ProcessProject.bsk.firstGenerator(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40328) <> 0))
                            End If
                        End If
                    End If

                    counter += TemplateProvider.ProcessProject(40332)

                    ServerToken.cis()
                Next
            Else
                Dim superNodeUserCell = TryCast(superNode.Tag, EditorOptions)
                If superNodeUserCell Is Nothing = False Then
                    ' Only set leaves reach the comparisons below. Each zf(...) lookup runs only
                    ' if the earlier comparisons failed. An index at or past zf.Count throws
                    ' ArgumentOutOfRangeException when that branch is reached.
                    If superNodeUserCell.ckz() = True Then
                        ' Matching uses Is, so only the exact Node instance held at
                        ' that index of zf is recognised. An equal but
                        ' distinct Node matches no branch and writes nothing.
                        If superNode Is zf(TemplateProvider.ProcessProject(40336)) Then
                            ' A leaf that is not one of the five indexed elements of zf writes
                            ' nothing.
                            yx.ProcessProject.ProcessProject.bsk.cam = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40340) <> 0))
                        ElseIf superNode Is zf(TemplateProvider.ProcessProject(40344)) Then
                            yx.ProcessProject.ProcessProject.bsk.propStoreAvailable = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40348) <> 0))
                        ElseIf superNode Is zf(TemplateProvider.ProcessProject(40352)) Then
                            yx.ProcessProject.ProcessProject.bsk.firstOutput = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40356) <> 0))
                        ElseIf superNode Is zf(TemplateProvider.ProcessProject(40360)) Then
                            yx.ProcessProject.ProcessProject.bsk.wrapperMap = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40364) <> 0))
                        ElseIf superNode Is zf(TemplateProvider.ProcessProject(40368)) Then
                            yx.ProcessProject.ProcessProject.bsk.can = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40372) <> 0))
                        End If
                    End If
                End If
            End If

            ServerToken.cis()
        Next
#End Region

#Region "Dialog"
        ' dialogCounter is declared outside the loop and counts every element of zg. Dialog
        ' therefore maps by list position alone and ignores HasChildNodes and any children.
        Dim dialogCounter As Integer = TemplateProvider.ProcessProject(40376)
        For Each currentNode As Node In zg
            ' The Tag is read straight from the list element. There is no parent and child split
            ' in this region.
            Dim childNodeCell = TryCast(currentNode.Tag, EditorOptions)
            If childNodeCell Is Nothing = False Then
                If childNodeCell.ckz() = True Then
                    If dialogCounter = 0 Then
                        yx.ProcessProject.ProcessProject.bsh.firstGenerator = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40380) <> 0))
                    ElseIf dialogCounter = TemplateProvider.ProcessProject(40384) Then
                        yx.ProcessProject.ProcessProject.bsh.firstOutput = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40388) <> 0))
                    ElseIf dialogCounter = TemplateProvider.ProcessProject(40392) Then
                        yx.ProcessProject.ProcessProject.bsh.lastCaption = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40396) <> 0))
                    ElseIf dialogCounter = TemplateProvider.ProcessProject(40400) Then
                        ' The value is turned into a string and the leading characters before the
                        ' start index from ProcessProject are dropped. The rest goes through CInt.
                        ' A string shorter than that index throws ArgumentOutOfRangeException, and
                        ' the trailing ToString leaves the text unchanged.
                        yx.ProcessProject.ProcessProject.bsh.propStoreAvailable = CInt(CStr(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40404) <> 0)).Substring(TemplateProvider.ProcessProject(40408)).ToString())
                    ElseIf dialogCounter = TemplateProvider.ProcessProject(40412) Then
                        ' This branch strips the prefix the same way before converting, here for
                        ' wrapperMap.
                        yx.ProcessProject.ProcessProject.bsh.wrapperMap = CInt(CStr(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40416) <> 0)).Substring(TemplateProvider.ProcessProject(40420)).ToString())
                    End If
                End If
            End If
            ' The counter advances for every element, set or not, so later nodes keep their
            ' fields.
            dialogCounter += TemplateProvider.ProcessProject(40424)

            ServerToken.cis()
        Next
#End Region

#Region "Track"
        For Each superNode As Node In zh
            If superNode.HasChildNodes = True Then
                ' Track follows Query's pattern. Children fill bsg arrays at userIndex, and leaves
                ' pick a field by their identity in zh.
                Dim userIndex As Integer = CInt(superNode.Tag.ToString())
                Dim counter As Integer = TemplateProvider.ProcessProject(40428)
                For Each childNode In superNode.Nodes

                    Dim childNodeCell = TryCast(DirectCast(childNode, Node).Tag, EditorOptions)
                    If childNodeCell Is Nothing = False Then
                        If childNodeCell.ckz() = True Then
                            If counter = 0 Then
                                yx.ProcessProject.ProcessProject.bsg.lastCaption(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40432) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40436) Then
                                yx.ProcessProject.ProcessProject.bsg.firstGenerator(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40440) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40444) Then
                                ' Three child positions are mapped here. Any others write nothing.
                                yx.ProcessProject.ProcessProject.bsg.firstOutput(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40448) <> 0))
                            End If
                        End If
                    End If

                    counter += TemplateProvider.ProcessProject(40452)

                    ServerToken.cis()
                Next
            Else
                Dim superNodeUserCell = TryCast(superNode.Tag, EditorOptions)
                If superNodeUserCell Is Nothing = False Then
                    If superNodeUserCell.ckz() = True Then
                        ' Matching is by reference against the node
                        ' held at that index of zh, so only that exact
                        ' instance selects each field.
                        If superNode Is zh(TemplateProvider.ProcessProject(40456)) Then
                            ' caj takes a CBool conversion, while cai, the other leaf target,
                            ' takes CInt.
                            yx.ProcessProject.ProcessProject.bsg.caj = CBool(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40460) <> 0))
                        ElseIf superNode Is zh(TemplateProvider.ProcessProject(40464)) Then
                            yx.ProcessProject.ProcessProject.bsg.cai = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40468) <> 0))
                        End If
                    End If
                End If
            End If

            ServerToken.cis()
        Next
#End Region

#Region "Facade"
        For Each superNode As Node In zi
            If superNode.HasChildNodes = True Then
                ' Facade has the widest mapping: eight child positions write bse arrays at
                ' userIndex, and seven leaves are identified by index in zi.
                Dim userIndex As Integer = CInt(superNode.Tag.ToString())
                Dim counter As Integer = TemplateProvider.ProcessProject(40472)
                For Each childNode In superNode.Nodes

                    Dim childNodeCell = TryCast(DirectCast(childNode, Node).Tag, EditorOptions)
                    If childNodeCell Is Nothing = False Then
                        If childNodeCell.ckz() = True Then
                            If counter = 0 Then
                                ' Position 0 is the only Boolean array. The other seven positions
                                ' are converted with CInt.
                                yx.ProcessProject.ProcessProject.bse.cae(userIndex) = CBool(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40476) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40480) Then
                                yx.ProcessProject.ProcessProject.bse.cac(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40484) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40488) Then
                                yx.ProcessProject.ProcessProject.bse.cab(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40492) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40496) Then
                                yx.ProcessProject.ProcessProject.bse.caa(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40500) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40504) Then
                                yx.ProcessProject.ProcessProject.bse.parentQuery(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40508) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40512) Then
                                yx.ProcessProject.ProcessProject.bse.cad(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40516) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40520) Then
                                yx.ProcessProject.ProcessProject.bse.wrapperMap(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40524) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40528) Then
                                yx.ProcessProject.ProcessProject.bse.lineDisposed(userIndex) = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40532) <> 0))
                            End If
                        End If
                    End If

                    ' The position advances for every child, so a missing cell at position 0 still
                    ' leaves the following child mapped to cac.
                    counter += TemplateProvider.ProcessProject(40536)

                    ServerToken.cis()
                Next
            Else
                Dim superNodeUserCell = TryCast(superNode.Tag, EditorOptions)
                If superNodeUserCell Is Nothing = False Then
                    If superNodeUserCell.ckz() = True Then
                        ' Each zi(...) lookup runs only after the earlier comparisons fail. An
                        ' index at or past zi.Count throws ArgumentOutOfRangeException. A leaf
                        ' matching none of the seven writes nothing.
                        If superNode Is zi(TemplateProvider.ProcessProject(40540)) Then
                            yx.ProcessProject.ProcessProject.bse.propStoreAvailable = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40544) <> 0))
                        ElseIf superNode Is zi(TemplateProvider.ProcessProject(40548)) Then
                            yx.ProcessProject.ProcessProject.bse.cah = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40552) <> 0))
                        ElseIf superNode Is zi(TemplateProvider.ProcessProject(40556)) Then
                            yx.ProcessProject.ProcessProject.bse.firstGenerator = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40560) <> 0))
                        ElseIf superNode Is zi(TemplateProvider.ProcessProject(40564)) Then
                            yx.ProcessProject.ProcessProject.bse.firstOutput = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40568) <> 0))
                        ElseIf superNode Is zi(TemplateProvider.ProcessProject(40572)) Then
                            yx.ProcessProject.ProcessProject.bse.lastCaption = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40576) <> 0))
                        ElseIf superNode Is zi(TemplateProvider.ProcessProject(40580)) Then
                            yx.ProcessProject.ProcessProject.bse.caf = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40584) <> 0))
                        ElseIf superNode Is zi(TemplateProvider.ProcessProject(40588)) Then
                            yx.ProcessProject.ProcessProject.bse.cag = CInt(superNodeUserCell.ProcessProject(TemplateProvider.ProcessProject(40592) <> 0))
                        End If
                    End If
                End If
            End If

            ServerToken.cis()
        Next
#End Region

#Region "Projection"
        ' Like Wire and Action, nodes where HasChildNodes is False write nothing
        ' here.
        For Each superNode As Node In zj
            If superNode.HasChildNodes = True Then
                ' userIndex selects one entry of brz.lastCaption, and each child position writes
                ' one field of that entry.
                Dim userIndex As Integer = CInt(superNode.Tag.ToString())
                Dim counter As Integer = TemplateProvider.ProcessProject(40596)
                For Each childNode In superNode.Nodes

                    Dim childNodeCell = TryCast(DirectCast(childNode, Node).Tag, EditorOptions)
                    If childNodeCell Is Nothing = False Then
                        If childNodeCell.ckz() = True Then
                            If counter = 0 Then
                                ' Unlike Wire and Action, the entry is not checked for Nothing
                                ' first. A Nothing entry throws NullReferenceException on the
                                ' first set child, and the entry is looked up again for every
                                ' write.
                                yx.ProcessProject.ProcessProject.brz.lastCaption(userIndex).wrapperMap = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40600) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40604) Then
                                yx.ProcessProject.ProcessProject.brz.lastCaption(userIndex).lineDisposed = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40608) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40612) Then
                                yx.ProcessProject.ProcessProject.brz.lastCaption(userIndex).parentQuery = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40616) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40620) Then
                                ' The value loses its leading characters before the start index,
                                ' as in Dialog, and the rest is converted with CInt. A too-short
                                ' string throws ArgumentOutOfRangeException.
                                yx.ProcessProject.ProcessProject.brz.lastCaption(userIndex).propStoreAvailable = CInt(CStr(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40624) <> 0)).Substring(TemplateProvider.ProcessProject(40628)).ToString())
                            ElseIf counter = TemplateProvider.ProcessProject(40632) Then
                                yx.ProcessProject.ProcessProject.brz.lastCaption(userIndex).firstOutput = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40636) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40640) Then
                                yx.ProcessProject.ProcessProject.brz.lastCaption(userIndex).firstGenerator = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40644) <> 0))
                            ElseIf counter = TemplateProvider.ProcessProject(40648) Then
                                yx.ProcessProject.ProcessProject.brz.lastCaption(userIndex).lastCaption = CInt(childNodeCell.ProcessProject(TemplateProvider.ProcessProject(40652) <> 0))
                            End If
                        End If
                    End If

                    ' As in the other regions, the position advances for every child, set or not.
                    counter += TemplateProvider.ProcessProject(40656)

                    ServerToken.cis()
                Next
            End If

            ' cis runs once for each top-level node of zj, including nodes with no children that
            ' write nothing.
            ServerToken.cis()
        Next
#End Region

    End Sub
End Class
