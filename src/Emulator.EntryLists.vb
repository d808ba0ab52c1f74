' Reads and writes several counted groups of fixed-layout records. Each list class's constructor
' gets a count from an IconToken.DirectoryFactory through ReadInt32, then builds one entry per
' loop pass, and each entry constructor reads its fields in a fixed order, making one more
' single-argument call on the reader after every field. The matching
' ProcessProject(VectorDesigner) methods run the same layout outward: a list writes its current
' count and one constant pair, then asks each entry to write itself in index order, and each entry
' writes a field followed by a constant pair. Reading and writing are separate hand-written
' sequences, so the field order in a constructor and in its ProcessProject must be kept in step
' when either changes. DialogEditor is the only entry whose layout also depends on a version value
' supplied by its caller.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionConverter

        Partial Public NotInheritable Class ImageSet

            Partial Public NotInheritable Class ConnectionQueue

                ''' <summary>
                ''' Writes ten of this queue's fields in a fixed order: lastCaption, firstGenerator,
                ''' firstOutput, propStoreAvailable, wrapperMap, lineDisposed, parentQuery,
                ''' dataList, syncObjectEnabled and sessionCache. After each field comes a second
                ''' call whose value and kind both come from TemplateProvider lookups. The Boolean
                ''' results are stored but never tested, so a False return does not stop the
                ''' sequence. The first seven fields follow the same order WindowSet uses.
                ''' </summary>
                Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                    ' Me is needed because the parameter named lastCaption shadows the field, so
                    ' the bare name would mean the VectorDesigner writer rather than the stored
                    ' integer.
                    Dim result1 As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(150732), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150736), CType(TemplateProvider.ProcessProject(150740), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result3 As Boolean = lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(150744), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result4 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150748), CType(TemplateProvider.ProcessProject(150752), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result5 As Boolean = lastCaption.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(150756), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result6 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150760), CType(TemplateProvider.ProcessProject(150764), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result7 As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(150768), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result8 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150772), CType(TemplateProvider.ProcessProject(150776), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result9 As Boolean = lastCaption.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(150780), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result10 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150784), CType(TemplateProvider.ProcessProject(150788), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result11 As Boolean = lastCaption.ProcessProject(lineDisposed, CType(TemplateProvider.ProcessProject(150792), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result12 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150796), CType(TemplateProvider.ProcessProject(150800), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result13 As Boolean = lastCaption.ProcessProject(parentQuery, CType(TemplateProvider.ProcessProject(150804), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result14 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150808), CType(TemplateProvider.ProcessProject(150812), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result15 As Boolean = lastCaption.ProcessProject(dataList, CType(TemplateProvider.ProcessProject(150816), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result16 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150820), CType(TemplateProvider.ProcessProject(150824), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result17 As Boolean = lastCaption.ProcessProject(syncObjectEnabled, CType(TemplateProvider.ProcessProject(150828), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result18 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150832), CType(TemplateProvider.ProcessProject(150836), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result19 As Boolean = lastCaption.ProcessProject(sessionCache, CType(TemplateProvider.ProcessProject(150840), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result20 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150844), CType(TemplateProvider.ProcessProject(150848), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Owns a counted list of MenuItemSet records and moves it between the reader form, handled
        ''' by the constructor, and the writer form, handled by ProcessProject.
        ''' </summary>
        Public NotInheritable Class TemplateFactory
            ''' <summary>
            ''' Entries are kept in the order they were read, and ProcessProject writes them in
            ''' index order, so list order is also output order.
            ''' </summary>
            Public lastCaption As List(Of MenuItemSet)

            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of MenuItemSet)()
                ' VB evaluates the For bounds and step once, when the loop starts. The upper bound
                ' is the ReadInt32 count minus a looked-up offset. If the lookups gave a start of
                ' 0, an offset of 1 and a step of 1, a count of 3 would build entries 0, 1 and 2.
                ' A count that puts the bound below the start builds no entries.
                For index As Integer = TemplateProvider.ProcessProject(139208) To ReadInt32(lastCaption, 139200) - TemplateProvider.ProcessProject(139204) Step TemplateProvider.ProcessProject(139216)
                    ' Every MenuItemSet constructor advances the same shared reader, so entries
                    ' must be created one after another in this loop; creating them out of order
                    ' would mix up their fields.
                    Me.lastCaption.Add(New MenuItemSet(lastCaption))
                    ' Runs once per entry added, after that entry's fields have been consumed.
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the list's current Count, not the count that was read, so entries added or
            ''' removed after construction change the count that is written.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim result1 As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(139176), IconToken.VectorDesigner.SelectionSerializer))
                Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(139180), CType(TemplateProvider.ProcessProject(139184), IconToken.VectorDesigner.SelectionSerializer))
                ' The bound is Count minus a lookup, evaluated once. Index order matches the order
                ' the constructor filled the list.
                For index As Integer = TemplateProvider.ProcessProject(139192) To Me.lastCaption.Count - TemplateProvider.ProcessProject(139188) Step TemplateProvider.ProcessProject(139196)
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' One record of four integer fields that the reader fills and the writer emits, both
            ''' in declaration order.
            ''' </summary>
            Public NotInheritable Class MenuItemSet
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer

                ''' <summary>
                ''' Each field first gets a default from a lookup, then every default is replaced by
                ''' a value read from the shared reader.
                ''' </summary>
                Public Sub New(lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = TemplateProvider.ProcessProject(151020)
                    firstGenerator = TemplateProvider.ProcessProject(151024)
                    firstOutput = TemplateProvider.ProcessProject(151028)
                    propStoreAvailable = TemplateProvider.ProcessProject(151032)
                    ' Each read is a TreeNodeSite-typed call that returns the field value. The
                    ' separator call after it must stay, because dropping one would shift every
                    ' later field in this entry and in the entries that follow.
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151036), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151040))
                    firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151044), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151048))
                    firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151052), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151056))
                    propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151060), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151064))
                End Sub

                ''' <summary>
                ''' Writes the four fields in the same order the constructor read them, each
                ''' followed by a constant pair, so the output lines up with what the constructor
                ''' consumes.
                ''' </summary>
                Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                    Dim result1 As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(150972), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150976), CType(TemplateProvider.ProcessProject(150980), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result3 As Boolean = lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(150984), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result4 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150988), CType(TemplateProvider.ProcessProject(150992), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result5 As Boolean = lastCaption.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(150996), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result6 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151000), CType(TemplateProvider.ProcessProject(151004), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result7 As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(151008), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result8 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151012), CType(TemplateProvider.ProcessProject(151016), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Owns a counted list of WindowSet records, with the same count-then-entries layout in
        ''' both directions.
        ''' </summary>
        Public NotInheritable Class StreamList
            Public lastCaption As List(Of WindowSet)

            ''' <summary>
            ''' This works the same as the TemplateFactory constructor. The count comes first
            ''' from the reader with its separator, and each WindowSet
            ''' consumes its seven fields in sequence.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of WindowSet)()
                ' The loop bound comes from the ReadInt32 count minus a lookup and is fixed once
                ' the loop starts. Each pass lets a new WindowSet consume its fields from the
                ' shared reader.
                For index As Integer = TemplateProvider.ProcessProject(139252) To ReadInt32(lastCaption, 139244) - TemplateProvider.ProcessProject(139248) Step TemplateProvider.ProcessProject(139260)
                    Me.lastCaption.Add(New WindowSet(lastCaption))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the current entry count and a constant pair, then delegates to each WindowSet
            ''' in index order.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim result1 As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(139220), IconToken.VectorDesigner.SelectionSerializer))
                Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(139224), CType(TemplateProvider.ProcessProject(139228), IconToken.VectorDesigner.SelectionSerializer))
                ' Like the read loop, the bound is Count minus a looked-up offset, evaluated once
                ' before the first pass.
                For index As Integer = TemplateProvider.ProcessProject(139236) To Me.lastCaption.Count - TemplateProvider.ProcessProject(139232) Step TemplateProvider.ProcessProject(139240)
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Seven integer fields. Their read order and write order are lastCaption,
            ''' firstGenerator, firstOutput, propStoreAvailable, wrapperMap, lineDisposed and
            ''' parentQuery.
            ''' </summary>
            Public NotInheritable Class WindowSet
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer
                Public wrapperMap As Integer
                Public lineDisposed As Integer
                Public parentQuery As Integer

                ''' <summary>
                ''' Lookup defaults come first, then seven read-and-separator steps in declaration
                ''' order. A new field must be added at the same position here and in
                ''' ProcessProject.
                ''' </summary>
                Public Sub New(lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = TemplateProvider.ProcessProject(151152)
                    firstGenerator = TemplateProvider.ProcessProject(151156)
                    firstOutput = TemplateProvider.ProcessProject(151160)
                    propStoreAvailable = TemplateProvider.ProcessProject(151164)
                    wrapperMap = TemplateProvider.ProcessProject(151168)
                    lineDisposed = TemplateProvider.ProcessProject(151172)
                    parentQuery = TemplateProvider.ProcessProject(151176)
                    ' The reader parameter shadows the field, so Me.lastCaption is the target and
                    ' lastCaption is the source.
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151180), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151184))
                    firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151188), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151192))
                    firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151196), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151200))
                    propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151204), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151208))
                    wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151212), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151216))
                    lineDisposed = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151220), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151224))
                    parentQuery = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151228), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151232))
                End Sub

                ''' <summary>
                ''' Emits fourteen write calls: each of the seven fields followed by a constant
                ''' pair, mirroring the constructor's read-then-separator steps.
                ''' </summary>
                Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                    Dim result1 As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(151068), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151072), CType(TemplateProvider.ProcessProject(151076), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result3 As Boolean = lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(151080), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result4 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151084), CType(TemplateProvider.ProcessProject(151088), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result5 As Boolean = lastCaption.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(151092), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result6 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151096), CType(TemplateProvider.ProcessProject(151100), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result7 As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(151104), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result8 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151108), CType(TemplateProvider.ProcessProject(151112), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result9 As Boolean = lastCaption.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(151116), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result10 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151120), CType(TemplateProvider.ProcessProject(151124), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result11 As Boolean = lastCaption.ProcessProject(lineDisposed, CType(TemplateProvider.ProcessProject(151128), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result12 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151132), CType(TemplateProvider.ProcessProject(151136), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result13 As Boolean = lastCaption.ProcessProject(parentQuery, CType(TemplateProvider.ProcessProject(151140), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result14 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151144), CType(TemplateProvider.ProcessProject(151148), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Owns a counted list of two-field DialogInfo records.
        ''' </summary>
        Public NotInheritable Class ActionToken
            Public lastCaption As List(Of DialogInfo)

            ''' <summary>
            ''' Same layout as the other groups: a leading count and its separator, then
            ''' DialogInfo entries read one after another.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of DialogInfo)()
                ' The number of DialogInfo entries built depends on the ReadInt32 count together
                ' with the looked-up start, offset and step.
                For index As Integer = TemplateProvider.ProcessProject(139296) To ReadInt32(lastCaption, 139288) - TemplateProvider.ProcessProject(139292) Step TemplateProvider.ProcessProject(139304)
                    Me.lastCaption.Add(New DialogInfo(lastCaption))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the count and a constant pair, then each DialogInfo in the order it was read.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim result1 As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(139264), IconToken.VectorDesigner.SelectionSerializer))
                Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(139268), CType(TemplateProvider.ProcessProject(139272), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(139280) To Me.lastCaption.Count - TemplateProvider.ProcessProject(139276) Step TemplateProvider.ProcessProject(139284)
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' A two-integer record read and written as lastCaption, then firstGenerator.
            ''' </summary>
            Public NotInheritable Class DialogInfo
                Public lastCaption As Integer
                Public firstGenerator As Integer

                ''' <summary>
                ''' The two lookup defaults are replaced straight away by the two reads, each
                ''' followed by its separator call.
                ''' </summary>
                Public Sub New(lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = TemplateProvider.ProcessProject(151260)
                    firstGenerator = TemplateProvider.ProcessProject(151264)
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151268), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151272))
                    firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151276), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151280))
                End Sub

                ''' <summary>
                ''' Four calls in total: each field followed by its constant pair, in constructor
                ''' order.
                ''' </summary>
                Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                    Dim result1 As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(151236), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151240), CType(TemplateProvider.ProcessProject(151244), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result3 As Boolean = lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(151248), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result4 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151252), CType(TemplateProvider.ProcessProject(151256), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Owns a counted list of DialogEditor records whose layout depends on a Single version
        ''' value.
        ''' </summary>
        Public NotInheritable Class ConditionDesigner
            Public lastCaption As List(Of DialogEditor)

            ''' <summary>
            ''' The same firstGenerator version value is passed to every DialogEditor, so all
            ''' entries in one list use one layout.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory, firstGenerator As Single)
                Me.lastCaption = New List(Of DialogEditor)()
                For index As Integer = TemplateProvider.ProcessProject(139340) To ReadInt32(lastCaption, 139332) - TemplateProvider.ProcessProject(139336) Step TemplateProvider.ProcessProject(139348)
                    Me.lastCaption.Add(New DialogEditor(lastCaption, firstGenerator))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the count and a constant pair, then each DialogEditor. Each entry decides
            ''' from its own stored version whether to write its optional last field.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim result1 As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(139308), IconToken.VectorDesigner.SelectionSerializer))
                Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(139312), CType(TemplateProvider.ProcessProject(139316), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(139324) To Me.lastCaption.Count - TemplateProvider.ProcessProject(139320) Step TemplateProvider.ProcessProject(139328)
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Three flag fields, one integer and a stored version. The version decides whether
            ''' firstOutput is read and whether it is written.
            ''' </summary>
            Public NotInheritable Class DialogEditor
                Public lastCaption As Boolean
                Public firstGenerator As Boolean
                Public cen As Integer
                Public firstOutput As Boolean
                ''' <summary>
                ''' Holds the version passed to the constructor, so ProcessProject can choose the
                ''' same layout later without the caller supplying it again.
                ''' </summary>
                Private saveVersion As Single

                ''' <summary>
                ''' The flags are read as integers and turned into Booleans by comparing each one to
                ''' a looked-up value. A flag is True only when the read value equals that lookup,
                ''' so any other value, zero included, gives False.
                ''' </summary>
                Public Sub New(lastCaption As IconToken.DirectoryFactory, firstGenerator As Single)
                    Me.lastCaption = TemplateProvider.ProcessProject(151396) <> 0
                    Me.firstGenerator = TemplateProvider.ProcessProject(151400) <> 0
                    cen = TemplateProvider.ProcessProject(151404)
                    ' firstOutput keeps this default when the version check below fails, because
                    ' its read is skipped in that case.
                    firstOutput = TemplateProvider.ProcessProject(151408) <> 0
                    saveVersion = TemplateProvider.cfz(151412)
                    ' The constructor argument replaces the lookup value assigned just above, so
                    ' the stored version is always the caller's.
                    saveVersion = firstGenerator
                    ' Parentheses make = a comparison, not an assignment, so the field receives
                    ' True or False.
                    Me.lastCaption = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151416), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(151420))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151424))
                    Me.firstGenerator = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151428), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(151432))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151436))
                    cen = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151440), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(151444))
                    ' The fourth field is read only when the version reaches a looked-up
                    ' threshold. Below it, the reader is not advanced for this field, so the next
                    ' entry starts right after cen's separator.
                    If firstGenerator >= TemplateProvider.cfz(151448) Then
                        firstOutput = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(151452), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(151456))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(151460))
                    End If
                End Sub

                ''' <summary>
                ''' Flags are not written as values. Each one picks one of two constant pairs, so
                ''' the output encodes True or False by which pair appears. cen is written as a
                ''' value, and firstOutput is written only for versions at or above a threshold.
                ''' </summary>
                Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                    ' True writes the pair from the first lookups and False writes the other pair.
                    ' Both branches write two calls, so the output length does not depend on the
                    ' flag.
                    If Me.lastCaption Then
                        Dim result1 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151284), CType(TemplateProvider.ProcessProject(151288), IconToken.VectorDesigner.SelectionSerializer))
                        Dim result2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151292), CType(TemplateProvider.ProcessProject(151296), IconToken.VectorDesigner.SelectionSerializer))
                    Else
                        Dim result3 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151300), CType(TemplateProvider.ProcessProject(151304), IconToken.VectorDesigner.SelectionSerializer))
                        Dim result4 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151308), CType(TemplateProvider.ProcessProject(151312), IconToken.VectorDesigner.SelectionSerializer))
                    End If
                    ' Same two-way choice as above, applied to the second flag.
                    If firstGenerator Then
                        Dim result5 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151316), CType(TemplateProvider.ProcessProject(151320), IconToken.VectorDesigner.SelectionSerializer))
                        Dim result6 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151324), CType(TemplateProvider.ProcessProject(151328), IconToken.VectorDesigner.SelectionSerializer))
                    Else
                        Dim result7 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151332), CType(TemplateProvider.ProcessProject(151336), IconToken.VectorDesigner.SelectionSerializer))
                        Dim result8 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151340), CType(TemplateProvider.ProcessProject(151344), IconToken.VectorDesigner.SelectionSerializer))
                    End If
                    ' cen is the only field written as its own value; the call after it is a
                    ' constant pair.
                    Dim result9 As Boolean = lastCaption.ProcessProject(cen, CType(TemplateProvider.ProcessProject(151348), IconToken.VectorDesigner.SelectionSerializer))
                    Dim result10 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151352), CType(TemplateProvider.ProcessProject(151356), IconToken.VectorDesigner.SelectionSerializer))
                    ' This compares the stored version against a threshold lookup, which decides
                    ' whether the optional field's pair is written at all.
                    If saveVersion >= TemplateProvider.cfz(151360) Then
                        ' When firstOutput is True its pair is written here and the method ends.
                        If firstOutput Then
                            Dim result11 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151364), CType(TemplateProvider.ProcessProject(151368), IconToken.VectorDesigner.SelectionSerializer))
                            Dim result12 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151372), CType(TemplateProvider.ProcessProject(151376), IconToken.VectorDesigner.SelectionSerializer))
                            ' The Return prevents the False pair below from also being written, so
                            ' exactly one pair is written for firstOutput.
                            Return
                        End If
                        ' Reached only when the version check passed and firstOutput is False.
                        Dim result13 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151380), CType(TemplateProvider.ProcessProject(151384), IconToken.VectorDesigner.SelectionSerializer))
                        Dim result14 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(151388), CType(TemplateProvider.ProcessProject(151392), IconToken.VectorDesigner.SelectionSerializer))
                    End If
                End Sub
            End Class

        End Class

        Partial Public NotInheritable Class DomainInvoker
            ''' <summary>
            ''' Four scalar integers followed by several lists and further scalars. This part of the
            ''' class has no methods.
            ''' </summary>
            Public lastCaption As Integer
            Public firstGenerator As Integer
            Public firstOutput As Integer
            Public propStoreAvailable As Integer
            ''' <summary>
            ''' These list fields have no initializers, so each one is Nothing until some code
            ''' assigns a list to it.
            ''' </summary>
            Public caa As List(Of Integer)
            Public cab As List(Of Integer)
            Public cac As List(Of Integer)
            Public cad As List(Of Integer)
            Public wrapperMap As List(Of Integer)
            Public lineDisposed As List(Of Integer)
            ''' <summary>
            ''' Of the lists in this group, cae is the only one that holds Booleans; the rest hold
            ''' integers.
            ''' </summary>
            Public cae As List(Of Boolean)
            Public caf As Integer
            Public cag As Integer
            Public parentQuery As List(Of Integer)
            Public cah As Integer
        End Class

    End Class

End Class
