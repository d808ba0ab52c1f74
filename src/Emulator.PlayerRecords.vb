' Moves a family of integer records between two tree objects. Each constructor here takes an
' IconToken.DirectoryFactory and fills its fields by reading from it in a fixed sequence, and each
' ProcessProject method hands the same fields, in that same sequence, to an
' IconToken.VectorDesigner. Lists are read by looping up to a count from ReadInt32, and written as
' the list's current Count followed by each element. Container classes pass their own tree
' straight into the nested classes' constructors and ProcessProject methods, so the nested reads
' and writes fall in the middle of the parent's sequence. Field defaults, loop bounds and steps,
' and the extra arguments of each call come from TemplateProvider by numeric key, and
' ServerToken.cis() runs once after each loop element.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionConverter

#Region "Rockstar Closed XML-Format"
#Region "Player.img/XML"

        Partial Public NotInheritable Class ServerStack

            ''' <summary>
            ''' Emits the list first, as its Count and then one value/tag pair per element. After
            ''' that come the cao and firstGenerator pairs and, only when the cap comparison holds,
            ''' a firstOutput pair. Outside the loop this makes 6 tree calls when the condition
            ''' fails and 8 when it holds, so the amount written depends on cap as well as on the
            ''' list.
            ''' </summary>
            Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                ' The Count is taken at the moment of writing, so it reflects the list as it
                ' stands now, and it is written before any element.
                Dim okCount = tree.ProcessProject(lastCaption.Count, CType(TemplateProvider.ProcessProject(141096), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCountTag = tree.ProcessProject(TemplateProvider.ProcessProject(141100), CType(TemplateProvider.ProcessProject(141104), IconToken.VectorDesigner.SelectionSerializer))
                ' The bound is computed once on entry, so changing lastCaption inside the loop
                ' would not change how many indices are visited; each visited element produces a
                ' value call followed by its own tag call.
                For i = TemplateProvider.ProcessProject(141112) To lastCaption.Count - TemplateProvider.ProcessProject(141108) Step TemplateProvider.ProcessProject(141128)
                    Dim okItem = tree.ProcessProject(lastCaption(i), CType(TemplateProvider.ProcessProject(141116), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okItemTag = tree.ProcessProject(TemplateProvider.ProcessProject(141120), CType(TemplateProvider.ProcessProject(141124), IconToken.VectorDesigner.SelectionSerializer))
                    ' Called once per element, after both of that element's calls.
                    ServerToken.cis()
                Next
                ' These pairs come after every list element, so the list's length decides where
                ' cao and firstGenerator fall in the written sequence.
                Dim okCao = tree.ProcessProject(cao, CType(TemplateProvider.ProcessProject(141132), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCaoTag = tree.ProcessProject(TemplateProvider.ProcessProject(141136), CType(TemplateProvider.ProcessProject(141140), IconToken.VectorDesigner.SelectionSerializer))
                Dim okFirstGenerator = tree.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(141144), IconToken.VectorDesigner.SelectionSerializer))
                Dim okFirstGeneratorTag = tree.ProcessProject(TemplateProvider.ProcessProject(141148), CType(TemplateProvider.ProcessProject(141152), IconToken.VectorDesigner.SelectionSerializer))
                ' The firstOutput pair is optional: it is written only when cap is at least the
                ' value TemplateProvider.cfz returns for this key, and skipped otherwise, leaving
                ' firstGenerator's tag as the last call.
                If cap >= TemplateProvider.cfz(141156) Then
                    Dim okFirstOutput = tree.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(141160), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstOutputTag = tree.ProcessProject(TemplateProvider.ProcessProject(141164), CType(TemplateProvider.ProcessProject(141168), IconToken.VectorDesigner.SelectionSerializer))
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Holds an integer list followed by thirteen integer fields; the constructor reads them
        ''' from a DirectoryFactory and ProcessProject writes them to a VectorDesigner, both in
        ''' declaration order, so the two methods correspond field for field.
        ''' </summary>
        Public NotInheritable Class DatabaseQueue
            ''' <summary>
            ''' Filled element by element in the constructor; its Count, not a stored field, is what
            ''' ProcessProject writes as the length.
            ''' </summary>
            Public lastCaption As List(Of Integer) = New List(Of Integer)
            ''' <summary>
            ''' Each field starts from a TemplateProvider value, but the constructor, the only one
            ''' this class declares, assigns all thirteen, so after a successful construction every
            ''' one of them has been replaced by a value read from the tree.
            ''' </summary>
            Public itemTotal As Integer = TemplateProvider.ProcessProject(141436)
            Public firstGenerator As Integer = TemplateProvider.ProcessProject(141440)
            Public firstOutput As Integer = TemplateProvider.ProcessProject(141444)
            Public propStoreAvailable As Integer = TemplateProvider.ProcessProject(141448)
            Public wrapperMap As Integer = TemplateProvider.ProcessProject(141452)
            Public lineDisposed As Integer = TemplateProvider.ProcessProject(141456)
            Public parentQuery As Integer = TemplateProvider.ProcessProject(141460)
            Public dataList As Integer = TemplateProvider.ProcessProject(141464)
            Public syncObjectEnabled As Integer = TemplateProvider.ProcessProject(141468)
            Public sessionCache As Integer = TemplateProvider.ProcessProject(141472)
            Public parentOutput As Integer = TemplateProvider.ProcessProject(141476)
            Public captionInitialized As Integer = TemplateProvider.ProcessProject(141480)
            Public pathLength As Integer = TemplateProvider.ProcessProject(141484)

            ''' <summary>
            ''' Reads in a strict sequence: the length through ReadInt32, then each list element,
            ''' then the thirteen scalars from itemTotal to pathLength. Every value read is followed
            ''' by a second tree.ProcessProject call with a TemplateProvider argument, so each field
            ''' costs two calls on the tree; the thirteen scalars account for 26 calls after the
            ''' loop.
            ''' </summary>
            Sub New(tree As IconToken.DirectoryFactory)
                ' ReadInt32 is evaluated once, when the For statement starts, so the length is
                ' taken from the tree before any element and is not re-read per iteration.
                For i = TemplateProvider.ProcessProject(141496) To ReadInt32(tree, 141488) - TemplateProvider.ProcessProject(141492) Step TemplateProvider.ProcessProject(141512)
                    ' The value the tree returns for the TreeNodeSite selector is appended as the
                    ' next element, keeping the list in the order the tree supplied.
                    lastCaption.Add(tree.ProcessProject(CType(TemplateProvider.ProcessProject(141504), IconToken.DirectoryFactory.TreeNodeSite)))
                    ' Its return value is discarded; the call stands on its own between this
                    ' element's read and the next one, matching the pattern used after every
                    ' scalar below.
                    tree.ProcessProject(TemplateProvider.ProcessProject(141508))
                    ServerToken.cis()
                Next
                ' The scalar reads begin only after the whole list, so itemTotal's position in the
                ' tree's sequence depends on how many elements were read.
                itemTotal = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141516), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141520))
                firstGenerator = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141524), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141528))
                firstOutput = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141532), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141536))
                propStoreAvailable = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141540), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141544))
                wrapperMap = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141548), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141552))
                lineDisposed = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141556), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141560))
                parentQuery = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141564), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141568))
                dataList = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141572), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141576))
                syncObjectEnabled = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141580), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141584))
                sessionCache = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141588), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141592))
                parentOutput = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141596), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141600))
                captionInitialized = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141604), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141608))
                ' pathLength and its follow-up call close this object's reads; anything the caller
                ' reads from the same tree afterwards comes after them.
                pathLength = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141612), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141616))
            End Sub

            ''' <summary>
            ''' Mirrors the constructor: the list's current Count and a tag, one value/tag pair per
            ''' element, then a value/tag pair for each of the thirteen scalars in constructor
            ''' order. Outside the loop that is 2 + 26 = 28 calls; a loop that visits three indices
            ''' adds 6 more, for 34.
            ''' </summary>
            Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                ' Count is read from the list now, so if elements were added after construction,
                ' the new length is what gets written.
                Dim okCount = tree.ProcessProject(lastCaption.Count, CType(TemplateProvider.ProcessProject(141244), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCountTag = tree.ProcessProject(TemplateProvider.ProcessProject(141248), CType(TemplateProvider.ProcessProject(141252), IconToken.VectorDesigner.SelectionSerializer))
                ' Each element gets its own value call and tag call, in list order; the tag calls
                ' carry no element data, only a TemplateProvider value and a selector.
                For i = TemplateProvider.ProcessProject(141260) To lastCaption.Count - TemplateProvider.ProcessProject(141256) Step TemplateProvider.ProcessProject(141276)
                    Dim okItem = tree.ProcessProject(lastCaption(i), CType(TemplateProvider.ProcessProject(141264), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okItemTag = tree.ProcessProject(TemplateProvider.ProcessProject(141268), CType(TemplateProvider.ProcessProject(141272), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' The scalars follow the list in the same order the constructor assigns them, from
                ' itemTotal through pathLength; inserting or moving a field in one method without
                ' the other would break that correspondence.
                Dim okItemTotal = tree.ProcessProject(itemTotal, CType(TemplateProvider.ProcessProject(141280), IconToken.VectorDesigner.SelectionSerializer))
                Dim okItemTotalTag = tree.ProcessProject(TemplateProvider.ProcessProject(141284), CType(TemplateProvider.ProcessProject(141288), IconToken.VectorDesigner.SelectionSerializer))
                Dim okFirstGenerator = tree.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(141292), IconToken.VectorDesigner.SelectionSerializer))
                Dim okFirstGeneratorTag = tree.ProcessProject(TemplateProvider.ProcessProject(141296), CType(TemplateProvider.ProcessProject(141300), IconToken.VectorDesigner.SelectionSerializer))
                Dim okFirstOutput = tree.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(141304), IconToken.VectorDesigner.SelectionSerializer))
                Dim okFirstOutputTag = tree.ProcessProject(TemplateProvider.ProcessProject(141308), CType(TemplateProvider.ProcessProject(141312), IconToken.VectorDesigner.SelectionSerializer))
                Dim okPropStore = tree.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(141316), IconToken.VectorDesigner.SelectionSerializer))
                Dim okPropStoreTag = tree.ProcessProject(TemplateProvider.ProcessProject(141320), CType(TemplateProvider.ProcessProject(141324), IconToken.VectorDesigner.SelectionSerializer))
                Dim okWrapperMap = tree.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(141328), IconToken.VectorDesigner.SelectionSerializer))
                Dim okWrapperMapTag = tree.ProcessProject(TemplateProvider.ProcessProject(141332), CType(TemplateProvider.ProcessProject(141336), IconToken.VectorDesigner.SelectionSerializer))
                Dim okLineDisposed = tree.ProcessProject(lineDisposed, CType(TemplateProvider.ProcessProject(141340), IconToken.VectorDesigner.SelectionSerializer))
                Dim okLineDisposedTag = tree.ProcessProject(TemplateProvider.ProcessProject(141344), CType(TemplateProvider.ProcessProject(141348), IconToken.VectorDesigner.SelectionSerializer))
                Dim okParentQuery = tree.ProcessProject(parentQuery, CType(TemplateProvider.ProcessProject(141352), IconToken.VectorDesigner.SelectionSerializer))
                Dim okParentQueryTag = tree.ProcessProject(TemplateProvider.ProcessProject(141356), CType(TemplateProvider.ProcessProject(141360), IconToken.VectorDesigner.SelectionSerializer))
                Dim okDataList = tree.ProcessProject(dataList, CType(TemplateProvider.ProcessProject(141364), IconToken.VectorDesigner.SelectionSerializer))
                Dim okDataListTag = tree.ProcessProject(TemplateProvider.ProcessProject(141368), CType(TemplateProvider.ProcessProject(141372), IconToken.VectorDesigner.SelectionSerializer))
                Dim okSyncObject = tree.ProcessProject(syncObjectEnabled, CType(TemplateProvider.ProcessProject(141376), IconToken.VectorDesigner.SelectionSerializer))
                Dim okSyncObjectTag = tree.ProcessProject(TemplateProvider.ProcessProject(141380), CType(TemplateProvider.ProcessProject(141384), IconToken.VectorDesigner.SelectionSerializer))
                Dim okSessionCache = tree.ProcessProject(sessionCache, CType(TemplateProvider.ProcessProject(141388), IconToken.VectorDesigner.SelectionSerializer))
                Dim okSessionCacheTag = tree.ProcessProject(TemplateProvider.ProcessProject(141392), CType(TemplateProvider.ProcessProject(141396), IconToken.VectorDesigner.SelectionSerializer))
                Dim okParentOutput = tree.ProcessProject(parentOutput, CType(TemplateProvider.ProcessProject(141400), IconToken.VectorDesigner.SelectionSerializer))
                Dim okParentOutputTag = tree.ProcessProject(TemplateProvider.ProcessProject(141404), CType(TemplateProvider.ProcessProject(141408), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCaptionInitialized = tree.ProcessProject(captionInitialized, CType(TemplateProvider.ProcessProject(141412), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCaptionInitializedTag = tree.ProcessProject(TemplateProvider.ProcessProject(141416), CType(TemplateProvider.ProcessProject(141420), IconToken.VectorDesigner.SelectionSerializer))
                Dim okPathLength = tree.ProcessProject(pathLength, CType(TemplateProvider.ProcessProject(141424), IconToken.VectorDesigner.SelectionSerializer))
                ' pathLength's pair is the last call, matching its place as the last read in the
                ' constructor.
                Dim okPathLengthTag = tree.ProcessProject(TemplateProvider.ProcessProject(141428), CType(TemplateProvider.ProcessProject(141432), IconToken.VectorDesigner.SelectionSerializer))
            End Sub
        End Class

        ''' <summary>
        ''' Holds a list of ActionList entries; reading and writing iterate it and let each entry
        ''' handle its own four fields on the same tree, so the entries' fields sit between the
        ''' length and whatever follows the stream.
        ''' </summary>
        Public NotInheritable Class ActionStream
            ''' <summary>
            ''' Starts empty and is only appended to by the constructor; its Count is the length
            ''' that ProcessProject writes.
            ''' </summary>
            Public lastCaption As List(Of ActionList) = New List(Of ActionList)

            Sub New(tree As IconToken.DirectoryFactory)
                ' The count is read from the tree once, when the loop bound is evaluated. With no
                ' elements, no ActionList read happens.
                For i = TemplateProvider.ProcessProject(141652) To ReadInt32(tree, 141644) - TemplateProvider.ProcessProject(141648) Step TemplateProvider.ProcessProject(141660)
                    ' Each new ActionList takes its own four values, each with its follow-up call,
                    ' from the shared tree before the next entry is constructed, so an entry's
                    ' fields occupy 8 consecutive tree calls.
                    lastCaption.Add(New ActionList(tree))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the length pair, then asks each entry to write itself to the same tree,
            ''' reproducing the constructor's order of length then entries.
            ''' </summary>
            Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                ' The length written is the list's Count at call time.
                Dim okCount = tree.ProcessProject(lastCaption.Count, CType(TemplateProvider.ProcessProject(141620), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCountTag = tree.ProcessProject(TemplateProvider.ProcessProject(141624), CType(TemplateProvider.ProcessProject(141628), IconToken.VectorDesigner.SelectionSerializer))
                For i = TemplateProvider.ProcessProject(141636) To lastCaption.Count - TemplateProvider.ProcessProject(141632) Step TemplateProvider.ProcessProject(141640)
                    ' The entry writes its own four value/tag pairs, 8 calls per entry, before the
                    ' next entry starts.
                    lastCaption(i).ProcessProject(tree)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Four integers read and written in declaration order: lastCaption, firstGenerator,
            ''' firstOutput, propStoreAvailable.
            ''' </summary>
            Public NotInheritable Class ActionList
                ''' <summary>
                ''' The TemplateProvider starting values are replaced by the constructor, the only
                ''' one declared here, which assigns all four fields.
                ''' </summary>
                Public lastCaption As Integer = TemplateProvider.ProcessProject(151800)
                Public firstGenerator As Integer = TemplateProvider.ProcessProject(151804)
                Public firstOutput As Integer = TemplateProvider.ProcessProject(151808)
                Public propStoreAvailable As Integer = TemplateProvider.ProcessProject(151812)

                ''' <summary>
                ''' Each field is read through a TreeNodeSite selector and then followed by a
                ''' separate tree call, eight calls in all.
                ''' </summary>
                Sub New(tree As IconToken.DirectoryFactory)
                    lastCaption = tree.ProcessProject(CType(TemplateProvider.ProcessProject(151816), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(151820))
                    firstGenerator = tree.ProcessProject(CType(TemplateProvider.ProcessProject(151824), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(151828))
                    firstOutput = tree.ProcessProject(CType(TemplateProvider.ProcessProject(151832), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(151836))
                    propStoreAvailable = tree.ProcessProject(CType(TemplateProvider.ProcessProject(151840), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(151844))
                End Sub

                ''' <summary>
                ''' Emits each field as a value call followed by a tag call, in the same order the
                ''' constructor reads them.
                ''' </summary>
                Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                    Dim okCaption = tree.ProcessProject(lastCaption, CType(TemplateProvider.ProcessProject(151752), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okCaptionTag = tree.ProcessProject(TemplateProvider.ProcessProject(151756), CType(TemplateProvider.ProcessProject(151760), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstGenerator = tree.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(151764), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstGeneratorTag = tree.ProcessProject(TemplateProvider.ProcessProject(151768), CType(TemplateProvider.ProcessProject(151772), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstOutput = tree.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(151776), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstOutputTag = tree.ProcessProject(TemplateProvider.ProcessProject(151780), CType(TemplateProvider.ProcessProject(151784), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okPropStore = tree.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(151788), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okPropStoreTag = tree.ProcessProject(TemplateProvider.ProcessProject(151792), CType(TemplateProvider.ProcessProject(151796), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Holds one integer followed by a list of PaneAttribute entries. Unlike DatabaseQueue, the
        ''' scalar here comes before the list on both the read and the write side.
        ''' </summary>
        Public NotInheritable Class EditorConverter
            ''' <summary>
            ''' Replaced in the constructor by the first value read, before the pane count.
            ''' </summary>
            Public lastCaption As Integer = TemplateProvider.ProcessProject(141700)
            ''' <summary>
            ''' Filled only by the constructor, one PaneAttribute per iteration; ProcessProject
            ''' writes its current Count as the length.
            ''' </summary>
            Public panes As List(Of PaneAttribute) = New List(Of EditorConverter.PaneAttribute)

            ''' <summary>
            ''' Order: lastCaption and its follow-up call, then the pane count via ReadInt32 in the
            ''' loop bound, then each pane reading its own three fields from the same tree.
            ''' </summary>
            Sub New(tree As IconToken.DirectoryFactory)
                lastCaption = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141704), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141708))
                ' The count is read once, as the loop bound. With no elements, panes stays empty.
                For i = TemplateProvider.ProcessProject(141720) To ReadInt32(tree, 141712) - TemplateProvider.ProcessProject(141716) Step TemplateProvider.ProcessProject(141728)
                    ' Each PaneAttribute takes three values and three follow-up calls, six tree
                    ' calls, before the next one starts.
                    panes.Add(New EditorConverter.PaneAttribute(tree))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes lastCaption's pair, the pane count's pair, then each pane's own pairs, the
            ''' same order as the constructor.
            ''' </summary>
            Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                Dim okCaption = tree.ProcessProject(lastCaption, CType(TemplateProvider.ProcessProject(141664), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCaptionTag = tree.ProcessProject(TemplateProvider.ProcessProject(141668), CType(TemplateProvider.ProcessProject(141672), IconToken.VectorDesigner.SelectionSerializer))
                ' The count comes from the list at write time, after lastCaption, matching the
                ' position at which the constructor reads it.
                Dim okCount = tree.ProcessProject(panes.Count, CType(TemplateProvider.ProcessProject(141676), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCountTag = tree.ProcessProject(TemplateProvider.ProcessProject(141680), CType(TemplateProvider.ProcessProject(141684), IconToken.VectorDesigner.SelectionSerializer))
                For i = TemplateProvider.ProcessProject(141692) To panes.Count - TemplateProvider.ProcessProject(141688) Step TemplateProvider.ProcessProject(141696)
                    ' Each pane writes its three value/tag pairs to the same tree, six calls per
                    ' pane.
                    panes(i).ProcessProject(tree)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Three integers, read and written in the order lastCaption, firstGenerator,
            ''' firstOutput.
            ''' </summary>
            Public NotInheritable Class PaneAttribute
                Public lastCaption As Integer = TemplateProvider.ProcessProject(151884)
                Public firstGenerator As Integer = TemplateProvider.ProcessProject(151888)
                Public firstOutput As Integer = TemplateProvider.ProcessProject(151892)

                ''' <summary>
                ''' Assigns all three fields, replacing the TemplateProvider starting values; each
                ''' read is followed by its own tree call.
                ''' </summary>
                Sub New(tree As IconToken.DirectoryFactory)
                    lastCaption = tree.ProcessProject(CType(TemplateProvider.ProcessProject(151896), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(151900))
                    firstGenerator = tree.ProcessProject(CType(TemplateProvider.ProcessProject(151904), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(151908))
                    firstOutput = tree.ProcessProject(CType(TemplateProvider.ProcessProject(151912), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(151916))
                End Sub

                ''' <summary>
                ''' One value call and one tag call per field, in constructor order.
                ''' </summary>
                Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                    Dim okCaption = tree.ProcessProject(lastCaption, CType(TemplateProvider.ProcessProject(151848), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okCaptionTag = tree.ProcessProject(TemplateProvider.ProcessProject(151852), CType(TemplateProvider.ProcessProject(151856), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstGenerator = tree.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(151860), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstGeneratorTag = tree.ProcessProject(TemplateProvider.ProcessProject(151864), CType(TemplateProvider.ProcessProject(151868), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstOutput = tree.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(151872), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstOutputTag = tree.ProcessProject(TemplateProvider.ProcessProject(151876), CType(TemplateProvider.ProcessProject(151880), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
        End Class

        Partial Public NotInheritable Class PackageTable
            ''' <summary>
            ''' Entries are read before entryTotal, so entryTotal's place in the tree's sequence
            ''' depends on how many entries came first.
            ''' </summary>
            Public lastCaption As List(Of BookmarkOptions) = New List(Of BookmarkOptions)
            ''' <summary>
            ''' Its starting value is overwritten by this constructor after the list has been read.
            ''' </summary>
            Public entryTotal As Integer = TemplateProvider.ProcessProject(141768)

            ''' <summary>
            ''' Reads the entry count once in the loop bound, builds each BookmarkOptions from the
            ''' same tree, then reads entryTotal with its follow-up call.
            ''' </summary>
            Sub New(tree As IconToken.DirectoryFactory)
                For i = TemplateProvider.ProcessProject(141780) To ReadInt32(tree, 141772) - TemplateProvider.ProcessProject(141776) Step TemplateProvider.ProcessProject(141788)
                    lastCaption.Add(New BookmarkOptions(tree))
                    ServerToken.cis()
                Next
                ' entryTotal is kept as its own field, independent of the list's Count; the writer
                ' emits each from its own source.
                entryTotal = tree.ProcessProject(CType(TemplateProvider.ProcessProject(141792), IconToken.DirectoryFactory.TreeNodeSite))
                tree.ProcessProject(TemplateProvider.ProcessProject(141796))
            End Sub

            ''' <summary>
            ''' Writes the list length and entries first, then entryTotal, mirroring the
            ''' constructor.
            ''' </summary>
            Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                Dim okCount = tree.ProcessProject(lastCaption.Count, CType(TemplateProvider.ProcessProject(141732), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCountTag = tree.ProcessProject(TemplateProvider.ProcessProject(141736), CType(TemplateProvider.ProcessProject(141740), IconToken.VectorDesigner.SelectionSerializer))
                For i = TemplateProvider.ProcessProject(141748) To lastCaption.Count - TemplateProvider.ProcessProject(141744) Step TemplateProvider.ProcessProject(141752)
                    ' Each BookmarkOptions writes its five value/tag pairs, ten calls, on the same
                    ' tree.
                    lastCaption(i).ProcessProject(tree)
                    ServerToken.cis()
                Next
                ' entryTotal is written as stored, not recomputed from the list.
                Dim okEntryTotal = tree.ProcessProject(entryTotal, CType(TemplateProvider.ProcessProject(141756), IconToken.VectorDesigner.SelectionSerializer))
                Dim okEntryTotalTag = tree.ProcessProject(TemplateProvider.ProcessProject(141760), CType(TemplateProvider.ProcessProject(141764), IconToken.VectorDesigner.SelectionSerializer))
            End Sub

            Partial Public NotInheritable Class BookmarkOptions
                ''' <summary>
                ''' Five integers, read and written in declaration order from lastCaption to
                ''' wrapperMap.
                ''' </summary>
                Public lastCaption As Integer = TemplateProvider.ProcessProject(151980)
                Public firstGenerator As Integer = TemplateProvider.ProcessProject(151984)
                Public firstOutput As Integer = TemplateProvider.ProcessProject(151988)
                Public propStoreAvailable As Integer = TemplateProvider.ProcessProject(151992)
                Public wrapperMap As Integer = TemplateProvider.ProcessProject(151996)

                ''' <summary>
                ''' Reads five values, each followed by its own tree call, ten calls in all; every
                ''' field's starting value is replaced.
                ''' </summary>
                Sub New(tree As IconToken.DirectoryFactory)
                    lastCaption = tree.ProcessProject(CType(TemplateProvider.ProcessProject(152000), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(152004))
                    firstGenerator = tree.ProcessProject(CType(TemplateProvider.ProcessProject(152008), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(152012))
                    firstOutput = tree.ProcessProject(CType(TemplateProvider.ProcessProject(152016), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(152020))
                    propStoreAvailable = tree.ProcessProject(CType(TemplateProvider.ProcessProject(152024), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(152028))
                    wrapperMap = tree.ProcessProject(CType(TemplateProvider.ProcessProject(152032), IconToken.DirectoryFactory.TreeNodeSite))
                    tree.ProcessProject(TemplateProvider.ProcessProject(152036))
                End Sub

                ''' <summary>
                ''' Writes a value/tag pair per field in the constructor's order.
                ''' </summary>
                Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                    Dim okCaption = tree.ProcessProject(lastCaption, CType(TemplateProvider.ProcessProject(151920), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okCaptionTag = tree.ProcessProject(TemplateProvider.ProcessProject(151924), CType(TemplateProvider.ProcessProject(151928), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstGenerator = tree.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(151932), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstGeneratorTag = tree.ProcessProject(TemplateProvider.ProcessProject(151936), CType(TemplateProvider.ProcessProject(151940), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstOutput = tree.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(151944), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okFirstOutputTag = tree.ProcessProject(TemplateProvider.ProcessProject(151948), CType(TemplateProvider.ProcessProject(151952), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okPropStore = tree.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(151956), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okPropStoreTag = tree.ProcessProject(TemplateProvider.ProcessProject(151960), CType(TemplateProvider.ProcessProject(151964), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okWrapperMap = tree.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(151968), IconToken.VectorDesigner.SelectionSerializer))
                    Dim okWrapperMapTag = tree.ProcessProject(TemplateProvider.ProcessProject(151972), CType(TemplateProvider.ProcessProject(151976), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
        End Class

        Partial Public NotInheritable Class WindowHelper
            ''' <summary>
            ''' Elements are ProcessFactory objects; only the list framing, the count and the
            ''' per-element loop, is handled here, and each element is constructed from, and asked
            ''' to write to, the same tree.
            ''' </summary>
            Public lastCaption As List(Of ProcessFactory) = New List(Of ProcessFactory)

            ''' <summary>
            ''' Creates one ProcessFactory per iteration from the tree passed in, after the count
            ''' has been obtained through ReadInt32.
            ''' </summary>
            Sub New(tree As IconToken.DirectoryFactory)
                ' The count is read once, as the loop bound. With no elements, all entry reads
                ' are skipped.
                For i = TemplateProvider.ProcessProject(141832) To ReadInt32(tree, 141824) - TemplateProvider.ProcessProject(141828) Step TemplateProvider.ProcessProject(141840)
                    ' The same tree instance is passed on, so whatever this constructor takes from
                    ' it comes between the previous element and the next.
                    lastCaption.Add(New ProcessFactory(tree))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the list's current Count and a tag, then has each element write to the same
            ''' tree in list order.
            ''' </summary>
            Public Sub ProcessProject(tree As IconToken.VectorDesigner)
                Dim okCount = tree.ProcessProject(lastCaption.Count, CType(TemplateProvider.ProcessProject(141800), IconToken.VectorDesigner.SelectionSerializer))
                Dim okCountTag = tree.ProcessProject(TemplateProvider.ProcessProject(141804), CType(TemplateProvider.ProcessProject(141808), IconToken.VectorDesigner.SelectionSerializer))
                For i = TemplateProvider.ProcessProject(141816) To lastCaption.Count - TemplateProvider.ProcessProject(141812) Step TemplateProvider.ProcessProject(141820)
                    ' Each element's output lands between the previous element's and the next's,
                    ' with ServerToken.cis() following each.
                    lastCaption(i).ProcessProject(tree)
                    ServerToken.cis()
                Next
            End Sub

            Partial Public NotInheritable Class ProcessFactory
                ''' <summary>
                ''' These three fields have no initializers, so they hold zero, the Integer default,
                ''' until something assigns them.
                ''' </summary>
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
            End Class
        End Class
#End Region
#End Region

    End Class

End Class
