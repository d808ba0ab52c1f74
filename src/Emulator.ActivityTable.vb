' Serializes records field by field, with every number (defaults, loop bounds, steps and the
' arguments that follow each value) drawn from TemplateProvider. ActivityTable and OptionsInfo are
' built from an IconToken.DirectoryFactory by their constructors and written to an
' IconToken.VectorDesigner by ProcessProject. AssemblyDictionary.ProcessProject writes its flags
' and collections the same way. Each written value is followed by a second call whose two
' arguments both come from TemplateProvider, and each loop pass ends with ServerToken.cis().
' Reader and writer walk the fields in one fixed order, so a field added or moved on one side has
' to change at the same position on the other. Lists go out as a count followed by their elements,
' while fixed-size Single arrays carry no length.
Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter

        Partial Public NotInheritable Class AssemblyDictionary

            ''' <summary>
            ''' Writes the dictionary's state in a fixed sequence: two flag-dependent pairs, then
            ''' five collections, each written as its count, a provided pair, and then its elements.
            ''' Whatever consumes this output sees the items in exactly this order, so inserting or
            ''' reordering a section moves every section after it.
            ''' </summary>
            Public Sub ProcessProject(buffer As IconToken.VectorDesigner)

                ' The flag itself is never written; one of two different pairs of provided values
                ' is emitted instead, so the branch taken shows only in which values appear. Both
                ' branches make two calls, so the number of items written is the same either way.
                If lastCaption Then
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144160), CType(TemplateProvider.ProcessProject(144164), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144168), CType(TemplateProvider.ProcessProject(144172), IconToken.VectorDesigner.SelectionSerializer))
                Else
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144176), CType(TemplateProvider.ProcessProject(144180), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144184), CType(TemplateProvider.ProcessProject(144188), IconToken.VectorDesigner.SelectionSerializer))
                End If

                ' Same scheme for the second flag, with its own offsets; its pair always follows
                ' the first flag's pair.
                If firstGenerator Then
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144192), CType(TemplateProvider.ProcessProject(144196), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144200), CType(TemplateProvider.ProcessProject(144204), IconToken.VectorDesigner.SelectionSerializer))
                Else
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144208), CType(TemplateProvider.ProcessProject(144212), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144216), CType(TemplateProvider.ProcessProject(144220), IconToken.VectorDesigner.SelectionSerializer))
                End If

                ' The count goes out before the elements, so the number of items that follow is
                ' known up front; an empty cbk still writes its count and the pair after it.
                buffer.ProcessProject(cbk.Count, CType(TemplateProvider.ProcessProject(144224), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144228), CType(TemplateProvider.ProcessProject(144232), IconToken.VectorDesigner.SelectionSerializer))
                ' Start, end and step all come from TemplateProvider; the end is the list count
                ' minus a provided value and is evaluated once before the first pass, so items
                ' added to cbk during the loop do not extend it.
                For index As Integer = TemplateProvider.ProcessProject(144240) To cbk.Count - TemplateProvider.ProcessProject(144236) Step TemplateProvider.ProcessProject(144244)
                    ' Unlike the other four collections, whose elements are handed straight to
                    ' buffer, each cbk element writes itself through its own ProcessProject into
                    ' the same buffer, so that element type sets the layout of this part of the
                    ' output.
                    cbk(index).ProcessProject(buffer)
                    ' Called once after each element, here and in every other loop in this file.
                    ServerToken.cis()
                Next

                ' cbl, cbm, firstOutput and propStoreAvailable share one shape: count, pair, then
                ' each element followed by a pair, with separate offsets for every call.
                buffer.ProcessProject(cbl.Count, CType(TemplateProvider.ProcessProject(144248), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144252), CType(TemplateProvider.ProcessProject(144256), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(144264) To cbl.Count - TemplateProvider.ProcessProject(144260) Step TemplateProvider.ProcessProject(144280)
                    buffer.ProcessProject(cbl(index), CType(TemplateProvider.ProcessProject(144268), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144272), CType(TemplateProvider.ProcessProject(144276), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                buffer.ProcessProject(cbm.Count, CType(TemplateProvider.ProcessProject(144284), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144288), CType(TemplateProvider.ProcessProject(144292), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(144300) To cbm.Count - TemplateProvider.ProcessProject(144296) Step TemplateProvider.ProcessProject(144316)
                    buffer.ProcessProject(cbm(index), CType(TemplateProvider.ProcessProject(144304), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144308), CType(TemplateProvider.ProcessProject(144312), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                ' Here firstOutput and propStoreAvailable have Count and are indexed, so in this
                ' class they are collections, unlike the Int32 fields with the same names in
                ' OptionsInfo and ActivityTable.
                buffer.ProcessProject(firstOutput.Count, CType(TemplateProvider.ProcessProject(144320), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144324), CType(TemplateProvider.ProcessProject(144328), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(144336) To firstOutput.Count - TemplateProvider.ProcessProject(144332) Step TemplateProvider.ProcessProject(144352)
                    buffer.ProcessProject(firstOutput(index), CType(TemplateProvider.ProcessProject(144340), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144344), CType(TemplateProvider.ProcessProject(144348), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                buffer.ProcessProject(propStoreAvailable.Count, CType(TemplateProvider.ProcessProject(144356), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144360), CType(TemplateProvider.ProcessProject(144364), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(144372) To propStoreAvailable.Count - TemplateProvider.ProcessProject(144368) Step TemplateProvider.ProcessProject(144388)
                    buffer.ProcessProject(propStoreAvailable(index), CType(TemplateProvider.ProcessProject(144376), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144380), CType(TemplateProvider.ProcessProject(144384), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Holds four Int32 values that the constructor reads from a DirectoryFactory and
            ''' ProcessProject writes to a VectorDesigner. Both walk lastCaption, firstGenerator,
            ''' firstOutput and propStoreAvailable in that order, so a new field has to go into both
            ''' at the same position.
            ''' </summary>
            Public NotInheritable Class OptionsInfo

                ''' <summary>
                ''' The constructor assigns all four fields, so these provided defaults are replaced
                ''' whenever an object is built through it.
                ''' </summary>
                Public lastCaption As Int32 = TemplateProvider.ProcessProject(154424)
                Public firstGenerator As Int32 = TemplateProvider.ProcessProject(154428)
                Public firstOutput As Int32 = TemplateProvider.ProcessProject(154432)
                Public propStoreAvailable As Int32 = TemplateProvider.ProcessProject(154436)

                ''' <summary>
                ''' Each field is read by a typed call that takes a TreeNodeSite built from a
                ''' provided value. A one-argument call with another provided value follows, and its
                ''' result is discarded.
                ''' </summary>
                Public Sub New(buffer As IconToken.DirectoryFactory)
                    lastCaption = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(154440), IconToken.DirectoryFactory.TreeNodeSite))
                    ' This follow-up call sits after every read, in the same places where the
                    ' writer emits an extra pair after each value. When adding a field, keep this
                    ' call along with the read.
                    buffer.ProcessProject(TemplateProvider.ProcessProject(154444))
                    firstGenerator = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(154448), IconToken.DirectoryFactory.TreeNodeSite))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(154452))
                    firstOutput = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(154456), IconToken.DirectoryFactory.TreeNodeSite))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(154460))
                    propStoreAvailable = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(154464), IconToken.DirectoryFactory.TreeNodeSite))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(154468))
                End Sub

                ''' <summary>
                ''' Writes the four fields in the constructor's order, each followed by a pair of
                ''' provided values, for eight calls in all.
                ''' </summary>
                Public Sub ProcessProject(buffer As IconToken.VectorDesigner)
                    buffer.ProcessProject(lastCaption, CType(TemplateProvider.ProcessProject(154376), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(154380), CType(TemplateProvider.ProcessProject(154384), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(154388), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(154392), CType(TemplateProvider.ProcessProject(154396), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(154400), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(154404), CType(TemplateProvider.ProcessProject(154408), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(154412), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(154416), CType(TemplateProvider.ProcessProject(154420), IconToken.VectorDesigner.SelectionSerializer))
                End Sub

            End Class

        End Class


        ''' <summary>
        ''' Record made of Int32 and Single scalars, a Boolean, two fixed-length Single arrays and
        ''' three Int32 lists. The constructor reads it and ProcessProject writes it in the same
        ''' field order. Arrays carry no length, because both sides loop between fixed provided
        ''' bounds, while each list is preceded by a count that the constructor reads once and uses
        ''' as its loop bound.
        ''' </summary>
        Public NotInheritable Class ActivityTable

            Public lastCaption As Int32 = TemplateProvider.ProcessProject(144876)
            Public firstGenerator As Int32 = TemplateProvider.ProcessProject(144880)
            ''' <summary>
            ''' The declared upper bound is the provided value minus one, so the array holds exactly
            ''' that many elements. The constructor fills it in place, and an index outside 0 to
            ''' length minus 1 throws IndexOutOfRangeException.
            ''' </summary>
            Public cbn() As Single = New Single(TemplateProvider.ProcessProject(144884) - 1) {}
            ''' <summary>
            ''' Single fields take their defaults from TemplateProvider.cfz rather than
            ''' ProcessProject, both here and for cbr.
            ''' </summary>
            Public cbo As Single = TemplateProvider.cfz(144888)
            Public firstOutput As Int32 = TemplateProvider.ProcessProject(144892)
            Public cbp() As Single = New Single(TemplateProvider.ProcessProject(144896) - 1) {}
            Public propStoreAvailable As Int32 = TemplateProvider.ProcessProject(144900)
            Public wrapperMap As Int32 = TemplateProvider.ProcessProject(144904)
            ''' <summary>
            ''' The default compares a provided Int32 with zero. On read the field is set by
            ''' comparing the value read against a different provided value, and on write it becomes
            ''' one of two value pairs, so the Boolean itself never appears in the output.
            ''' </summary>
            Public cbq As Boolean = TemplateProvider.ProcessProject(144908) <> 0
            Public cbr As Single = TemplateProvider.cfz(144912)
            Public lineDisposed As Int32 = TemplateProvider.ProcessProject(144916)
            Public parentQuery As Int32 = TemplateProvider.ProcessProject(144920)
            ''' <summary>
            ''' Created empty along with the object. The constructor adds to them
            ''' each value it reads.
            ''' </summary>
            Public cbs As New List(Of Int32)
            Public dataList As Int32 = TemplateProvider.ProcessProject(144924)
            Public syncObjectEnabled As Int32 = TemplateProvider.ProcessProject(144928)
            ''' <summary>
            ''' cbt and cbu start empty like cbs and are filled, in that order, by the last two read
            ''' loops.
            ''' </summary>
            Public cbt As New List(Of Int32)
            Public cbu As New List(Of Int32)

            ''' <summary>
            ''' Reads every field from buffer in the order ProcessProject writes them and makes one
            ''' follow-up call after each read. Because both sides walk the same fixed sequence, a
            ''' read moved or dropped here would leave each later field reading the item meant for
            ''' another field.
            ''' </summary>
            Public Sub New(buffer As IconToken.DirectoryFactory)
                lastCaption = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(144932), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144936))
                firstGenerator = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(144940), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144944))
                ' The bounds and step come from TemplateProvider, not from cbn.Length, so they
                ' have to stay inside the size fixed at the field's declaration.
                For index As Int32 = TemplateProvider.ProcessProject(144948) To TemplateProvider.ProcessProject(144964) Step TemplateProvider.ProcessProject(144960)
                    ' clx returns the Single form, while the Int32 fields use ProcessProject with
                    ' a TreeNodeSite, so the read has to match the field's type.
                    cbn(index) = buffer.clx(CType(TemplateProvider.ProcessProject(144952), IconToken.DirectoryFactory.TreeNodeSite))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144956))
                    ServerToken.cis()
                Next
                cbo = buffer.clx(CType(TemplateProvider.ProcessProject(144968), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144972))
                firstOutput = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(144976), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144980))
                ' Same fixed-length scheme as cbn, with cbp's own bounds and offsets.
                For index As Int32 = TemplateProvider.ProcessProject(144984) To TemplateProvider.ProcessProject(145000) Step TemplateProvider.ProcessProject(144996)
                    cbp(index) = buffer.clx(CType(TemplateProvider.ProcessProject(144988), IconToken.DirectoryFactory.TreeNodeSite))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144992))
                    ServerToken.cis()
                Next
                propStoreAvailable = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145004), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(145008))
                wrapperMap = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145012), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(145016))
                ' The value read is compared with a provided value and only the Boolean result is
                ' kept, so any other value read gives False.
                cbq = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145020), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(145024)
                buffer.ProcessProject(TemplateProvider.ProcessProject(145028))
                ' cbr is the second Single scalar and, like cbo, is read through clx.
                cbr = buffer.clx(CType(TemplateProvider.ProcessProject(145032), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(145036))
                lineDisposed = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145040), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(145044))
                parentQuery = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145048), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(145052))
                ' Visual Basic evaluates a For loop's end expression once, before the first pass.
                ' The list count and its separator are consumed exactly once, ahead of any
                ' element, even though the read sits in the loop header.
                For index As Int32 = TemplateProvider.ProcessProject(145064) To ReadInt32(buffer, 145056) - TemplateProvider.ProcessProject(145060) Step TemplateProvider.ProcessProject(145080)
                    ' Each pass appends one value. Since cbs starts empty, its Count after
                    ' construction equals the number of passes: if the loop runs three times, cbs
                    ' holds three values and the writer later emits 3 as its count.
                    cbs.Add(buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145072), IconToken.DirectoryFactory.TreeNodeSite)))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(145076))
                    ServerToken.cis()
                Next
                dataList = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145084), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(145088))
                syncObjectEnabled = buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145092), IconToken.DirectoryFactory.TreeNodeSite))
                buffer.ProcessProject(TemplateProvider.ProcessProject(145096))
                ' Same count-then-elements read for cbt. dataList and syncObjectEnabled sit
                ' between the cbs and cbt lists on both sides and must stay there.
                For index As Int32 = TemplateProvider.ProcessProject(145108) To ReadInt32(buffer, 145100) - TemplateProvider.ProcessProject(145104) Step TemplateProvider.ProcessProject(145124)
                    cbt.Add(buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145116), IconToken.DirectoryFactory.TreeNodeSite)))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(145120))
                    ServerToken.cis()
                Next
                ' cbu's count comes straight after cbt's last element with no scalar between them,
                ' matching the writer, which emits cbu.Count right after the cbt loop.
                For index As Int32 = TemplateProvider.ProcessProject(145136) To ReadInt32(buffer, 145128) - TemplateProvider.ProcessProject(145132) Step TemplateProvider.ProcessProject(145152)
                    cbu.Add(buffer.ProcessProject(CType(TemplateProvider.ProcessProject(145144), IconToken.DirectoryFactory.TreeNodeSite)))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(145148))
                    ServerToken.cis()
                Next
            End Sub


            ''' <summary>
            ''' Writes the fields in the constructor's order, each value followed by a pair of
            ''' provided values. Arrays go out element by element with no length, and lists go out
            ''' as count, pair, then elements.
            ''' </summary>
            Public Sub ProcessProject(buffer As IconToken.VectorDesigner)
                buffer.ProcessProject(lastCaption, CType(TemplateProvider.ProcessProject(144556), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144560), CType(TemplateProvider.ProcessProject(144564), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(144568), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144572), CType(TemplateProvider.ProcessProject(144576), IconToken.VectorDesigner.SelectionSerializer))
                ' These bounds use offsets separate from the constructor's cbn loop. Keeping both
                ' loops over the same indices keeps the number of elements written equal to the
                ' number read.
                For index As Int32 = TemplateProvider.ProcessProject(144580) To TemplateProvider.ProcessProject(144600) Step TemplateProvider.ProcessProject(144596)
                    buffer.ProcessProject(cbn(index), CType(TemplateProvider.ProcessProject(144584), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144588), CType(TemplateProvider.ProcessProject(144592), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' cbo goes out through the Single overload of ProcessProject, matching the clx
                ' read in the constructor.
                buffer.ProcessProject(cbo, CType(TemplateProvider.ProcessProject(144604), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144608), CType(TemplateProvider.ProcessProject(144612), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(144616), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144620), CType(TemplateProvider.ProcessProject(144624), IconToken.VectorDesigner.SelectionSerializer))
                For index As Int32 = TemplateProvider.ProcessProject(144628) To TemplateProvider.ProcessProject(144648) Step TemplateProvider.ProcessProject(144644)
                    buffer.ProcessProject(cbp(index), CType(TemplateProvider.ProcessProject(144632), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144636), CType(TemplateProvider.ProcessProject(144640), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                buffer.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(144652), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144656), CType(TemplateProvider.ProcessProject(144660), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(144664), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144668), CType(TemplateProvider.ProcessProject(144672), IconToken.VectorDesigner.SelectionSerializer))
                ' Both branches make two calls, so the output has the same number of items whether
                ' cbq is True or False.
                If cbq Then
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144676), CType(TemplateProvider.ProcessProject(144680), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144684), CType(TemplateProvider.ProcessProject(144688), IconToken.VectorDesigner.SelectionSerializer))
                Else
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144692), CType(TemplateProvider.ProcessProject(144696), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144700), CType(TemplateProvider.ProcessProject(144704), IconToken.VectorDesigner.SelectionSerializer))
                End If
                ' cbr, a Single, is written the same way as cbo.
                buffer.ProcessProject(cbr, CType(TemplateProvider.ProcessProject(144708), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144712), CType(TemplateProvider.ProcessProject(144716), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(lineDisposed, CType(TemplateProvider.ProcessProject(144720), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144724), CType(TemplateProvider.ProcessProject(144728), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(parentQuery, CType(TemplateProvider.ProcessProject(144732), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144736), CType(TemplateProvider.ProcessProject(144740), IconToken.VectorDesigner.SelectionSerializer))
                ' The count is taken from the list as it is now, so values added after
                ' construction are written too, and the loop below uses the same Count.
                buffer.ProcessProject(cbs.Count, CType(TemplateProvider.ProcessProject(144744), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144748), CType(TemplateProvider.ProcessProject(144752), IconToken.VectorDesigner.SelectionSerializer))
                ' The end is cbs.Count minus a provided value, evaluated once before the first
                ' pass.
                For index As Int32 = TemplateProvider.ProcessProject(144760) To cbs.Count - TemplateProvider.ProcessProject(144756) Step TemplateProvider.ProcessProject(144776)
                    buffer.ProcessProject(cbs(index), CType(TemplateProvider.ProcessProject(144764), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144768), CType(TemplateProvider.ProcessProject(144772), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                buffer.ProcessProject(dataList, CType(TemplateProvider.ProcessProject(144780), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144784), CType(TemplateProvider.ProcessProject(144788), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(syncObjectEnabled, CType(TemplateProvider.ProcessProject(144792), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144796), CType(TemplateProvider.ProcessProject(144800), IconToken.VectorDesigner.SelectionSerializer))
                ' cbt follows the same count, pair, elements shape as cbs, after the two scalars
                ' that separate them.
                buffer.ProcessProject(cbt.Count, CType(TemplateProvider.ProcessProject(144804), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144808), CType(TemplateProvider.ProcessProject(144812), IconToken.VectorDesigner.SelectionSerializer))
                For index As Int32 = TemplateProvider.ProcessProject(144820) To cbt.Count - TemplateProvider.ProcessProject(144816) Step TemplateProvider.ProcessProject(144836)
                    buffer.ProcessProject(cbt(index), CType(TemplateProvider.ProcessProject(144824), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144828), CType(TemplateProvider.ProcessProject(144832), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                ' cbu is written last, directly after cbt's elements, matching the constructor's
                ' final loop.
                buffer.ProcessProject(cbu.Count, CType(TemplateProvider.ProcessProject(144840), IconToken.VectorDesigner.SelectionSerializer))
                buffer.ProcessProject(TemplateProvider.ProcessProject(144844), CType(TemplateProvider.ProcessProject(144848), IconToken.VectorDesigner.SelectionSerializer))
                For index As Int32 = TemplateProvider.ProcessProject(144856) To cbu.Count - TemplateProvider.ProcessProject(144852) Step TemplateProvider.ProcessProject(144872)
                    buffer.ProcessProject(cbu(index), CType(TemplateProvider.ProcessProject(144860), IconToken.VectorDesigner.SelectionSerializer))
                    buffer.ProcessProject(TemplateProvider.ProcessProject(144864), CType(TemplateProvider.ProcessProject(144868), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
            End Sub

        End Class


        Partial Public NotInheritable Class PcitureSet

        End Class


    End Class
End Class
