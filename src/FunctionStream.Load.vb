' Builds the contents of several DevComponents AdvTree views, once, from the RegistryQueue handed
' to the constructor. The constructor follows two levels of ProcessProject under that object, then
' reads its bqo, bsz and bsv members. Each member that is present becomes category or item nodes,
' and their child rows are made by EditorOptions(...).cla(). Every tree has its own node-list
' field, and the same order is used each time: the list is cleared, then filled, then the tree is
' cleared and loaded from the list. AdvTree_Main is loaded only after the bqo and bsz groups have
' both been built, and the argument is stored in fg at the very end, whatever its state.
Partial Public NotInheritable Class FunctionStream
    Inherits UserControl

    ''' <summary>
    ''' The trees show the RegistryQueue as it stands when this constructor runs. A null argument
    ''' leaves every tree as designer initialization left it, but fg is still assigned.
    ''' </summary>
    Sub New(ByVal lastCaption As RegistryQueue)

        ' Runs before any AdvTree_ control is cleared or loaded below. Those controls must exist
        ' by then, or the Nodes calls further down throw a NullReferenceException.
        ProcessProject()  'initialize designer

        ' Three nested null checks guard the chain lastCaption.ProcessProject.ProcessProject. If
        ' any link is Nothing, no list and no tree is touched, not even AdvTree_Main.
        If lastCaption IsNot Nothing Then
            If lastCaption.ProcessProject IsNot Nothing Then
                ' From here on AdvTree_Main is always cleared and reloaded, even when both bqo and
                ' bsz are Nothing, and in that case it ends up empty.
                If lastCaption.ProcessProject.ProcessProject IsNot Nothing Then

                    ' Each list is cleared just before it is filled.
                    ' fh gets it here, before the bqo group, because both the bqo and bsz groups
                    ' add to fh. A new list should follow the same pattern.
                    fh.Clear()

                    ' The bqo group gives a single category node with three rows. Each row value
                    ' is looked up in bqo by a key from TemplateProvider.ProcessProject.
                    If lastCaption.ProcessProject.ProcessProject.bqo IsNot Nothing Then
                        Dim traceListener As New DevComponents.AdvTree.Node

                        ' Category nodes carry a fixed Tag from TemplateProvider. The per-item
                        ' nodes built in the loops further down carry their integer loop index as
                        ' Tag instead.
                        traceListener.Tag = TemplateProvider.ProcessProject(10296)
                        ' Category display text goes through ServerToken.DeployPackage. Most row
                        ' labels are passed to EditorOptions straight from AspectResolver without
                        ' that call.
                        traceListener.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(11147))
                        ' Rows are EditorOptions objects turned into nodes by cla(). These rows
                        ' pass a label, the value and two more arguments, here taken from
                        ' TemplateProvider.cfz rather than ProcessProject.
                        traceListener.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11228), lastCaption.ProcessProject.ProcessProject.bqo(TemplateProvider.ProcessProject(10300)), TemplateProvider.cfz(10304), TemplateProvider.cfz(10308)).cla())
                        traceListener.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11261), lastCaption.ProcessProject.ProcessProject.bqo(TemplateProvider.ProcessProject(10312)), TemplateProvider.cfz(10316), TemplateProvider.cfz(10320)).cla())
                        traceListener.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11294), lastCaption.ProcessProject.ProcessProject.bqo(TemplateProvider.ProcessProject(10324)), TemplateProvider.cfz(10328), TemplateProvider.cfz(10332)).cla())
                        ' The node goes into fh only. The tree itself is loaded after the bsz
                        ' block, once the bsz category nodes have also been appended.
                        fh.Add(traceListener)

                    End If

                    ' bsz feeds five category nodes into fh and also fills fi, fj, fl, fm and fn
                    ' along with their trees. When bsz is Nothing, those five lists and trees keep
                    ' whatever they already held.
                    If lastCaption.ProcessProject.ProcessProject.bsz IsNot Nothing Then
                        Dim connectionString As New DevComponents.AdvTree.Node

                        connectionString.Tag = TemplateProvider.ProcessProject(10336)
                        connectionString.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(11327))
                        ' The value is a plain bsz field. The two extra arguments here come from
                        ' TemplateProvider.ProcessProject, while rows that read bsz.cbh by key use
                        ' TemplateProvider.cfz.
                        connectionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11368), lastCaption.ProcessProject.ProcessProject.bsz.idID, TemplateProvider.ProcessProject(10340), TemplateProvider.ProcessProject(10344)).cla())
                        ' Passes only a label and a value with no extra arguments, so it uses a
                        ' different EditorOptions constructor overload than its neighbours.
                        connectionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11401), lastCaption.ProcessProject.ProcessProject.bsz.cbg).cla())
                        connectionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11466), lastCaption.ProcessProject.ProcessProject.bsz.lastCategory, TemplateProvider.ProcessProject(10348), TemplateProvider.ProcessProject(10352)).cla())
                        ' These three rows read bsz.cbh by key, the same way the bqo rows read
                        ' bqo, and each uses its own key.
                        connectionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11499), lastCaption.ProcessProject.ProcessProject.bsz.cbh(TemplateProvider.ProcessProject(10356)), TemplateProvider.cfz(10360), TemplateProvider.cfz(10364)).cla())
                        connectionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11548), lastCaption.ProcessProject.ProcessProject.bsz.cbh(TemplateProvider.ProcessProject(10368)), TemplateProvider.cfz(10372), TemplateProvider.cfz(10376)).cla())
                        connectionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11597), lastCaption.ProcessProject.ProcessProject.bsz.cbh(TemplateProvider.ProcessProject(10380)), TemplateProvider.cfz(10384), TemplateProvider.cfz(10388)).cla())
                        connectionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11646), lastCaption.ProcessProject.ProcessProject.bsz.cbi, TemplateProvider.cfz(10392), TemplateProvider.cfz(10396)).cla())
                        ' The bsz category nodes enter fh in the order they are built here, after
                        ' the bqo node, and that is the order AdvTree_Main shows them in.
                        fh.Add(connectionString)

                        ' Seven rows. The first uses the two-argument form and the rest pass two
                        ' extra arguments.
                        Dim socket As New DevComponents.AdvTree.Node
                        socket.Tag = TemplateProvider.ProcessProject(10400)
                        socket.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(11711))
                        ' Label and value only, like the cbg row above.
                        socket.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11728), lastCaption.ProcessProject.ProcessProject.bsz.cbc).cla())
                        socket.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11769), lastCaption.ProcessProject.ProcessProject.bsz.cbb, TemplateProvider.cfz(10404), TemplateProvider.cfz(10408)).cla())
                        socket.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11802), lastCaption.ProcessProject.ProcessProject.bsz.cba, TemplateProvider.cfz(10412), TemplateProvider.cfz(10416)).cla())
                        socket.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11835), lastCaption.ProcessProject.ProcessProject.bsz.currentCaption, TemplateProvider.ProcessProject(10420), TemplateProvider.ProcessProject(10424)).cla())
                        socket.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11884), lastCaption.ProcessProject.ProcessProject.bsz.timerCache, TemplateProvider.ProcessProject(10428), TemplateProvider.ProcessProject(10432)).cla())
                        socket.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(11973), lastCaption.ProcessProject.ProcessProject.bsz.syncObjectAvailable, TemplateProvider.ProcessProject(10436), TemplateProvider.ProcessProject(10440)).cla())
                        socket.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12046), lastCaption.ProcessProject.ProcessProject.bsz.lockInitialized, TemplateProvider.ProcessProject(10444), TemplateProvider.ProcessProject(10448)).cla())
                        fh.Add(socket)

                        ' Three rows, each scaled before it is shown rather than passed through as
                        ' stored.
                        Dim queryString As New DevComponents.AdvTree.Node
                        queryString.Tag = TemplateProvider.ProcessProject(10452)
                        queryString.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(12127))
                        ' The stored value is divided by a TemplateProvider.cga factor, rounded
                        ' with Math.Round, turned into a String and parsed back to Single.
                        ' Math.Round rounds halves to even: with a factor of 100, a value of 250
                        ' gives 2.5 and shows 2, while 350 gives 3.5 and shows 4. The last two
                        ' arguments follow a similar String-to-Single path, and both directions of
                        ' the conversion use the current culture.
                        queryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12144), CSng(CStr(Math.Round(lastCaption.ProcessProject.ProcessProject.bsz.urlID / TemplateProvider.cga(10456)))), CSng(TemplateProvider.ProcessProject(10464).ToString()), CSng(CStr(Math.Round(TemplateProvider.cga(10468))))).cla())
                        queryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12169), CSng(CStr(Math.Round(lastCaption.ProcessProject.ProcessProject.bsz.generatorCache / TemplateProvider.cga(10476)))), CSng(TemplateProvider.ProcessProject(10484).ToString()), CSng(CStr(Math.Round(TemplateProvider.cga(10488))))).cla())
                        queryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12202), CSng(CStr(Math.Round(lastCaption.ProcessProject.ProcessProject.bsz.versionHandle / TemplateProvider.cga(10496)))), CSng(TemplateProvider.ProcessProject(10504).ToString()), CSng(CStr(Math.Round(TemplateProvider.cga(10508))))).cla())
                        fh.Add(queryString)

                        ' Eleven rows. Every one passes two extra arguments from
                        ' TemplateProvider.ProcessProject.
                        Dim sessionString As New DevComponents.AdvTree.Node
                        sessionString.Tag = TemplateProvider.ProcessProject(10516)
                        sessionString.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(12235))
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12252), lastCaption.ProcessProject.ProcessProject.bsz.color, TemplateProvider.ProcessProject(10520), TemplateProvider.ProcessProject(10524)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12269), lastCaption.ProcessProject.ProcessProject.bsz.pathLength, TemplateProvider.ProcessProject(10528), TemplateProvider.ProcessProject(10532)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12302), lastCaption.ProcessProject.ProcessProject.bsz.uriToken, TemplateProvider.ProcessProject(10536), TemplateProvider.ProcessProject(10540)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12343), lastCaption.ProcessProject.ProcessProject.bsz.queryAvailable, TemplateProvider.ProcessProject(10544), TemplateProvider.ProcessProject(10548)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12376), lastCaption.ProcessProject.ProcessProject.bsz.captionInitialized, TemplateProvider.ProcessProject(10552), TemplateProvider.ProcessProject(10556)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12393), lastCaption.ProcessProject.ProcessProject.bsz.handlerList, TemplateProvider.ProcessProject(10560), TemplateProvider.ProcessProject(10564)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12418), lastCaption.ProcessProject.ProcessProject.bsz.activeKeywords, TemplateProvider.ProcessProject(10568), TemplateProvider.ProcessProject(10572)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12451), lastCaption.ProcessProject.ProcessProject.bsz.filterEnabled, TemplateProvider.ProcessProject(10576), TemplateProvider.ProcessProject(10580)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12476), lastCaption.ProcessProject.ProcessProject.bsz.childUri, TemplateProvider.ProcessProject(10584), TemplateProvider.ProcessProject(10588)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12493), lastCaption.ProcessProject.ProcessProject.bsz.lineHandle, TemplateProvider.ProcessProject(10592), TemplateProvider.ProcessProject(10596)).cla())
                        sessionString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12510), lastCaption.ProcessProject.ProcessProject.bsz.fontInstance, TemplateProvider.ProcessProject(10600), TemplateProvider.ProcessProject(10604)).cla())
                        fh.Add(sessionString)

                        ' Sixteen rows, the largest category node, built the same way as the
                        ' eleven above.
                        Dim lineString As New DevComponents.AdvTree.Node
                        lineString.Tag = TemplateProvider.ProcessProject(10608)
                        lineString.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(12535))
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12552), lastCaption.ProcessProject.ProcessProject.bsz.propStoreAvailable, TemplateProvider.ProcessProject(10612), TemplateProvider.ProcessProject(10616)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12585), lastCaption.ProcessProject.ProcessProject.bsz.firstOutput, TemplateProvider.ProcessProject(10620), TemplateProvider.ProcessProject(10624)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12602), lastCaption.ProcessProject.ProcessProject.bsz.wrapperMap, TemplateProvider.ProcessProject(10628), TemplateProvider.ProcessProject(10632)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12635), lastCaption.ProcessProject.ProcessProject.bsz.lineDisposed, TemplateProvider.ProcessProject(10636), TemplateProvider.ProcessProject(10640)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12660), lastCaption.ProcessProject.ProcessProject.bsz.lastCaption, TemplateProvider.ProcessProject(10644), TemplateProvider.ProcessProject(10648)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12693), lastCaption.ProcessProject.ProcessProject.bsz.firstGenerator, TemplateProvider.ProcessProject(10652), TemplateProvider.ProcessProject(10656)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12750), lastCaption.ProcessProject.ProcessProject.bsz.currentHandler, TemplateProvider.ProcessProject(10660), TemplateProvider.ProcessProject(10664)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12823), lastCaption.ProcessProject.ProcessProject.bsz.colorSet, TemplateProvider.ProcessProject(10668), TemplateProvider.ProcessProject(10672)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12872), lastCaption.ProcessProject.ProcessProject.bsz.logID, TemplateProvider.ProcessProject(10676), TemplateProvider.ProcessProject(10680)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(12945), lastCaption.ProcessProject.ProcessProject.bsz.activeName, TemplateProvider.ProcessProject(10684), TemplateProvider.ProcessProject(10688)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13066), lastCaption.ProcessProject.ProcessProject.bsz.url, TemplateProvider.ProcessProject(10692), TemplateProvider.ProcessProject(10696)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13163), lastCaption.ProcessProject.ProcessProject.bsz.generatorHandle, TemplateProvider.ProcessProject(10700), TemplateProvider.ProcessProject(10704)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13228), lastCaption.ProcessProject.ProcessProject.bsz.lock, TemplateProvider.ProcessProject(10708), TemplateProvider.ProcessProject(10712)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13301), lastCaption.ProcessProject.ProcessProject.bsz.captionID, TemplateProvider.ProcessProject(10716), TemplateProvider.ProcessProject(10720)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13350), lastCaption.ProcessProject.ProcessProject.bsz.windowEnabled, TemplateProvider.ProcessProject(10724), TemplateProvider.ProcessProject(10728)).cla())
                        lineString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13431), lastCaption.ProcessProject.ProcessProject.bsz.sessionInitialized, TemplateProvider.ProcessProject(10732), TemplateProvider.ProcessProject(10736)).cla())
                        fh.Add(lineString)

                        ' fi is cleared here, inside the bsz branch, so the events list is
                        ' replaced only when bsz exists.
                        fi.Clear()

                        ' The start, the offset taken off caw.Count, and the step all come from
                        ' TemplateProvider. VB reads these bounds once on entry, so indices run
                        ' from the start up to Count minus the offset, inclusive. If the start is
                        ' above that end and the step is positive, the body never runs and
                        ' AdvTree_Events ends up empty.
                        For i As Integer = TemplateProvider.ProcessProject(10744) To lastCaption.ProcessProject.ProcessProject.bsz.caw.Count - TemplateProvider.ProcessProject(10740) Step TemplateProvider.ProcessProject(10788)
                            Dim keywords As New DevComponents.AdvTree.Node
                            ' Tag holds the index, and Text adds the same index to a label, so a
                            ' node's text and Tag always name the same caw position.
                            keywords.Tag = i
                            keywords.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(13488)), CStr(i))
                            ' Each caw element gets five rows, read from that element's own
                            ' fields.
                            keywords.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13521), lastCaption.ProcessProject.ProcessProject.bsz.caw(i).wrapperMap, TemplateProvider.ProcessProject(10748), TemplateProvider.ProcessProject(10752)).cla())
                            keywords.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13546), lastCaption.ProcessProject.ProcessProject.bsz.caw(i).firstGenerator, TemplateProvider.ProcessProject(10756), TemplateProvider.ProcessProject(10760)).cla())
                            keywords.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13563), lastCaption.ProcessProject.ProcessProject.bsz.caw(i).firstOutput, TemplateProvider.ProcessProject(10764), TemplateProvider.ProcessProject(10768)).cla())
                            keywords.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13596), lastCaption.ProcessProject.ProcessProject.bsz.caw(i).lastCaption, TemplateProvider.ProcessProject(10772), TemplateProvider.ProcessProject(10776)).cla())
                            keywords.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13605), lastCaption.ProcessProject.ProcessProject.bsz.caw(i).propStoreAvailable, TemplateProvider.ProcessProject(10780), TemplateProvider.ProcessProject(10784)).cla())
                            fi.Add(keywords)
                            ' Called once per element, after its node has been added to fi. The
                            ' same call closes each per-item iteration below.
                            ServerToken.cis()
                        Next
                        ' Clearing first makes AddRange replace the tree's nodes instead of adding
                        ' after any already there. ToArray passes AddRange a copy of fi's items.
                        Me.AdvTree_Events.Nodes.Clear()
                        Me.AdvTree_Events.Nodes.AddRange(fi.ToArray())

                        fj.Clear()

                        ' Each cbf element becomes a group node with two value rows, followed by
                        ' one child node per element of its cfe list. This tree is three levels
                        ' deep: group, sub-item, row.
                        For i As Integer = TemplateProvider.ProcessProject(10796) To lastCaption.ProcessProject.ProcessProject.bsz.cbf.Count - TemplateProvider.ProcessProject(10792) Step TemplateProvider.ProcessProject(10880)
                            Dim clientResolver As New DevComponents.AdvTree.Node
                            clientResolver.Tag = i
                            clientResolver.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(13630)), CStr(i))

                            ' Same divide, round, String and Single path as the scaled rows above,
                            ' applied to this element's lastCaption.
                            clientResolver.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13671), CSng(CStr(Math.Round(lastCaption.ProcessProject.ProcessProject.bsz.cbf(i).lastCaption / TemplateProvider.cga(10800)))), CSng(TemplateProvider.ProcessProject(10808).ToString()), CSng(CStr(Math.Round(TemplateProvider.cga(10812))))).cla())
                            clientResolver.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13720), lastCaption.ProcessProject.ProcessProject.bsz.cbf(i).firstGenerator, TemplateProvider.ProcessProject(10820), TemplateProvider.ProcessProject(10824)).cla())

                            ' Uses idx so the outer i is not disturbed. The bounds use this
                            ' element's own cfe.Count, so each group can have a different number
                            ' of children, including none.
                            For idx As Integer = TemplateProvider.ProcessProject(10832) To lastCaption.ProcessProject.ProcessProject.bsz.cbf(i).cfe.Count - TemplateProvider.ProcessProject(10828) Step TemplateProvider.ProcessProject(10876)
                                Dim serverString As New DevComponents.AdvTree.Node
                                serverString.Tag = idx
                                serverString.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(13737)), CStr(idx))

                                ' Each cfe child gets five rows, read from that child's fields,
                                ' with extra arguments from TemplateProvider.ProcessProject.
                                serverString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13762), lastCaption.ProcessProject.ProcessProject.bsz.cbf(i).cfe(idx).firstGenerator, TemplateProvider.ProcessProject(10836), TemplateProvider.ProcessProject(10840)).cla())
                                serverString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13787), lastCaption.ProcessProject.ProcessProject.bsz.cbf(i).cfe(idx).firstOutput, TemplateProvider.ProcessProject(10844), TemplateProvider.ProcessProject(10848)).cla())
                                serverString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13804), lastCaption.ProcessProject.ProcessProject.bsz.cbf(i).cfe(idx).propStoreAvailable, TemplateProvider.ProcessProject(10852), TemplateProvider.ProcessProject(10856)).cla())
                                serverString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13813), lastCaption.ProcessProject.ProcessProject.bsz.cbf(i).cfe(idx).lastCaption, TemplateProvider.ProcessProject(10860), TemplateProvider.ProcessProject(10864)).cla())
                                serverString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(13822), lastCaption.ProcessProject.ProcessProject.bsz.cbf(i).cfe(idx).wrapperMap, TemplateProvider.ProcessProject(10868), TemplateProvider.ProcessProject(10872)).cla())

                                'attach
                                clientResolver.Nodes.Add(serverString)
                                ServerToken.cis()
                            Next

                            ' Added to fj only after all its cfe children are attached, so the
                            ' group is already complete when it enters the list.
                            fj.Add(clientResolver)
                            ServerToken.cis()
                        Next

                        ' Same clear-then-AddRange load as the events tree, here for the groups
                        ' built from cbf.
                        Me.AdvTree_SupplyGroups.Nodes.Clear()
                        Me.AdvTree_SupplyGroups.Nodes.AddRange(fj.ToArray())

                        ' fl holds a mix: four plain rows first, then one category node holding
                        ' the bits of parentQuery.
                        fl.Clear()

                        fl.Add(New EditorOptions(AspectResolver.ProcessProject(13839), lastCaption.ProcessProject.ProcessProject.bsz.syncObjectEnabled, TemplateProvider.ProcessProject(10884), TemplateProvider.ProcessProject(10888)).cla())
                        ' Scaled with the same divide, round, String and Single path as the other
                        ' rounded rows.
                        fl.Add(New EditorOptions(AspectResolver.ProcessProject(13880), CSng(CStr(Math.Round(lastCaption.ProcessProject.ProcessProject.bsz.sessionCache / TemplateProvider.cga(10892)))), CSng(TemplateProvider.ProcessProject(10900).ToString()), CSng(CStr(Math.Round(TemplateProvider.cga(10904))))).cla())
                        fl.Add(New EditorOptions(AspectResolver.ProcessProject(13921), lastCaption.ProcessProject.ProcessProject.bsz.dataList, TemplateProvider.ProcessProject(10912), TemplateProvider.ProcessProject(10916)).cla())
                        fl.Add(New EditorOptions(AspectResolver.ProcessProject(13962), lastCaption.ProcessProject.ProcessProject.bsz.parentOutput, TemplateProvider.ProcessProject(10920), TemplateProvider.ProcessProject(10924)).cla())
                        ' parentQuery is formatted with a format string from AspectResolver,
                        ' padded on the left to a fixed width with a fixed character, passed to
                        ' ServerToken.cih and wrapped in a BitArray. PadLeft never truncates: a
                        ' 3-character text padded to width 8 gains 5 leading characters, while a
                        ' 10-character text stays 10 long. So the BitArray size follows whatever
                        ' cih returns for that text.
                        Dim list = New BitArray(ServerToken.cih(lastCaption.ProcessProject.ProcessProject.bsz.parentQuery.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(10928), ChrW(TemplateProvider.ProcessProject(10932)))))
                        Dim clause As New DevComponents.AdvTree.Node
                        clause.Tag = TemplateProvider.ProcessProject(10936)
                        clause.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(14003))
                        ' One row per bit, so the row count follows list.Length. Labels are built
                        ' at run time from a prefix plus the index, through
                        ' ServerToken.CloneTreeNode.
                        For idx As Integer = TemplateProvider.ProcessProject(10944) To list.Length - TemplateProvider.ProcessProject(10940) Step TemplateProvider.ProcessProject(10948)
                            ' list.Get(idx) reads bit idx as a Boolean, which becomes the row
                            ' value. No extra arguments are passed.
                            clause.Nodes.Add(New EditorOptions(ServerToken.CloneTreeNode(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(14044)), CStr(idx))), list.Get(idx)).cla())
                            ServerToken.cis()
                        Next
                        ' The bit group is appended last, so it appears below the four value rows.
                        fl.Add(clause)
                        ' The tree is loaded from fl only after the bit group is in the list.
                        Me.AdvTree_ActiveCampStates.Nodes.Clear()
                        Me.AdvTree_ActiveCampStates.Nodes.AddRange(fl.ToArray())

                        ' fm is cleared inside the bsz branch, like fi and fj.
                        fm.Clear()

                        ' Each caz element becomes one node with four rows, labelled with its
                        ' index and tagged with it.
                        For i As Integer = TemplateProvider.ProcessProject(10956) To lastCaption.ProcessProject.ProcessProject.bsz.caz.Count - TemplateProvider.ProcessProject(10952) Step TemplateProvider.ProcessProject(10992)
                            Dim projectString As New DevComponents.AdvTree.Node
                            projectString.Tag = i
                            projectString.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(14077)), CStr(i))

                            projectString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14094), lastCaption.ProcessProject.ProcessProject.bsz.caz(i).lastCaption, TemplateProvider.ProcessProject(10960), TemplateProvider.ProcessProject(10964)).cla())
                            projectString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14135), lastCaption.ProcessProject.ProcessProject.bsz.caz(i).propStoreAvailable, TemplateProvider.ProcessProject(10968), TemplateProvider.ProcessProject(10972)).cla())
                            projectString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14192), lastCaption.ProcessProject.ProcessProject.bsz.caz(i).firstOutput, TemplateProvider.ProcessProject(10976), TemplateProvider.ProcessProject(10980)).cla())
                            projectString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14233), lastCaption.ProcessProject.ProcessProject.bsz.caz(i).firstGenerator, TemplateProvider.ProcessProject(10984), TemplateProvider.ProcessProject(10988)).cla())

                            fm.Add(projectString)
                            ServerToken.cis()
                        Next
                        ' Same clear-then-AddRange load, replacing any earlier nodes.
                        Me.AdvTree_PearsonUnlocks.Nodes.Clear()
                        Me.AdvTree_PearsonUnlocks.Nodes.AddRange(fm.ToArray())

                        ' fn is cleared inside the bsz branch, so it is refreshed only when bsz
                        ' exists.
                        fn.Clear()

                        ' No group node here. Each cbd element becomes a single row labelled with
                        ' its index, so AdvTree_Contributions is a flat list with one row per
                        ' element.
                        For i As Integer = TemplateProvider.ProcessProject(11000) To lastCaption.ProcessProject.ProcessProject.bsz.cbd.Count - TemplateProvider.ProcessProject(10996) Step TemplateProvider.ProcessProject(11012)
                            fn.Add(New EditorOptions(ServerToken.CloneTreeNode(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(14274)), CStr(i))), lastCaption.ProcessProject.ProcessProject.bsz.cbd(i), TemplateProvider.ProcessProject(11004), TemplateProvider.ProcessProject(11008)).cla())
                            ServerToken.cis()
                        Next
                        ' Loaded from fn the same way as the other trees, after the list is
                        ' complete.
                        Me.AdvTree_Contributions.Nodes.Clear()
                        Me.AdvTree_Contributions.Nodes.AddRange(fn.ToArray())

                    End If

                    ' Sits outside the bsz block, so it runs whether or not bsz exists.
                    Me.AdvTree_Main.Nodes.Clear()
                    Me.AdvTree_Main.Nodes.AddRange(fh.ToArray())

                    ' bsv is checked on its own, apart from bsz, so AdvTree_Purchases can be
                    ' loaded when bsz is Nothing, and the bsz trees can be loaded when bsv is
                    ' Nothing.
                    If lastCaption.ProcessProject.ProcessProject.bsv IsNot Nothing Then
                        ' Unlike fh, fk is cleared inside its own null check. When bsv is Nothing,
                        ' both fk and AdvTree_Purchases stay as they were.
                        fk.Clear()

                        ' Each bsv element becomes one node with eight rows, tagged and labelled
                        ' with its index.
                        For i As Integer = TemplateProvider.ProcessProject(11020) To lastCaption.ProcessProject.ProcessProject.bsv.Count - TemplateProvider.ProcessProject(11016) Step TemplateProvider.ProcessProject(11080)
                            Dim serverDictionaryString As New DevComponents.AdvTree.Node
                            serverDictionaryString.Tag = i
                            serverDictionaryString.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(14291)), CStr(i))

                            ' Label and value only. The other seven rows pass two extra arguments
                            ' from TemplateProvider.ProcessProject.
                            serverDictionaryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14308), lastCaption.ProcessProject.ProcessProject.bsv(i).cat).cla())
                            serverDictionaryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14333), lastCaption.ProcessProject.ProcessProject.bsv(i).lineDisposed, TemplateProvider.ProcessProject(11024), TemplateProvider.ProcessProject(11028)).cla())
                            serverDictionaryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14358), lastCaption.ProcessProject.ProcessProject.bsv(i).parentQuery, TemplateProvider.ProcessProject(11032), TemplateProvider.ProcessProject(11036)).cla())
                            serverDictionaryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14383), lastCaption.ProcessProject.ProcessProject.bsv(i).lastCaption, TemplateProvider.ProcessProject(11040), TemplateProvider.ProcessProject(11044)).cla())
                            serverDictionaryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14424), lastCaption.ProcessProject.ProcessProject.bsv(i).firstOutput, TemplateProvider.ProcessProject(11048), TemplateProvider.ProcessProject(11052)).cla())
                            serverDictionaryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14465), lastCaption.ProcessProject.ProcessProject.bsv(i).firstGenerator, TemplateProvider.ProcessProject(11056), TemplateProvider.ProcessProject(11060)).cla())
                            serverDictionaryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14498), lastCaption.ProcessProject.ProcessProject.bsv(i).propStoreAvailable, TemplateProvider.ProcessProject(11064), TemplateProvider.ProcessProject(11068)).cla())
                            serverDictionaryString.Nodes.Add(New EditorOptions(AspectResolver.ProcessProject(14539), lastCaption.ProcessProject.ProcessProject.bsv(i).wrapperMap, TemplateProvider.ProcessProject(11072), TemplateProvider.ProcessProject(11076)).cla())
                            fk.Add(serverDictionaryString)
                            ServerToken.cis()
                        Next

                        ' Loaded only after every bsv element has been turned into a node in fk.
                        Me.AdvTree_Purchases.Nodes.Clear()
                        Me.AdvTree_Purchases.Nodes.AddRange(fk.ToArray())
                    End If

                End If
            End If
        End If

        'save it!
        fg = lastCaption
    End Sub


    ''' <summary>
    ''' Holds the RegistryQueue passed to the constructor. It is assigned after all trees are built,
    ''' and it gets the argument even when that is Nothing or when an inner member was Nothing.
    ''' </summary>
    Private fg As RegistryQueue = Nothing

    ''' <summary>
    ''' One node list per tree: fh feeds AdvTree_Main, fi AdvTree_Events, fj AdvTree_SupplyGroups,
    ''' fk AdvTree_Purchases, fl AdvTree_ActiveCampStates, fm AdvTree_PearsonUnlocks and fn
    ''' AdvTree_Contributions. Each is created with the instance and kept after loading.
    ''' </summary>
    Private fh As New List(Of DevComponents.AdvTree.Node)
    Private fi As New List(Of DevComponents.AdvTree.Node)
    Private fj As New List(Of DevComponents.AdvTree.Node)
    Private fk As New List(Of DevComponents.AdvTree.Node)
    Private fl As New List(Of DevComponents.AdvTree.Node)
    Private fm As New List(Of DevComponents.AdvTree.Node)
    Private fn As New List(Of DevComponents.AdvTree.Node)
End Class
