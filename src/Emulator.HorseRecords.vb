' Reads and writes a set of nested record types field by field, each taking an
' IconToken.DirectoryFactory in its Read constructor and an IconToken.VectorDesigner in its
' ProcessProject write method. Every value passes through a reader or writer call whose type
' argument is a numbered TemplateProvider lookup, and each value is followed by a paired call. A
' record's reads and writes must stay in the same order. Counted lists store their count first,
' and each element then reads or writes itself through the same reader or writer, with
' ServerToken.cis run after every element. Booleans are stored as one of two TemplateProvider
' values and read back by comparing the read value with a constant.
Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class PcitureSet
            Partial Public NotInheritable Class ToolboxHelper
                ''' <summary>
                ''' Field defaults come from numbered TemplateProvider lookups. The Read constructor
                ''' below reassigns each of them except cfp, which it changes only when sessionCache
                ''' exceeds its threshold.
                ''' </summary>
                Public lastCaption As Integer = TemplateProvider.ProcessProject(155020)
                Public firstGenerator As Integer = TemplateProvider.ProcessProject(155024)
                Public firstOutput As Integer = TemplateProvider.ProcessProject(155028)
                Public propStoreAvailable As Integer = TemplateProvider.ProcessProject(155032)
                Public wrapperMap As Integer = TemplateProvider.ProcessProject(155036)
                Public lineDisposed As Integer = TemplateProvider.ProcessProject(155040)
                Public parentQuery As Integer = TemplateProvider.ProcessProject(155044)
                Public dataList As Integer = TemplateProvider.ProcessProject(155048)
                Public syncObjectEnabled As Integer = TemplateProvider.ProcessProject(155052)
                Public sessionCache As Integer = TemplateProvider.ProcessProject(155056)
                Public parentOutput As Integer = TemplateProvider.ProcessProject(155060)
                ''' <summary>
                ''' cfm and cfn default to the CBool of a TemplateProvider value. Once read, they
                ''' hold the result of an equality test, not a stored Boolean.
                ''' </summary>
                Public cfm As Boolean = CBool(TemplateProvider.ProcessProject(155064))
                Public cfn As Boolean = CBool(TemplateProvider.ProcessProject(155068))
                ''' <summary>
                ''' Starts empty. The Read constructor only appends to it, one NetworkSite per
                ''' counted entry, in stream order.
                ''' </summary>
                Public cfo As New List(Of NetworkSite)
                ''' <summary>
                ''' cfp is a Single taken from TemplateProvider.cfz and is never written to the
                ''' stream. It decides whether the write method emits sessionCache.
                ''' </summary>
                Public cfp As Single = TemplateProvider.cfz(155072)
                ''' <summary>
                ''' The parameter named lastCaption is the reader and shadows the field of the same
                ''' name, so fields are reached through Me. The read order is nine Integers,
                ''' sessionCache, the NetworkSite list, parentOutput, cfm and then cfn. Changing
                ''' that order would break the match with the order ProcessProject writes them.
                ''' </summary>
                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory) ' Read
                    ' Each Integer comes from the reader's ProcessProject, which is given a
                    ' TreeNodeSite value cast from TemplateProvider. The argument-only call on the
                    ' next line is the paired step that follows every value; removing it would
                    ' shift every later read.
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155076), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155080))
                    Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155084), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155088))
                    Me.firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155092), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155096))
                    Me.propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155100), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155104))
                    Me.wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155108), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155112))
                    Me.lineDisposed = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155116), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155120))
                    Me.parentQuery = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155124), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155128))
                    Me.dataList = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155132), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155136))
                    Me.syncObjectEnabled = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155140), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155144))
                    Me.sessionCache = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155148), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155152))
                    ' The check runs after sessionCache and its paired call have been consumed, so
                    ' the read itself is unconditional. Only cfp and the reader's DeployPackage
                    ' depend on the value. Because the test is strictly greater, a sessionCache
                    ' equal to the threshold leaves both unchanged.
                    If Me.sessionCache > TemplateProvider.ProcessProject(155156) Then
                        Me.cfp = TemplateProvider.cfz(155160)
                        ' This changes state on the shared reader object rather than on this
                        ' record. It happens before the NetworkSite entries below are read from
                        ' that same reader.
                        lastCaption.DeployPackage -= TemplateProvider.ProcessProject(155164)
                    End If
                    ' VB evaluates a For loop's start, end and step once, before the first pass,
                    ' so ReadInt32 consumes the stored count before any NetworkSite is built. Each
                    ' NetworkSite then reads its eight fields from the same reader. With a
                    ' positive step, an end below the start skips the body and leaves cfo empty.
                    For index As Integer = TemplateProvider.ProcessProject(155176) To ReadInt32(lastCaption, 155168) - TemplateProvider.ProcessProject(155172) Step TemplateProvider.ProcessProject(155184)
                        Me.cfo.Add(New NetworkSite(lastCaption))
                        ' ServerToken.cis runs after each element in every list loop of this file,
                        ' on both the read side and the write side.
                        ServerToken.cis()
                    Next
                    Me.parentOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155188), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155192))
                    ' The reader's value is compared with a TemplateProvider constant. cfm is True
                    ' only on equality and False for any other value, including unexpected ones.
                    Me.cfm = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155196), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(155200)
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155204))
                    Me.cfn = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155208), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(155212)
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155216))
                End Sub
                ''' <summary>
                ''' Writes the fields in the constructor's read order, each value followed by a
                ''' paired write of one TemplateProvider value. Every call passes a
                ''' SelectionSerializer cast from TemplateProvider.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner) ' Write
                    ' The field is reached through Me because the writer parameter shadows it. The
                    ' next line is the paired write that the reader's separate argument-only call
                    ' consumes.
                    lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(154808), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154812), CType(TemplateProvider.ProcessProject(154816), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(154820), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154824), CType(TemplateProvider.ProcessProject(154828), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(154832), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154836), CType(TemplateProvider.ProcessProject(154840), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(154844), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154848), CType(TemplateProvider.ProcessProject(154852), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.wrapperMap, CType(TemplateProvider.ProcessProject(154856), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154860), CType(TemplateProvider.ProcessProject(154864), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.lineDisposed, CType(TemplateProvider.ProcessProject(154868), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154872), CType(TemplateProvider.ProcessProject(154876), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.parentQuery, CType(TemplateProvider.ProcessProject(154880), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154884), CType(TemplateProvider.ProcessProject(154888), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.dataList, CType(TemplateProvider.ProcessProject(154892), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154896), CType(TemplateProvider.ProcessProject(154900), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.syncObjectEnabled, CType(TemplateProvider.ProcessProject(154904), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154908), CType(TemplateProvider.ProcessProject(154912), IconToken.VectorDesigner.SelectionSerializer))
                    ' cfp itself is never written. It only decides whether sessionCache and its
                    ' paired call are emitted, by comparing against a threshold taken from
                    ' TemplateProvider.cga.
                    If Me.cfp >= TemplateProvider.cga(154916) Then
                        lastCaption.ProcessProject(Me.sessionCache, CType(TemplateProvider.ProcessProject(154924), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(154928), CType(TemplateProvider.ProcessProject(154932), IconToken.VectorDesigner.SelectionSerializer))
                    End If
                    ' The count precedes the entries. With three NetworkSite entries, the writer
                    ' receives 3 and its paired call, then three NetworkSite writes of sixteen
                    ' calls each (eight fields, each with its pair), 48 calls in total.
                    lastCaption.ProcessProject(Me.cfo.Count, CType(TemplateProvider.ProcessProject(154936), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154940), CType(TemplateProvider.ProcessProject(154944), IconToken.VectorDesigner.SelectionSerializer))
                    ' Each entry writes itself through the same writer in list order. The reader
                    ' appends entries in the order it meets them, so cfo order is kept.
                    For index As Integer = TemplateProvider.ProcessProject(154952) To Me.cfo.Count - TemplateProvider.ProcessProject(154948) Step TemplateProvider.ProcessProject(154956)
                        Me.cfo(index).ProcessProject(lastCaption)
                        ServerToken.cis()
                    Next
                    ' parentOutput follows the list, matching the constructor, where it is read
                    ' right after the NetworkSite loop.
                    lastCaption.ProcessProject(Me.parentOutput, CType(TemplateProvider.ProcessProject(154960), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154964), CType(TemplateProvider.ProcessProject(154968), IconToken.VectorDesigner.SelectionSerializer))
                    ' cfm is written as one of two TemplateProvider values, not as a Boolean. Only
                    ' one branch's single call runs, so this field always costs one value call
                    ' plus the shared call after the If.
                    If Me.cfm Then
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(154972), CType(TemplateProvider.ProcessProject(154976), IconToken.VectorDesigner.SelectionSerializer))
                    Else
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(154980), CType(TemplateProvider.ProcessProject(154984), IconToken.VectorDesigner.SelectionSerializer))
                    End If
                    ' This call runs for both branches and pairs with the argument-only read that
                    ' follows cfm in the constructor.
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(154988), CType(TemplateProvider.ProcessProject(154992), IconToken.VectorDesigner.SelectionSerializer))
                    ' cfn follows the same two-value pattern as cfm and is the last field of the
                    ' record.
                    If Me.cfn Then
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(154996), CType(TemplateProvider.ProcessProject(155000), IconToken.VectorDesigner.SelectionSerializer))
                    Else
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155004), CType(TemplateProvider.ProcessProject(155008), IconToken.VectorDesigner.SelectionSerializer))
                    End If
                    ' Closing paired call for cfn, consumed by the constructor's final
                    ' argument-only read.
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(155012), CType(TemplateProvider.ProcessProject(155016), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
                ''' <summary>
                ''' A fixed record of eight Integer fields with no conditions or lists. Each field
                ''' costs one read plus one paired call, or one write plus one paired write, so a
                ''' NetworkSite is sixteen calls in either direction.
                ''' </summary>
                Public NotInheritable Class NetworkSite
                    ''' <summary>
                    ''' The only constructor reads all eight fields, so these TemplateProvider
                    ''' defaults are always overwritten before an instance is used.
                    ''' </summary>
                    Public lastCaption As Integer = TemplateProvider.ProcessProject(155808)
                    Public firstGenerator As Integer = TemplateProvider.ProcessProject(155812)
                    Public firstOutput As Integer = TemplateProvider.ProcessProject(155816)
                    Public propStoreAvailable As Integer = TemplateProvider.ProcessProject(155820)
                    Public wrapperMap As Integer = TemplateProvider.ProcessProject(155824)
                    Public lineDisposed As Integer = TemplateProvider.ProcessProject(155828)
                    Public parentQuery As Integer = TemplateProvider.ProcessProject(155832)
                    Public dataList As Integer = TemplateProvider.ProcessProject(155836)
                    ''' <summary>
                    ''' Reads from the reader it is given, at whatever point the parent loop has
                    ''' reached. The parent's count and the order of these eight reads together
                    ''' define where the next entry begins.
                    ''' </summary>
                    Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory) ' Read
                        Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155840), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155844))
                        Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155848), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155852))
                        Me.firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155856), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155860))
                        Me.propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155864), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155868))
                        Me.wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155872), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155876))
                        Me.lineDisposed = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155880), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155884))
                        Me.parentQuery = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155888), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155892))
                        Me.dataList = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155896), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155900))
                    End Sub
                    ''' <summary>
                    ''' Writes the eight fields in the constructor's read order, each followed by
                    ''' its paired write. Any change here must be mirrored in the constructor.
                    ''' </summary>
                    Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner) ' Write
                        lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(155712), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155716), CType(TemplateProvider.ProcessProject(155720), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(155724), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155728), CType(TemplateProvider.ProcessProject(155732), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(155736), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155740), CType(TemplateProvider.ProcessProject(155744), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(155748), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155752), CType(TemplateProvider.ProcessProject(155756), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(Me.wrapperMap, CType(TemplateProvider.ProcessProject(155760), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155764), CType(TemplateProvider.ProcessProject(155768), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(Me.lineDisposed, CType(TemplateProvider.ProcessProject(155772), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155776), CType(TemplateProvider.ProcessProject(155780), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(Me.parentQuery, CType(TemplateProvider.ProcessProject(155784), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155788), CType(TemplateProvider.ProcessProject(155792), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(Me.dataList, CType(TemplateProvider.ProcessProject(155796), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(155800), CType(TemplateProvider.ProcessProject(155804), IconToken.VectorDesigner.SelectionSerializer))
                    End Sub
                End Class
            End Class
            ''' <summary>
            ''' Three Integers, then two counted lists built from DriveType and ImageSettings, then
            ''' a list of Singles that has no stored count.
            ''' </summary>
            Public NotInheritable Class ActivityTree
                Public lastCaption As Integer = TemplateProvider.ProcessProject(146496)
                Public firstGenerator As Integer = TemplateProvider.ProcessProject(146500)
                Public firstOutput As Integer = TemplateProvider.ProcessProject(146504)
                ''' <summary>
                ''' cco and ccp are filled only by constructing DriveType and ImageSettings from the
                ''' same reader, one per counted entry.
                ''' </summary>
                Public cco As New List(Of DriveType)
                Public ccp As New List(Of ImageSettings)
                ''' <summary>
                ''' ccq's length on read is fixed by TemplateProvider constants rather than by a
                ''' count in the data.
                ''' </summary>
                Public ccq As New List(Of Single)
                ''' <summary>
                ''' Read order: three Integers, the counted DriveType list, the counted
                ''' ImageSettings list, then the fixed-length Single values. The write method emits
                ''' the same sequence.
                ''' </summary>
                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory) ' Read
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146508), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146512))
                    Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146516), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146520))
                    Me.firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146524), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146528))
                    Dim driveIndex As Integer
                    For driveIndex = TemplateProvider.ProcessProject(146540) To ReadInt32(lastCaption, 146532) - TemplateProvider.ProcessProject(146536) Step TemplateProvider.ProcessProject(146548)
                        ' The count and its separator are read once, before the first element.
                        Me.cco.Add(New DriveType(lastCaption))
                        ServerToken.cis()
                    Next driveIndex
                    ' As with the DriveType loop, the For bounds are evaluated once, so the
                    ' ImageSettings count is read before the first ImageSettings is constructed.
                    For settingsIndex As Integer = TemplateProvider.ProcessProject(146560) To ReadInt32(lastCaption, 146552) - TemplateProvider.ProcessProject(146556) Step TemplateProvider.ProcessProject(146568)
                        Me.ccp.Add(New ImageSettings(lastCaption))
                        ServerToken.cis()
                    Next
                    ' ccq has no stored count. The start value, the step and the limit all come
                    ' from TemplateProvider.
                    Dim valueIndex As Integer = TemplateProvider.ProcessProject(146572)
                    ' The Do...Loop Until tests at the bottom, so at least one value is read even
                    ' when the limit is already below the start value.
                    Do
                        ' The reader's clx call supplies each entry of the Single list, taking a
                        ' TreeNodeSite from TemplateProvider, and the next line is its paired
                        ' call.
                        Me.ccq.Add(lastCaption.clx(CType(TemplateProvider.ProcessProject(146576), IconToken.DirectoryFactory.TreeNodeSite)))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(146580))
                        ServerToken.cis()
                        ' The loop stops only once valueIndex is strictly greater than the limit,
                        ' so a valueIndex equal to the limit still runs one more pass.
                        valueIndex += TemplateProvider.ProcessProject(146584)
                    Loop Until valueIndex > TemplateProvider.ProcessProject(146588)
                End Sub
                ''' <summary>
                ''' Writes the three Integers, then each counted list as a count, its paired call
                ''' and the elements, then the Single values in list order.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner) ' Write
                    lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(146388), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146392), CType(TemplateProvider.ProcessProject(146396), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(146400), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146404), CType(TemplateProvider.ProcessProject(146408), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(146412), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146416), CType(TemplateProvider.ProcessProject(146420), IconToken.VectorDesigner.SelectionSerializer))
                    ' The DriveType count is written before the elements, which the reader's For
                    ' header consumes in one evaluation.
                    lastCaption.ProcessProject(Me.cco.Count, CType(TemplateProvider.ProcessProject(146424), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146428), CType(TemplateProvider.ProcessProject(146432), IconToken.VectorDesigner.SelectionSerializer))
                    Dim driveIndex As Integer
                    For driveIndex = TemplateProvider.ProcessProject(146440) To Me.cco.Count - TemplateProvider.ProcessProject(146436) Step TemplateProvider.ProcessProject(146444)
                        Me.cco(driveIndex).ProcessProject(lastCaption)
                        ServerToken.cis()
                    Next driveIndex
                    lastCaption.ProcessProject(Me.ccp.Count, CType(TemplateProvider.ProcessProject(146448), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146452), CType(TemplateProvider.ProcessProject(146456), IconToken.VectorDesigner.SelectionSerializer))
                    For settingsIndex As Integer = TemplateProvider.ProcessProject(146464) To Me.ccp.Count - TemplateProvider.ProcessProject(146460) Step TemplateProvider.ProcessProject(146468)
                        Me.ccp(settingsIndex).ProcessProject(lastCaption)
                        ServerToken.cis()
                    Next
                    ' No count precedes ccq on write; the loop covers ccq.Count entries. Because
                    ' the reader takes a fixed number of values set by its constants, ccq must
                    ' hold exactly that many for a written record to read back with the same
                    ' layout.
                    For valueIndex As Integer = TemplateProvider.ProcessProject(146476) To Me.ccq.Count - TemplateProvider.ProcessProject(146472) Step TemplateProvider.ProcessProject(146492)
                        lastCaption.ProcessProject(Me.ccq(valueIndex), CType(TemplateProvider.ProcessProject(146480), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(146484), CType(TemplateProvider.ProcessProject(146488), IconToken.VectorDesigner.SelectionSerializer))
                        ServerToken.cis()
                    Next
                End Sub
            End Class
            ''' <summary>
            ''' Holds a single Boolean, stored as one of two two-call sequences.
            ''' </summary>
            Public NotInheritable Class BitmapList
                Public lastCaption As Boolean
                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory) ' Read
                    ' This default is replaced on the next line, so only the read decides the
                    ' final value.
                    Me.lastCaption = CBool(TemplateProvider.ProcessProject(146624))
                    ' True only when the read value equals the TemplateProvider constant. Any
                    ' other value yields False.
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146628), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146632)
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146636))
                End Sub
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner) ' Write
                    ' The True branch writes two calls and returns early, and the False path
                    ' writes a different two. Either path is exactly two calls, matching the
                    ' constructor's one read plus one paired call.
                    If Me.lastCaption Then
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(146592), CType(TemplateProvider.ProcessProject(146596), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(146600), CType(TemplateProvider.ProcessProject(146604), IconToken.VectorDesigner.SelectionSerializer))
                        Return
                    End If
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146608), CType(TemplateProvider.ProcessProject(146612), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146616), CType(TemplateProvider.ProcessProject(146620), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
            ''' <summary>
            ''' Four Integer fields followed by the Boolean ccr, which is read and written last.
            ''' </summary>
            Public NotInheritable Class AssistantSite
                Public lastCaption As Integer = TemplateProvider.ProcessProject(146720)
                Public firstGenerator As Integer = TemplateProvider.ProcessProject(146724)
                Public firstOutput As Integer = TemplateProvider.ProcessProject(146728)
                Public propStoreAvailable As Integer = TemplateProvider.ProcessProject(146732)
                ''' <summary>
                ''' ccr defaults to the CBool of a TemplateProvider value. The Read constructor
                ''' overwrites it with the result of its equality test.
                ''' </summary>
                Public ccr As Boolean = CBool(TemplateProvider.ProcessProject(146736))
                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory) ' Read
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146740), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146744))
                    Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146748), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146752))
                    Me.firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146756), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146760))
                    Me.propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146764), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146768))
                    ' Like the other Booleans, ccr is True only when the read value equals the
                    ' TemplateProvider constant.
                    Me.ccr = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146772), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146776)
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146780))
                End Sub
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner) ' Write
                    lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(146640), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146644), CType(TemplateProvider.ProcessProject(146648), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(146652), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146656), CType(TemplateProvider.ProcessProject(146660), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(146664), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146668), CType(TemplateProvider.ProcessProject(146672), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(146676), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146680), CType(TemplateProvider.ProcessProject(146684), IconToken.VectorDesigner.SelectionSerializer))
                    ' Either branch writes exactly two calls, so the record size does not depend
                    ' on ccr. The early Return keeps the False-path writes from following the
                    ' True-path writes.
                    If Me.ccr Then
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(146688), CType(TemplateProvider.ProcessProject(146692), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(146696), CType(TemplateProvider.ProcessProject(146700), IconToken.VectorDesigner.SelectionSerializer))
                        Return
                    End If
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146704), CType(TemplateProvider.ProcessProject(146708), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146712), CType(TemplateProvider.ProcessProject(146716), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
            Partial Public NotInheritable Class ImageList
                ''' <summary>
                ''' Two Booleans, each read with its own equality test and paired call.
                ''' </summary>
                Public lastCaption As Boolean
                Public firstGenerator As Boolean
                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory) ' Read
                    ' Both defaults are overwritten by the reads below, so they never survive this
                    ' constructor.
                    Me.lastCaption = CBool(TemplateProvider.ProcessProject(146848))
                    Me.firstGenerator = CBool(TemplateProvider.ProcessProject(146852))
                    ' lastCaption is read first and firstGenerator second, and each is followed by
                    ' its paired call. Swapping the two reads would exchange the flags.
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146856), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146860)
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146864))
                    ' firstGenerator is True only when the read value equals its own
                    ' TemplateProvider constant, independently of lastCaption.
                    Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146868), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146872)
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146876))
                End Sub
            End Class
        End Class
    End Class
End Class
