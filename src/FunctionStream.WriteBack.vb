' Copies edited values from several DevComponents AdvTree node collections back into the object
' reached through fg.ProcessProject.ProcessProject, and writes nothing unless every link of that
' chain is non-null. The collections are walked one after another in a fixed order (fh, fi, fj,
' fl, fm, fn, fk), and inside a node the position of each child selects which target field
' receives that child's value. A child contributes only when its Tag is an EditorOptions whose
' ckz() returns True; its value is read through ProcessProject with a Boolean argument and
' converted by CInt, CBool, Single.Parse or a Substring-then-CInt step. Every write lands in place
' as the walk goes, so an exception partway through leaves all earlier assignments applied and
' skips the remaining sections.
Imports DevComponents.AdvTree

Partial Public NotInheritable Class FunctionStream
    Inherits UserControl

    ''' <summary>
    ''' Takes no arguments and returns nothing: all input comes from the node collections and every
    ''' result lands in fields of the target object, so the nodes must be populated before this is
    ''' called. Because the mapping from child to field is purely positional, adding, removing or
    ''' reordering a child node shifts every later child in that group onto a different field.
    ''' </summary>
    Public Sub DeployPackage()
        ' The enumerators are declared at method scope and start as Nothing so that each Finally
        ' block can reach the one its Try created; each child enumerator variable is reused for
        ' every node its loop visits.
        Dim nodeEnumerator1 As List(Of Node).Enumerator = Nothing
        Dim childEnumerator1 As IEnumerator = Nothing, childEnumerator2 As IEnumerator = Nothing, childEnumerator3 As IEnumerator = Nothing, childEnumerator4 As IEnumerator = Nothing, childEnumerator5 As IEnumerator = Nothing, childEnumerator6 As IEnumerator = Nothing
        Dim nodeEnumerator2 As List(Of Node).Enumerator = Nothing
        Dim childEnumerator7 As IEnumerator = Nothing
        Dim nodeEnumerator3 As List(Of Node).Enumerator = Nothing
        Dim childEnumerator8 As IEnumerator = Nothing, grandchildEnumerator As IEnumerator = Nothing
        Dim nodeEnumerator4 As List(Of Node).Enumerator = Nothing
        Dim childEnumerator9 As IEnumerator = Nothing
        Dim nodeEnumerator5 As List(Of Node).Enumerator = Nothing
        Dim childEnumerator10 As IEnumerator = Nothing
        Dim nodeEnumerator6 As List(Of Node).Enumerator = Nothing, nodeEnumerator7 As List(Of Node).Enumerator = Nothing
        Dim childEnumerator11 As IEnumerator = Nothing
        ' These three nested checks guard the whole method: if fg, fg.ProcessProject or
        ' fg.ProcessProject.ProcessProject is Nothing, no collection is enumerated and no field
        ' changes.
        If fg IsNot Nothing Then
            If fg.ProcessProject IsNot Nothing Then
                If fg.ProcessProject.ProcessProject IsNot Nothing Then
                    ' Position counter used only by the fn section; it gets its start value just
                    ' before that loop, not here.
                    Dim slotIndex As Integer
                    Try
                        ' A List(Of Node).Enumerator makes MoveNext throw
                        ' InvalidOperationException if fh is changed during the walk, so nothing
                        ' reached from inside this loop may add nodes to fh or remove them.
                        nodeEnumerator1 = fh.GetEnumerator()
                        While nodeEnumerator1.MoveNext()
                            Dim node As Node = nodeEnumerator1.Current
                            ' Every top-level node's Tag must render as integer text; a Tag of
                            ' Nothing throws NullReferenceException and non-numeric text throws
                            ' InvalidCastException before any child of that node is read.
                            Dim kind As Integer = CInt(node.Tag.ToString())
                            ' Select Case runs only the first Case whose provider value equals
                            ' kind. A node whose kind matches none of the six values is passed
                            ' over and its children are never read, and if two provider values
                            ' were equal only the earlier branch could run.
                            Select Case kind
                                Case TemplateProvider.ProcessProject(9540)
                                    ' index is the child position within this group. It starts
                                    ' from a provider value, and each branch compares it against
                                    ' literal 0 or another provider value, so the field a child
                                    ' feeds depends only on its order among its siblings.
                                    Dim index As Integer = TemplateProvider.ProcessProject(9544)
                                    Try
                                        childEnumerator1 = node.Nodes.GetEnumerator()
                                        While childEnumerator1.MoveNext()
                                            ' DirectCast requires every child to be a Node and
                                            ' throws InvalidCastException otherwise. TryCast turns
                                            ' a Tag of any other type into Nothing, so such a
                                            ' child is skipped without an error.
                                            Dim options As EditorOptions = TryCast(DirectCast(childEnumerator1.Current, Node).Tag, EditorOptions)
                                            If options IsNot Nothing Then
                                                ' Only options whose ckz() returns True are written
                                                ' back; for the others the target field keeps its
                                                ' current value.
                                                If options.ckz() Then
                                                    If index = 0 Then
                                                        ' Writes a Single into one element of bqo.
                                                        ' Single.Parse uses the current culture, so text
                                                        ' with a different decimal separator, or text that
                                                        ' is not numeric, throws FormatException and ends
                                                        ' the whole method with earlier writes kept.
                                                        fg.ProcessProject.ProcessProject.bqo(TemplateProvider.ProcessProject(9548)) = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9552) <> 0)))
                                                    ElseIf index = TemplateProvider.ProcessProject(9556) Then
                                                        fg.ProcessProject.ProcessProject.bqo(TemplateProvider.ProcessProject(9560)) = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9564) <> 0)))
                                                    ElseIf index = TemplateProvider.ProcessProject(9568) Then
                                                        fg.ProcessProject.ProcessProject.bqo(TemplateProvider.ProcessProject(9572)) = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9576) <> 0)))
                                                    End If
                                                End If
                                            End If
                                            ' The position advances for every child, skipped ones
                                            ' included. A child whose Tag is not EditorOptions, or
                                            ' whose ckz() is False, still uses up its slot, so the
                                            ' children after it keep their intended fields.
                                            index = index + TemplateProvider.ProcessProject(9580)
                                            ' Called after each child whether or not anything was
                                            ' written, so it runs once for every visited child in
                                            ' every section, and again once per top-level node.
                                            ServerToken.cis()
                                        End While
                                    Finally
                                        ' Follows the For Each cleanup pattern: the AdvTree child
                                        ' enumerator is typed only as IEnumerator, so it is
                                        ' disposed only when the runtime object implements
                                        ' IDisposable.
                                        If TryCast(childEnumerator1, IDisposable) IsNot Nothing Then
                                            TryCast(childEnumerator1, IDisposable).Dispose()
                                        End If
                                    End Try
                                Case TemplateProvider.ProcessProject(9584)
                                    ' This group writes directly into bsz fields of mixed types.
                                    ' Each branch therefore chooses its own conversion, and the
                                    ' conversion must suit the type of the field it assigns.
                                    Dim index As Integer = TemplateProvider.ProcessProject(9588)
                                    Try
                                        childEnumerator2 = node.Nodes.GetEnumerator()
                                        While childEnumerator2.MoveNext()
                                            Dim options As EditorOptions = TryCast(DirectCast(childEnumerator2.Current, Node).Tag, EditorOptions)
                                            If options IsNot Nothing Then
                                                If options.ckz() Then
                                                    If index = 0 Then
                                                        ' CInt on the returned Object rounds a fractional
                                                        ' numeric value to the nearest even integer, so 2.5
                                                        ' gives 2 and 3.5 gives 4. Text that is not numeric
                                                        ' throws InvalidCastException.
                                                        fg.ProcessProject.ProcessProject.bsz.idID = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9592) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9596) Then
                                                        ' CBool accepts Boolean values, the texts "True" and
                                                        ' "False", and numbers, where any non-zero number
                                                        ' such as 5 gives True and 0 gives False.
                                                        fg.ProcessProject.ProcessProject.bsz.cbg = CBool(options.ProcessProject(TemplateProvider.ProcessProject(9600) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9604) Then
                                                        fg.ProcessProject.ProcessProject.bsz.lastCategory = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9608) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9612) Then
                                                        ' Three consecutive positions fill three elements of
                                                        ' bsz.cbh. The element index and the Boolean
                                                        ' argument for the option read each come from their
                                                        ' own provider value.
                                                        fg.ProcessProject.ProcessProject.bsz.cbh(TemplateProvider.ProcessProject(9616)) = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9620) <> 0)))
                                                    ElseIf index = TemplateProvider.ProcessProject(9624) Then
                                                        fg.ProcessProject.ProcessProject.bsz.cbh(TemplateProvider.ProcessProject(9628)) = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9632) <> 0)))
                                                    ElseIf index = TemplateProvider.ProcessProject(9636) Then
                                                        fg.ProcessProject.ProcessProject.bsz.cbh(TemplateProvider.ProcessProject(9640)) = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9644) <> 0)))
                                                    ElseIf index = TemplateProvider.ProcessProject(9648) Then
                                                        ' The last compared position in this group; children
                                                        ' beyond it are still walked and counted but match
                                                        ' no branch, so they write nothing.
                                                        fg.ProcessProject.ProcessProject.bsz.cbi = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9652) <> 0)))
                                                    End If
                                                End If
                                            End If
                                            index = index + TemplateProvider.ProcessProject(9656)
                                            ServerToken.cis()
                                        End While
                                    Finally
                                        If TryCast(childEnumerator2, IDisposable) IsNot Nothing Then
                                            TryCast(childEnumerator2, IDisposable).Dispose()
                                        End If
                                    End Try
                                ' The third group writes one Boolean, two Singles and four
                                ' Integers into bsz, chosen by child position in the same way as
                                ' the groups above.
                                Case TemplateProvider.ProcessProject(9660)
                                    Dim index As Integer = TemplateProvider.ProcessProject(9664)
                                    Try
                                        childEnumerator3 = node.Nodes.GetEnumerator()
                                        While childEnumerator3.MoveNext()
                                            Dim options As EditorOptions = TryCast(DirectCast(childEnumerator3.Current, Node).Tag, EditorOptions)
                                            If options IsNot Nothing Then
                                                If options.ckz() Then
                                                    If index = 0 Then
                                                        fg.ProcessProject.ProcessProject.bsz.cbc = CBool(options.ProcessProject(TemplateProvider.ProcessProject(9668) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9672) Then
                                                        fg.ProcessProject.ProcessProject.bsz.cbb = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9676) <> 0)))
                                                    ElseIf index = TemplateProvider.ProcessProject(9680) Then
                                                        fg.ProcessProject.ProcessProject.bsz.cba = Single.Parse(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9684) <> 0)))
                                                    ElseIf index = TemplateProvider.ProcessProject(9688) Then
                                                        fg.ProcessProject.ProcessProject.bsz.currentCaption = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9692) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9696) Then
                                                        fg.ProcessProject.ProcessProject.bsz.timerCache = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9700) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9704) Then
                                                        fg.ProcessProject.ProcessProject.bsz.syncObjectAvailable = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9708) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9712) Then
                                                        fg.ProcessProject.ProcessProject.bsz.lockInitialized = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9716) <> 0))
                                                    End If
                                                End If
                                            End If
                                            index = index + TemplateProvider.ProcessProject(9720)
                                            ServerToken.cis()
                                        End While
                                    Finally
                                        If TryCast(childEnumerator3, IDisposable) IsNot Nothing Then
                                            TryCast(childEnumerator3, IDisposable).Dispose()
                                        End If
                                    End Try
                                Case TemplateProvider.ProcessProject(9724)
                                    Dim index As Integer = TemplateProvider.ProcessProject(9728)
                                    Try
                                        childEnumerator4 = node.Nodes.GetEnumerator()
                                        While childEnumerator4.MoveNext()
                                            Dim options As EditorOptions = TryCast(DirectCast(childEnumerator4.Current, Node).Tag, EditorOptions)
                                            If options IsNot Nothing Then
                                                If options.ckz() Then
                                                    If index = 0 Then
                                                        ' Drops a fixed-length prefix from the option's text
                                                        ' before converting it. For instance, with an offset
                                                        ' of 2 the text "ID42" becomes "42" and CInt gives
                                                        ' 42. If the offset is larger than the text's
                                                        ' length, Substring throws
                                                        ' ArgumentOutOfRangeException.
                                                        fg.ProcessProject.ProcessProject.bsz.urlID = CInt(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9732) <> 0)).Substring(TemplateProvider.ProcessProject(9736)).ToString())
                                                    ElseIf index = TemplateProvider.ProcessProject(9740) Then
                                                        fg.ProcessProject.ProcessProject.bsz.generatorCache = CInt(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9744) <> 0)).Substring(TemplateProvider.ProcessProject(9748)).ToString())
                                                    ElseIf index = TemplateProvider.ProcessProject(9752) Then
                                                        fg.ProcessProject.ProcessProject.bsz.versionHandle = CInt(CStr(options.ProcessProject(TemplateProvider.ProcessProject(9756) <> 0)).Substring(TemplateProvider.ProcessProject(9760)).ToString())
                                                    End If
                                                End If
                                            End If
                                            index = index + TemplateProvider.ProcessProject(9764)
                                            ServerToken.cis()
                                        End While
                                    Finally
                                        If TryCast(childEnumerator4, IDisposable) IsNot Nothing Then
                                            TryCast(childEnumerator4, IDisposable).Dispose()
                                        End If
                                    End Try
                                ' The fifth group compares eleven positions, each converted with
                                ' CInt into an Integer field of bsz.
                                Case TemplateProvider.ProcessProject(9768)
                                    Dim index As Integer = TemplateProvider.ProcessProject(9772)
                                    Try
                                        childEnumerator5 = node.Nodes.GetEnumerator()
                                        While childEnumerator5.MoveNext()
                                            Dim options As EditorOptions = TryCast(DirectCast(childEnumerator5.Current, Node).Tag, EditorOptions)
                                            If options IsNot Nothing Then
                                                If options.ckz() Then
                                                    If index = 0 Then
                                                        fg.ProcessProject.ProcessProject.bsz.color = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9776) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9780) Then
                                                        fg.ProcessProject.ProcessProject.bsz.pathLength = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9784) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9788) Then
                                                        fg.ProcessProject.ProcessProject.bsz.uriToken = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9792) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9796) Then
                                                        fg.ProcessProject.ProcessProject.bsz.queryAvailable = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9800) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9804) Then
                                                        fg.ProcessProject.ProcessProject.bsz.captionInitialized = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9808) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9812) Then
                                                        fg.ProcessProject.ProcessProject.bsz.handlerList = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9816) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9820) Then
                                                        fg.ProcessProject.ProcessProject.bsz.activeKeywords = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9824) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9828) Then
                                                        fg.ProcessProject.ProcessProject.bsz.filterEnabled = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9832) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9836) Then
                                                        fg.ProcessProject.ProcessProject.bsz.childUri = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9840) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9844) Then
                                                        fg.ProcessProject.ProcessProject.bsz.lineHandle = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9848) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9852) Then
                                                        ' Eleventh and last compared position of this group;
                                                        ' any further children are counted but write
                                                        ' nothing.
                                                        fg.ProcessProject.ProcessProject.bsz.fontInstance = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9856) <> 0))
                                                    End If
                                                End If
                                            End If
                                            index = index + TemplateProvider.ProcessProject(9860)
                                            ServerToken.cis()
                                        End While
                                    Finally
                                        If TryCast(childEnumerator5, IDisposable) IsNot Nothing Then
                                            TryCast(childEnumerator5, IDisposable).Dispose()
                                        End If
                                    End Try
                                ' The sixth group maps sixteen child positions onto sixteen
                                ' Integer fields of bsz, all converted with CInt.
                                Case TemplateProvider.ProcessProject(9864)
                                    Dim index As Integer = TemplateProvider.ProcessProject(9868)
                                    Try
                                        childEnumerator6 = node.Nodes.GetEnumerator()
                                        While childEnumerator6.MoveNext()
                                            Dim options As EditorOptions = TryCast(DirectCast(childEnumerator6.Current, Node).Tag, EditorOptions)
                                            If options IsNot Nothing Then
                                                If options.ckz() Then
                                                    If index = 0 Then
                                                        fg.ProcessProject.ProcessProject.bsz.propStoreAvailable = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9872) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9876) Then
                                                        fg.ProcessProject.ProcessProject.bsz.firstOutput = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9880) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9884) Then
                                                        fg.ProcessProject.ProcessProject.bsz.wrapperMap = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9888) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9892) Then
                                                        fg.ProcessProject.ProcessProject.bsz.lineDisposed = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9896) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9900) Then
                                                        fg.ProcessProject.ProcessProject.bsz.lastCaption = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9904) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9908) Then
                                                        fg.ProcessProject.ProcessProject.bsz.firstGenerator = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9912) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9916) Then
                                                        fg.ProcessProject.ProcessProject.bsz.currentHandler = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9920) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9924) Then
                                                        fg.ProcessProject.ProcessProject.bsz.colorSet = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9928) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9932) Then
                                                        fg.ProcessProject.ProcessProject.bsz.logID = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9936) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9940) Then
                                                        fg.ProcessProject.ProcessProject.bsz.activeName = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9944) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9948) Then
                                                        fg.ProcessProject.ProcessProject.bsz.url = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9952) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9956) Then
                                                        fg.ProcessProject.ProcessProject.bsz.generatorHandle = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9960) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9964) Then
                                                        fg.ProcessProject.ProcessProject.bsz.lock = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9968) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9972) Then
                                                        fg.ProcessProject.ProcessProject.bsz.captionID = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9976) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9980) Then
                                                        fg.ProcessProject.ProcessProject.bsz.windowEnabled = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9984) <> 0))
                                                    ElseIf index = TemplateProvider.ProcessProject(9988) Then
                                                        ' Sixteenth and last compared position; a
                                                        ' seventeenth child would be walked but would write
                                                        ' nothing.
                                                        fg.ProcessProject.ProcessProject.bsz.sessionInitialized = CInt(options.ProcessProject(TemplateProvider.ProcessProject(9992) <> 0))
                                                    End If
                                                End If
                                            End If
                                            index = index + TemplateProvider.ProcessProject(9996)
                                            ServerToken.cis()
                                        End While
                                    Finally
                                        If TryCast(childEnumerator6, IDisposable) IsNot Nothing Then
                                            TryCast(childEnumerator6, IDisposable).Dispose()
                                        End If
                                    End Try
                            End Select
                            ' Runs once per top-level fh node, including nodes whose kind matched
                            ' no Case.
                            ServerToken.cis()
                        End While
                    Finally
                        ' Disposing the List enumerator in Finally closes the fh walk even when a
                        ' conversion throws. The exception still leaves the method, so none of the
                        ' later sections run in that case.
                        nodeEnumerator1.Dispose()
                    End Try
                    Try
                        ' Unlike fh, every fi node is handled the same way: its Tag gives the key
                        ' into bsz.caw, and its children fill up to five fields of that entry by
                        ' position.
                        nodeEnumerator2 = fi.GetEnumerator()
                        While nodeEnumerator2.MoveNext()
                            Dim node As Node = nodeEnumerator2.Current
                            Dim kind As Integer = CInt(node.Tag.ToString())
                            ' The position restarts for each fi node, so every node's children are
                            ' mapped independently.
                            Dim index As Integer = TemplateProvider.ProcessProject(10000)
                            Try
                                childEnumerator7 = node.Nodes.GetEnumerator()
                                While childEnumerator7.MoveNext()
                                    Dim options As EditorOptions = TryCast(DirectCast(childEnumerator7.Current, Node).Tag, EditorOptions)
                                    If options IsNot Nothing Then
                                        If options.ckz() Then
                                            If index = 0 Then
                                                ' All children of this node use the same kind, so
                                                ' they all write into the one caw entry selected by
                                                ' the parent node's Tag.
                                                fg.ProcessProject.ProcessProject.bsz.caw(kind).wrapperMap = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10004) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10008) Then
                                                fg.ProcessProject.ProcessProject.bsz.caw(kind).firstGenerator = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10012) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10016) Then
                                                fg.ProcessProject.ProcessProject.bsz.caw(kind).firstOutput = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10020) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10024) Then
                                                fg.ProcessProject.ProcessProject.bsz.caw(kind).lastCaption = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10028) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10032) Then
                                                ' Fifth and last compared position; later children
                                                ' of the same node write nothing.
                                                fg.ProcessProject.ProcessProject.bsz.caw(kind).propStoreAvailable = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10036) <> 0))
                                            End If
                                        End If
                                    End If
                                    index = index + TemplateProvider.ProcessProject(10040)
                                    ServerToken.cis()
                                End While
                            Finally
                                If TryCast(childEnumerator7, IDisposable) IsNot Nothing Then
                                    TryCast(childEnumerator7, IDisposable).Dispose()
                                End If
                            End Try
                            ServerToken.cis()
                        End While
                    Finally
                        nodeEnumerator2.Dispose()
                    End Try
                    Try
                        ' The fj section mixes leaf children with group children inside each node,
                        ' and it writes into an entry looked up from bsz.cbf instead of a field of
                        ' bsz itself.
                        nodeEnumerator3 = fj.GetEnumerator()
                        While nodeEnumerator3.MoveNext()
                            Dim node As Node = nodeEnumerator3.Current
                            ' entry is looked up once per node by the node's integer Tag. If cbf
                            ' yields Nothing, the node and all its children are skipped without an
                            ' error.
                            Dim entry As Emulator.PartitionConverter.DriveDesigner.AssemblySite = fg.ProcessProject.ProcessProject.bsz.cbf(CInt(node.Tag.ToString()))
                            If entry IsNot Nothing Then
                                Dim index As Integer = TemplateProvider.ProcessProject(10044)
                                Try
                                    childEnumerator8 = node.Nodes.GetEnumerator()
                                    While childEnumerator8.MoveNext()
                                        Dim childNode As Node = DirectCast(childEnumerator8.Current, Node)
                                        ' Children before the provider threshold are leaves
                                        ' written into entry itself. Children at or past it are
                                        ' treated as groups whose own Tag is an integer key and
                                        ' whose children write into entry.cfe(childKind).
                                        If index < TemplateProvider.ProcessProject(10048) Then
                                            Dim options As EditorOptions = TryCast(childNode.Tag, EditorOptions)
                                            If options IsNot Nothing Then
                                                If options.ckz() Then
                                                    If index = 0 Then
                                                        ' Strips a prefix of fixed length before CInt, as in
                                                        ' the earlier Substring branches; the same length
                                                        ' and conversion rules apply.
                                                        entry.lastCaption = CInt(CStr(options.ProcessProject(TemplateProvider.ProcessProject(10052) <> 0)).Substring(TemplateProvider.ProcessProject(10056)).ToString())
                                                    ElseIf index = TemplateProvider.ProcessProject(10060) Then
                                                        entry.firstGenerator = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10064) <> 0))
                                                    End If
                                                End If
                                            End If
                                        Else
                                            ' A group child's Tag must render as integer text,
                                            ' otherwise CInt throws. This differs from the leaf
                                            ' children above, whose Tags are read as
                                            ' EditorOptions.
                                            Dim childKind As Integer = CInt(childNode.Tag.ToString())
                                            ' subIndex restarts for each group child and is
                                            ' separate from index, so the fields inside cfe are
                                            ' chosen by position among that group's own children.
                                            Dim subIndex As Integer = TemplateProvider.ProcessProject(10068)
                                            Try
                                                ' grandchildEnumerator is reused for every group
                                                ' child and disposed in its own Finally each time.
                                                grandchildEnumerator = childNode.Nodes.GetEnumerator()
                                                While grandchildEnumerator.MoveNext()
                                                    Dim subOptions As EditorOptions = TryCast(DirectCast(grandchildEnumerator.Current, Node).Tag, EditorOptions)
                                                    If subOptions IsNot Nothing Then
                                                        If subOptions.ckz() Then
                                                            If subIndex = 0 Then
                                                                ' Every write in this group goes to the cfe entry
                                                                ' chosen by childKind, so grandchildren of different
                                                                ' group children never share a target.
                                                                entry.cfe(childKind).firstGenerator = CInt(subOptions.ProcessProject(TemplateProvider.ProcessProject(10072) <> 0))
                                                            ElseIf subIndex = TemplateProvider.ProcessProject(10076) Then
                                                                entry.cfe(childKind).firstOutput = CInt(subOptions.ProcessProject(TemplateProvider.ProcessProject(10080) <> 0))
                                                            ElseIf subIndex = TemplateProvider.ProcessProject(10084) Then
                                                                entry.cfe(childKind).propStoreAvailable = CInt(subOptions.ProcessProject(TemplateProvider.ProcessProject(10088) <> 0))
                                                            ElseIf subIndex = TemplateProvider.ProcessProject(10092) Then
                                                                entry.cfe(childKind).lastCaption = CInt(subOptions.ProcessProject(TemplateProvider.ProcessProject(10096) <> 0))
                                                            ElseIf subIndex = TemplateProvider.ProcessProject(10100) Then
                                                                entry.cfe(childKind).wrapperMap = CInt(subOptions.ProcessProject(TemplateProvider.ProcessProject(10104) <> 0))
                                                            End If
                                                        End If
                                                    End If
                                                    subIndex = subIndex + TemplateProvider.ProcessProject(10108)
                                                    ServerToken.cis()
                                                End While
                                            Finally
                                                If TryCast(grandchildEnumerator, IDisposable) IsNot Nothing Then
                                                    TryCast(grandchildEnumerator, IDisposable).Dispose()
                                                End If
                                            End Try
                                        End If
                                        ' index advances for both leaf and group children, so a
                                        ' group still uses up a position. Once index reaches the
                                        ' threshold, every later child of the node is treated as a
                                        ' group.
                                        index = index + TemplateProvider.ProcessProject(10112)
                                        ServerToken.cis()
                                    End While
                                Finally
                                    If TryCast(childEnumerator8, IDisposable) IsNot Nothing Then
                                        TryCast(childEnumerator8, IDisposable).Dispose()
                                    End If
                                End Try
                            End If
                            ' Runs for every fj node, including nodes skipped because cbf returned
                            ' Nothing.
                            ServerToken.cis()
                        End While
                    Finally
                        nodeEnumerator3.Dispose()
                    End Try
                    Try
                        ' The fl section treats a node with children as a bit set for
                        ' bsz.parentQuery and a node without children as a single option. Both
                        ' kinds share one position counter.
                        nodeEnumerator4 = fl.GetEnumerator()
                        ' Set once before the loop, so this counter runs across all fl nodes
                        ' instead of restarting per node.
                        Dim index As Integer = TemplateProvider.ProcessProject(10116)
                        While nodeEnumerator4.MoveNext()
                            Dim node As Node = nodeEnumerator4.Current
                            ' Chooses between the bit-set path and the single-option path by
                            ' whether the node has children; the same node list can mix both
                            ' kinds.
                            If node.HasChildNodes Then
                                ' The BitArray is seeded from the current parentQuery, rendered as
                                ' text, left-padded to a fixed width and passed through
                                ' ServerToken.cih. Bits whose child is skipped therefore keep
                                ' their current values instead of being cleared.
                                Dim bits As BitArray = New BitArray(ServerToken.cih(fg.ProcessProject.ProcessProject.bsz.parentQuery.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(10120), ChrW(TemplateProvider.ProcessProject(10124)))))
                                ' The bit position starts from a provider value for each parent
                                ' node, so every parent node's children address the same range of
                                ' bits.
                                Dim bitIndex As Integer = TemplateProvider.ProcessProject(10128)
                                Dim bytes As Byte()
                                Try
                                    childEnumerator9 = node.Nodes.GetEnumerator()
                                    While childEnumerator9.MoveNext()
                                        Dim childNode As Node = DirectCast(childEnumerator9.Current, Node)
                                        Dim options As EditorOptions = TryCast(childNode.Tag, EditorOptions)
                                        If options IsNot Nothing Then
                                            If options.ckz() Then
                                                ' BitArray.Set throws ArgumentOutOfRangeException
                                                ' once bitIndex reaches bits.Length, so the number
                                                ' of child nodes must fit within the array.
                                                bits.Set(bitIndex, CBool(options.ProcessProject(TemplateProvider.ProcessProject(10132) <> 0)))
                                            End If
                                        End If
                                        ' The bit position advances for every child, skipped ones
                                        ' included, so each child always controls the same bit.
                                        bitIndex = bitIndex + TemplateProvider.ProcessProject(10136)
                                        ServerToken.cis()
                                    End While
                                Finally
                                    If TryCast(childEnumerator9, IDisposable) IsNot Nothing Then
                                        TryCast(childEnumerator9, IDisposable).Dispose()
                                    End If
                                End Try
                                ' Allocated after the child walk; its length comes from a provider
                                ' value and must hold every bit. CopyTo packs eight bits per byte
                                ' with the lowest bit first, so a 16-bit array fills 2 bytes and
                                ' bit 9 becomes the value 2 in the second byte.
                                bytes = New Byte(TemplateProvider.ProcessProject(10140) - 1) {}
                                ' BitArray.CopyTo throws ArgumentException if the array, counted
                                ' from the given offset, has too few bytes for all the bits.
                                bits.CopyTo(bytes, TemplateProvider.ProcessProject(10144))
                                ' The new value is written back at once. A second parent node in
                                ' fl is seeded from this updated value, so its changes build on
                                ' the first node's changes.
                                fg.ProcessProject.ProcessProject.bsz.parentQuery = ServerToken.cil(ServerToken.chx(bytes))
                            Else
                                Dim options As EditorOptions = TryCast(node.Tag, EditorOptions)
                                If options IsNot Nothing Then
                                    If options.ckz() Then
                                        ' Parent nodes also advance index, so a leaf's field
                                        ' depends on its place among all fl nodes and not only
                                        ' among leaves. For example, if one parent node sits
                                        ' between two leaves, the second leaf's index is two more
                                        ' than the first's.
                                        If index = 0 Then
                                            fg.ProcessProject.ProcessProject.bsz.syncObjectEnabled = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10148) <> 0))
                                        ElseIf index = TemplateProvider.ProcessProject(10152) Then
                                            ' Strips a fixed-length prefix before CInt, with the
                                            ' same length rules as the other Substring branches.
                                            fg.ProcessProject.ProcessProject.bsz.sessionCache = CInt(CStr(options.ProcessProject(TemplateProvider.ProcessProject(10156) <> 0)).Substring(TemplateProvider.ProcessProject(10160)).ToString())
                                        ElseIf index = TemplateProvider.ProcessProject(10164) Then
                                            fg.ProcessProject.ProcessProject.bsz.dataList = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10168) <> 0))
                                        ElseIf index = TemplateProvider.ProcessProject(10172) Then
                                            fg.ProcessProject.ProcessProject.bsz.parentOutput = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10176) <> 0))
                                        End If
                                    End If
                                End If
                            End If
                            ' A literal step of 1 here, unlike the provider-driven steps
                            ' elsewhere, so each fl node takes exactly one position.
                            index = index + 1
                            ServerToken.cis()
                        End While
                    Finally
                        nodeEnumerator4.Dispose()
                    End Try
                    Try
                        ' The fm section repeats the fi pattern against bsz.caz: the node's Tag
                        ' picks the entry and child position picks one of four fields.
                        nodeEnumerator5 = fm.GetEnumerator()
                        While nodeEnumerator5.MoveNext()
                            Dim node As Node = nodeEnumerator5.Current
                            Dim kind As Integer = CInt(node.Tag.ToString())
                            ' Restarts per fm node, so each entry's fields are mapped from that
                            ' node's children only.
                            Dim index As Integer = TemplateProvider.ProcessProject(10180)
                            Try
                                childEnumerator10 = node.Nodes.GetEnumerator()
                                While childEnumerator10.MoveNext()
                                    Dim options As EditorOptions = TryCast(DirectCast(childEnumerator10.Current, Node).Tag, EditorOptions)
                                    If options IsNot Nothing Then
                                        If options.ckz() Then
                                            If index = 0 Then
                                                fg.ProcessProject.ProcessProject.bsz.caz(kind).lastCaption = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10184) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10188) Then
                                                fg.ProcessProject.ProcessProject.bsz.caz(kind).propStoreAvailable = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10192) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10196) Then
                                                fg.ProcessProject.ProcessProject.bsz.caz(kind).firstOutput = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10200) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10204) Then
                                                fg.ProcessProject.ProcessProject.bsz.caz(kind).firstGenerator = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10208) <> 0))
                                            End If
                                        End If
                                    End If
                                    ' Advances for every child, so a fifth child or any after it
                                    ' is counted but writes nothing.
                                    index = index + TemplateProvider.ProcessProject(10212)
                                    ServerToken.cis()
                                End While
                            Finally
                                If TryCast(childEnumerator10, IDisposable) IsNot Nothing Then
                                    TryCast(childEnumerator10, IDisposable).Dispose()
                                End If
                            End Try
                            ServerToken.cis()
                        End While
                    Finally
                        nodeEnumerator5.Dispose()
                    End Try
                    ' The slot counter starts from a provider value just before the fn walk and is
                    ' not reset inside it, so it counts across the whole fn list.
                    slotIndex = TemplateProvider.ProcessProject(10216)
                    Try
                        nodeEnumerator6 = fn.GetEnumerator()
                        While nodeEnumerator6.MoveNext()
                            ' fn nodes are options themselves; the Tag of each top-level node is
                            ' read directly, with no child walk.
                            Dim options As EditorOptions = TryCast(nodeEnumerator6.Current.Tag, EditorOptions)
                            If options IsNot Nothing Then
                                If options.ckz() Then
                                    ' Each accepted option fills the cbd element at the node's
                                    ' position in fn, so the fourth node always targets the
                                    ' starting slot plus three steps.
                                    fg.ProcessProject.ProcessProject.bsz.cbd(slotIndex) = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10220) <> 0))
                                End If
                            End If
                            ' Advances for every node, so a skipped node leaves its cbd element
                            ' unchanged without shifting the nodes after it.
                            slotIndex = slotIndex + TemplateProvider.ProcessProject(10224)
                            ServerToken.cis()
                        End While
                    Finally
                        nodeEnumerator6.Dispose()
                    End Try
                    Try
                        ' The fk section writes into fg.ProcessProject.ProcessProject.bsv(kind)
                        ' rather than into bsz. The node's Tag picks the entry and child position
                        ' picks one of eight fields.
                        nodeEnumerator7 = fk.GetEnumerator()
                        While nodeEnumerator7.MoveNext()
                            Dim node As Node = nodeEnumerator7.Current
                            Dim kind As Integer = CInt(node.Tag.ToString())
                            Dim index As Integer = TemplateProvider.ProcessProject(10228)
                            Try
                                childEnumerator11 = node.Nodes.GetEnumerator()
                                While childEnumerator11.MoveNext()
                                    Dim options As EditorOptions = TryCast(DirectCast(childEnumerator11.Current, Node).Tag, EditorOptions)
                                    If options IsNot Nothing Then
                                        If options.ckz() Then
                                            If index = 0 Then
                                                ' The first position converts with CBool; the
                                                ' remaining seven positions use CInt.
                                                fg.ProcessProject.ProcessProject.bsv(kind).cat = CBool(options.ProcessProject(TemplateProvider.ProcessProject(10232) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10236) Then
                                                fg.ProcessProject.ProcessProject.bsv(kind).lineDisposed = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10240) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10244) Then
                                                fg.ProcessProject.ProcessProject.bsv(kind).parentQuery = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10248) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10252) Then
                                                fg.ProcessProject.ProcessProject.bsv(kind).lastCaption = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10256) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10260) Then
                                                fg.ProcessProject.ProcessProject.bsv(kind).firstOutput = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10264) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10268) Then
                                                fg.ProcessProject.ProcessProject.bsv(kind).firstGenerator = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10272) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10276) Then
                                                fg.ProcessProject.ProcessProject.bsv(kind).propStoreAvailable = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10280) <> 0))
                                            ElseIf index = TemplateProvider.ProcessProject(10284) Then
                                                ' Eighth and last compared position; later children
                                                ' are counted but write nothing.
                                                fg.ProcessProject.ProcessProject.bsv(kind).wrapperMap = CInt(options.ProcessProject(TemplateProvider.ProcessProject(10288) <> 0))
                                            End If
                                        End If
                                    End If
                                    index = index + TemplateProvider.ProcessProject(10292)
                                    ServerToken.cis()
                                End While
                            Finally
                                If TryCast(childEnumerator11, IDisposable) IsNot Nothing Then
                                    TryCast(childEnumerator11, IDisposable).Dispose()
                                End If
                            End Try
                            ServerToken.cis()
                        End While
                    Finally
                        ' fk is the last section, so its fields are written only if every earlier
                        ' section finished without throwing.
                        nodeEnumerator7.Dispose()
                    End Try
                End If
            End If
        End If
    End Sub

End Class
