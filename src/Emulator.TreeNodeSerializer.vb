' Defines nested record types under PartitionConverter. Each one fills its public fields from an
' IconToken.DirectoryFactory in its constructor, and all but ServerStack, whose part here has only
' a constructor, write them back to an IconToken.VectorDesigner through ProcessProject. Each value
' read is followed by a second reader call with a lookup argument, and each value written is
' followed by a second write call, so every field costs two steps in each direction. Lists travel
' as a count followed by their items, and each constructor reads its sections in the order its
' writer emits them, so the two sides must change together. Loop bounds, steps, selectors,
' defaults and trailing values all come from integer-keyed TemplateProvider lookups, and
' ServerToken.cis runs once per loop iteration on both sides.
Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class TreeNodeSerializer

            ''' <summary>
            ''' First of three integer lists. The constructor appends to it in stream order, and the
            ''' writer emits its Count and items as they stand at write time, so items changed after
            ''' construction are written as changed.
            ''' </summary>
            Public lastCaption As New List(Of Integer)
            ''' <summary>
            ''' Second list. It is read and written only after the whole first list, so its position
            ''' in the stream depends on the first list's length.
            ''' </summary>
            Public firstGenerator As New List(Of Integer)
            ''' <summary>
            ''' Third list. It comes after the second list on both the read and the write side.
            ''' </summary>
            Public firstOutput As New List(Of Integer)
            ''' <summary>
            ''' The lookup default is visible only while the constructor is still reading the lists.
            ''' The constructor body always assigns cai after the third loop.
            ''' </summary>
            Public cai As Integer = TemplateProvider.ProcessProject(140252)
            ''' <summary>
            ''' Held as a Boolean in memory but never stored as one. The constructor derives it from
            ''' an integer comparison, and the writer chooses between two pairs of lookup values.
            ''' </summary>
            Public caj As Boolean = CBool(TemplateProvider.ProcessProject(140256))

#Region "                Constructor               "
            ''' <summary>
            ''' The parameter has the same name as the first list field, so the field is reached as
            ''' Me.lastCaption and the bare name means the reader. Sections are read as three
            ''' count-prefixed lists, then cai, then the flag.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                ' VB evaluates the For bounds once on entry, so the list length is taken from
                ' ReadInt32 once, minus a lookup value. For example, with a start of 0, a step of
                ' 1 and a subtracted value of 1, a length of 3 reads indexes 0, 1 and 2.
                For index As Integer = TemplateProvider.ProcessProject(140268) To ReadInt32(lastCaption, 140260) - TemplateProvider.ProcessProject(140264) Step TemplateProvider.ProcessProject(140284)
                    ' The lookup is cast to the reader's TreeNodeSite parameter type to select the
                    ' read. The integer result is appended, so index order equals stream order.
                    Me.lastCaption.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140276), IconToken.DirectoryFactory.TreeNodeSite)))
                    ' This call keeps no result. It mirrors the second write call the writer makes
                    ' after each item, so the two must stay paired.
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(140280))
                    ServerToken.cis()
                Next
                ' Starts only after the first loop has consumed all its items. A wrong first count
                ' therefore misplaces this count and everything after it.
                For index As Integer = TemplateProvider.ProcessProject(140296) To ReadInt32(lastCaption, 140288) - TemplateProvider.ProcessProject(140292) Step TemplateProvider.ProcessProject(140312)
                    firstGenerator.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140304), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(140308))
                    ServerToken.cis()
                Next
                ' Same pattern for the third list. Its count and separator are read once, before
                ' its items.
                For index As Integer = TemplateProvider.ProcessProject(140324) To ReadInt32(lastCaption, 140316) - TemplateProvider.ProcessProject(140320) Step TemplateProvider.ProcessProject(140340)
                    firstOutput.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140332), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(140336))
                    ServerToken.cis()
                Next
                ' After the three lists come two scalars, each followed by its own trailing reader
                ' call, matching the writer's value-then-trailer pairs.
                cai = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140344), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140348))
                ' The flag is an equality test. caj is True only when the read integer matches
                ' this lookup exactly, and any other value gives False.
                caj = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140352), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(140356))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140360))
            End Sub

#End Region

            ''' <summary>
            ''' Writes the sections in the same order the constructor reads them. Each call passes a
            ''' value and a SelectionSerializer selector. Its Boolean result goes into a local that
            ''' is never branched on, so every section is written whatever earlier calls return.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                ' The list length is written first, from Count at write time, and it is written
                ' even when the list is empty.
                Dim captionCountWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(140100), IconToken.VectorDesigner.SelectionSerializer))
                Dim captionCountEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140104), CType(TemplateProvider.ProcessProject(140108), IconToken.VectorDesigner.SelectionSerializer))
                ' The upper bound is Count minus a lookup value. With a start of 0, a step of 1
                ' and a subtracted value of 1, a 3-item list writes indexes 0 to 2, giving 2 + 3×2
                ' = 8 write calls for the section.
                For index As Integer = TemplateProvider.ProcessProject(140116) To Me.lastCaption.Count - TemplateProvider.ProcessProject(140112) Step TemplateProvider.ProcessProject(140132)
                    Dim captionWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption(index), CType(TemplateProvider.ProcessProject(140120), IconToken.VectorDesigner.SelectionSerializer))
                    Dim captionEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140124), CType(TemplateProvider.ProcessProject(140128), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' The second list uses the same count, trailer, items layout with its own selector
                ' and trailer lookups.
                Dim generatorCountWritten As Boolean = lastCaption.ProcessProject(firstGenerator.Count, CType(TemplateProvider.ProcessProject(140136), IconToken.VectorDesigner.SelectionSerializer))
                Dim generatorCountEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140140), CType(TemplateProvider.ProcessProject(140144), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(140152) To firstGenerator.Count - TemplateProvider.ProcessProject(140148) Step TemplateProvider.ProcessProject(140168)
                    Dim generatorWritten As Boolean = lastCaption.ProcessProject(firstGenerator(index), CType(TemplateProvider.ProcessProject(140156), IconToken.VectorDesigner.SelectionSerializer))
                    Dim generatorEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140160), CType(TemplateProvider.ProcessProject(140164), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' Third list, same layout. Its items are followed by cai, the last integer before
                ' the flag.
                Dim outputCountWritten As Boolean = lastCaption.ProcessProject(firstOutput.Count, CType(TemplateProvider.ProcessProject(140172), IconToken.VectorDesigner.SelectionSerializer))
                Dim outputCountEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140176), CType(TemplateProvider.ProcessProject(140180), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(140188) To firstOutput.Count - TemplateProvider.ProcessProject(140184) Step TemplateProvider.ProcessProject(140204)
                    Dim outputWritten As Boolean = lastCaption.ProcessProject(firstOutput(index), CType(TemplateProvider.ProcessProject(140192), IconToken.VectorDesigner.SelectionSerializer))
                    Dim outputEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140196), CType(TemplateProvider.ProcessProject(140200), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' cai is written as a value and trailer pair, matching the two reader calls the
                ' constructor makes after its third loop.
                Dim valueWritten As Boolean = lastCaption.ProcessProject(cai, CType(TemplateProvider.ProcessProject(140208), IconToken.VectorDesigner.SelectionSerializer))
                Dim valueEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140212), CType(TemplateProvider.ProcessProject(140216), IconToken.VectorDesigner.SelectionSerializer))
                ' The flag is written as one of two lookup-value pairs rather than as the Boolean.
                ' Because the constructor treats only an exact match as True, the first value of
                ' the True pair must equal the constructor's comparison lookup for True to survive
                ' reloading.
                If caj Then
                    Dim flagWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140220), CType(TemplateProvider.ProcessProject(140224), IconToken.VectorDesigner.SelectionSerializer))
                    Dim flagEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140228), CType(TemplateProvider.ProcessProject(140232), IconToken.VectorDesigner.SelectionSerializer))
                    ' The early Return skips the False pair, so exactly one pair is written for
                    ' the flag.
                    Return
                End If
                ' Reached only when caj is False.
                Dim noFlagWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140236), CType(TemplateProvider.ProcessProject(140240), IconToken.VectorDesigner.SelectionSerializer))
                Dim noFlagEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140244), CType(TemplateProvider.ProcessProject(140248), IconToken.VectorDesigner.SelectionSerializer))
            End Sub
        End Class

        ''' <summary>
        ''' Five integers, read and written as value and trailer pairs in one fixed order, with no
        ''' counts or lists.
        ''' </summary>
        Public NotInheritable Class FormContext

            ''' <summary>
            ''' Each initializer is a lookup default that the constructor always replaces. The
            ''' defaults matter only while the constructor is still running.
            ''' </summary>
            Public lastCaption As Integer = TemplateProvider.ProcessProject(140424)
            Public firstGenerator As Integer = TemplateProvider.ProcessProject(140428)
            Public firstOutput As Integer = TemplateProvider.ProcessProject(140432)
            Public propStoreAvailable As Integer = TemplateProvider.ProcessProject(140436)
            Public wrapperMap As Integer = TemplateProvider.ProcessProject(140440)

#Region "                Constructor               "

            ''' <summary>
            ''' Reads the five fields in declaration order, each followed by a trailing reader call,
            ''' for ten reader calls in all. The parameter shadows the first field, hence
            ''' Me.lastCaption.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140444), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140448))
                firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140452), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140456))
                firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140460), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140464))
                propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140468), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140472))
                wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140476), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140480))
            End Sub

#End Region

            ''' <summary>
            ''' Mirrors the constructor with five value writes, each followed by a trailer write, in
            ''' the same field order. Reordering either side alone would load values into the wrong
            ''' fields.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim captionWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(140364), IconToken.VectorDesigner.SelectionSerializer))
                Dim captionEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140368), CType(TemplateProvider.ProcessProject(140372), IconToken.VectorDesigner.SelectionSerializer))
                Dim generatorWritten As Boolean = lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(140376), IconToken.VectorDesigner.SelectionSerializer))
                Dim generatorEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140380), CType(TemplateProvider.ProcessProject(140384), IconToken.VectorDesigner.SelectionSerializer))
                Dim outputWritten As Boolean = lastCaption.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(140388), IconToken.VectorDesigner.SelectionSerializer))
                Dim outputEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140392), CType(TemplateProvider.ProcessProject(140396), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreWritten As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(140400), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140404), CType(TemplateProvider.ProcessProject(140408), IconToken.VectorDesigner.SelectionSerializer))
                Dim wrapperWritten As Boolean = lastCaption.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(140412), IconToken.VectorDesigner.SelectionSerializer))
                Dim wrapperEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140416), CType(TemplateProvider.ProcessProject(140420), IconToken.VectorDesigner.SelectionSerializer))
            End Sub
        End Class

        ''' <summary>
        ''' One integer, two integer lists, then one integer, read and written in that order.
        ''' </summary>
        Public NotInheritable Class ProcessService

            ''' <summary>
            ''' Read first and written first. Its default lasts only until the constructor's first
            ''' read.
            ''' </summary>
            Public lastCaption As Integer = TemplateProvider.ProcessProject(140580)
            ''' <summary>
            ''' First of two lists. It is filled by the constructor, and its current Count and items
            ''' are written.
            ''' </summary>
            Public cak As New List(Of Integer)
            Public firstGenerator As New List(Of Integer)
            ''' <summary>
            ''' Last field on both sides. Its default is replaced at the end of the constructor.
            ''' </summary>
            Public cal As Integer = TemplateProvider.ProcessProject(140584)

#Region "                Constructor               "

            ''' <summary>
            ''' Reads lastCaption, then cak and firstGenerator as count-prefixed lists, then cal,
            ''' with a trailing reader call after every value.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140588), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140592))
                ' The upper bound and its separator are taken from the stream once, before the
                ' first item.
                For index As Integer = TemplateProvider.ProcessProject(140604) To ReadInt32(lastCaption, 140596) - TemplateProvider.ProcessProject(140600) Step TemplateProvider.ProcessProject(140620)
                    cak.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140612), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(140616))
                    ServerToken.cis()
                Next
                ' The second list's count is read only after every cak item, so a wrong cak count
                ' shifts this count and cal with it.
                For index As Integer = TemplateProvider.ProcessProject(140632) To ReadInt32(lastCaption, 140624) - TemplateProvider.ProcessProject(140628) Step TemplateProvider.ProcessProject(140648)
                    firstGenerator.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140640), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(140644))
                    ServerToken.cis()
                Next
                ' cal and its trailing reader call end the record.
                cal = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140652), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140656))
            End Sub

#End Region

            ''' <summary>
            ''' Writes lastCaption, both lists and cal in the constructor's read order. The Boolean
            ''' results are kept in locals but never branched on.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim captionWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(140484), IconToken.VectorDesigner.SelectionSerializer))
                Dim captionEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140488), CType(TemplateProvider.ProcessProject(140492), IconToken.VectorDesigner.SelectionSerializer))
                ' cak's length is written before its items, so a reader can size its loop from it.
                Dim countWritten As Boolean = lastCaption.ProcessProject(cak.Count, CType(TemplateProvider.ProcessProject(140496), IconToken.VectorDesigner.SelectionSerializer))
                Dim countEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140500), CType(TemplateProvider.ProcessProject(140504), IconToken.VectorDesigner.SelectionSerializer))
                ' With a start of 0, a step of 1 and a subtracted value of 1, an empty cak gives
                ' an upper bound of -1. No items are written, and only the count pair appears for
                ' this section.
                For index As Integer = TemplateProvider.ProcessProject(140512) To cak.Count - TemplateProvider.ProcessProject(140508) Step TemplateProvider.ProcessProject(140528)
                    Dim itemWritten As Boolean = lastCaption.ProcessProject(cak(index), CType(TemplateProvider.ProcessProject(140516), IconToken.VectorDesigner.SelectionSerializer))
                    Dim itemEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140520), CType(TemplateProvider.ProcessProject(140524), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' The second list's count follows the last cak item directly.
                Dim generatorCountWritten As Boolean = lastCaption.ProcessProject(firstGenerator.Count, CType(TemplateProvider.ProcessProject(140532), IconToken.VectorDesigner.SelectionSerializer))
                Dim generatorCountEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140536), CType(TemplateProvider.ProcessProject(140540), IconToken.VectorDesigner.SelectionSerializer))
                For index As Integer = TemplateProvider.ProcessProject(140548) To firstGenerator.Count - TemplateProvider.ProcessProject(140544) Step TemplateProvider.ProcessProject(140564)
                    Dim generatorWritten As Boolean = lastCaption.ProcessProject(firstGenerator(index), CType(TemplateProvider.ProcessProject(140552), IconToken.VectorDesigner.SelectionSerializer))
                    Dim generatorEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140556), CType(TemplateProvider.ProcessProject(140560), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' cal goes last as a value and trailer pair.
                Dim valueWritten As Boolean = lastCaption.ProcessProject(cal, CType(TemplateProvider.ProcessProject(140568), IconToken.VectorDesigner.SelectionSerializer))
                Dim valueEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140572), CType(TemplateProvider.ProcessProject(140576), IconToken.VectorDesigner.SelectionSerializer))
            End Sub
        End Class

        ''' <summary>
        ''' Seven Boolean flags. Each is stored as one integer compared on reading and written as
        ''' one of two lookup-value pairs.
        ''' </summary>
        Public NotInheritable Class AddinEventArgs

            ''' <summary>
            ''' Each default is a lookup converted by CBool, where nonzero means True. The
            ''' constructor always replaces it.
            ''' </summary>
            Public lastCaption As Boolean = CBool(TemplateProvider.ProcessProject(140736))
            Public firstGenerator As Boolean = CBool(TemplateProvider.ProcessProject(140740))
            Public firstOutput As Boolean = CBool(TemplateProvider.ProcessProject(140744))
            Public propStoreAvailable As Boolean = CBool(TemplateProvider.ProcessProject(140748))
            Public wrapperMap As Boolean = CBool(TemplateProvider.ProcessProject(140752))
            Public lineDisposed As Boolean = CBool(TemplateProvider.ProcessProject(140756))
            Public parentQuery As Boolean = CBool(TemplateProvider.ProcessProject(140760))

#Region "                Constructor               "

            ''' <summary>
            ''' Each flag is True only when the read integer equals its own comparison lookup. Every
            ''' read is followed by a trailing reader call, giving fourteen reader calls for the
            ''' seven flags.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140764), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(140768))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140772))
                firstGenerator = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140776), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(140780))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140784))
                firstOutput = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140788), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(140792))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140796))
                propStoreAvailable = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140800), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(140804))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140808))
                wrapperMap = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140812), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(140816))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140820))
                lineDisposed = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140824), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(140828))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140832))
                parentQuery = (lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(140836), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(140840))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(140844))
            End Sub

#End Region

            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                ' A VB array declaration takes the highest index, so a lookup value n here yields
                ' n elements. Every index lookup below must fall inside that range.
                Dim flags As Boolean() = New Boolean(TemplateProvider.ProcessProject(140660) - 1) {}

                ' The slot for each flag comes from an index lookup, and the loop writes slots in
                ' index order. The written order therefore follows these indexes, not the order of
                ' these lines.
                flags(TemplateProvider.ProcessProject(140664)) = Me.lastCaption
                flags(TemplateProvider.ProcessProject(140668)) = firstGenerator
                flags(TemplateProvider.ProcessProject(140672)) = firstOutput
                flags(TemplateProvider.ProcessProject(140676)) = propStoreAvailable
                flags(TemplateProvider.ProcessProject(140680)) = wrapperMap
                flags(TemplateProvider.ProcessProject(140684)) = lineDisposed
                flags(TemplateProvider.ProcessProject(140688)) = parentQuery

                ' The bound comes from the array's length. Any slot not assigned above stays False
                ' and, if the loop reaches it, is written as a clear pair.
                For index As Integer = TemplateProvider.ProcessProject(140696) To flags.Count - TemplateProvider.ProcessProject(140692) Step TemplateProvider.ProcessProject(140732)
                    ' Each slot produces exactly two write calls, one pair for True and another
                    ' for False. Seven flags give fourteen calls when the loop covers only those
                    ' slots.
                    If flags(index) Then
                        Dim setWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140700), CType(TemplateProvider.ProcessProject(140704), IconToken.VectorDesigner.SelectionSerializer))
                        Dim setEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140708), CType(TemplateProvider.ProcessProject(140712), IconToken.VectorDesigner.SelectionSerializer))
                    Else
                        Dim clearWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140716), CType(TemplateProvider.ProcessProject(140720), IconToken.VectorDesigner.SelectionSerializer))
                        Dim clearEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140724), CType(TemplateProvider.ProcessProject(140728), IconToken.VectorDesigner.SelectionSerializer))
                    End If
                    ' Runs once per slot, whichever pair was written.
                    ServerToken.cis()
                Next
            End Sub

        End Class

        ''' <summary>
        ''' Two integer lists followed by five integers, with the lists read and written before any
        ''' scalar.
        ''' </summary>
        Public NotInheritable Class FileDesigner

            ''' <summary>
            ''' The first list, filled by the constructor in stream order.
            ''' </summary>
            Public lastCaption As New List(Of Integer)
            Public firstGenerator As New List(Of Integer)
            ''' <summary>
            ''' cam and can hold lookup defaults until the constructor reads them right after the
            ''' two lists.
            ''' </summary>
            Public cam As Integer = TemplateProvider.ProcessProject(140980)
            Public can As Integer = TemplateProvider.ProcessProject(140984)
            ''' <summary>
            ''' These three scalars follow cam and can in both directions.
            ''' </summary>
            Public firstOutput As Integer = TemplateProvider.ProcessProject(140988)
            Public propStoreAvailable As Integer = TemplateProvider.ProcessProject(140992)
            Public wrapperMap As Integer = TemplateProvider.ProcessProject(140996)

#Region "                Constructor               "

            ''' <summary>
            ''' Reads both count-prefixed lists, then cam, can, firstOutput, propStoreAvailable and
            ''' wrapperMap, each followed by a trailing reader call. The parameter shadows the first
            ''' list, hence Me.lastCaption.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                ' As in the other sections, the count and its separator are read once when the
                ' loop starts.
                For index As Integer = TemplateProvider.ProcessProject(141008) To ReadInt32(lastCaption, 141000) - TemplateProvider.ProcessProject(141004) Step TemplateProvider.ProcessProject(141024)
                    Me.lastCaption.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141016), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(141020))
                    ServerToken.cis()
                Next
                ' The second list's count is read only after all items of the first list.
                For index As Integer = TemplateProvider.ProcessProject(141036) To ReadInt32(lastCaption, 141028) - TemplateProvider.ProcessProject(141032) Step TemplateProvider.ProcessProject(141052)
                    firstGenerator.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141044), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(141048))
                    ServerToken.cis()
                Next
                ' Scalars are read in declaration order. Changing that order would require the
                ' same change in the writer.
                cam = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141056), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(141060))
                can = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141064), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(141068))
                firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141072), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(141076))
                propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141080), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(141084))
                wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141088), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(141092))
            End Sub

#End Region

            ''' <summary>
            ''' Writes both lists as count then items, then the five scalars, in the constructor's
            ''' read order.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim captionCountWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(140848), IconToken.VectorDesigner.SelectionSerializer))
                Dim captionCountEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140852), CType(TemplateProvider.ProcessProject(140856), IconToken.VectorDesigner.SelectionSerializer))
                ' With a start of 0, a step of 1 and a subtracted value of 1, a 2-item list writes
                ' indexes 0 and 1, giving 2 + 2×2 = 6 calls including the count pair.
                For index As Integer = TemplateProvider.ProcessProject(140864) To Me.lastCaption.Count - TemplateProvider.ProcessProject(140860) Step TemplateProvider.ProcessProject(140880)
                    Dim captionWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption(index), CType(TemplateProvider.ProcessProject(140868), IconToken.VectorDesigner.SelectionSerializer))
                    Dim captionEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140872), CType(TemplateProvider.ProcessProject(140876), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                Dim generatorCountWritten As Boolean = lastCaption.ProcessProject(firstGenerator.Count, CType(TemplateProvider.ProcessProject(140884), IconToken.VectorDesigner.SelectionSerializer))
                Dim generatorCountEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140888), CType(TemplateProvider.ProcessProject(140892), IconToken.VectorDesigner.SelectionSerializer))
                ' The second list follows the same count, trailer, items layout.
                For index As Integer = TemplateProvider.ProcessProject(140900) To firstGenerator.Count - TemplateProvider.ProcessProject(140896) Step TemplateProvider.ProcessProject(140916)
                    Dim generatorWritten As Boolean = lastCaption.ProcessProject(firstGenerator(index), CType(TemplateProvider.ProcessProject(140904), IconToken.VectorDesigner.SelectionSerializer))
                    Dim generatorEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140908), CType(TemplateProvider.ProcessProject(140912), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' The five scalars follow, each as a value and trailer pair, giving ten calls
                ' after the lists.
                Dim camWritten As Boolean = lastCaption.ProcessProject(cam, CType(TemplateProvider.ProcessProject(140920), IconToken.VectorDesigner.SelectionSerializer))
                Dim camEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140924), CType(TemplateProvider.ProcessProject(140928), IconToken.VectorDesigner.SelectionSerializer))
                Dim canWritten As Boolean = lastCaption.ProcessProject(can, CType(TemplateProvider.ProcessProject(140932), IconToken.VectorDesigner.SelectionSerializer))
                Dim canEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140936), CType(TemplateProvider.ProcessProject(140940), IconToken.VectorDesigner.SelectionSerializer))
                Dim outputWritten As Boolean = lastCaption.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(140944), IconToken.VectorDesigner.SelectionSerializer))
                Dim outputEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140948), CType(TemplateProvider.ProcessProject(140952), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreWritten As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(140956), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140960), CType(TemplateProvider.ProcessProject(140964), IconToken.VectorDesigner.SelectionSerializer))
                Dim wrapperWritten As Boolean = lastCaption.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(140968), IconToken.VectorDesigner.SelectionSerializer))
                Dim wrapperEndWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(140972), CType(TemplateProvider.ProcessProject(140976), IconToken.VectorDesigner.SelectionSerializer))
            End Sub
        End Class

        Partial Public NotInheritable Class ServerStack
            ''' <summary>
            ''' Filled by the constructor from a count-prefixed section, which is the first thing
            ''' read.
            ''' </summary>
            Public lastCaption As New List(Of Integer)
            ''' <summary>
            ''' cao and the Integer field firstGenerator are read right after the list.
            ''' </summary>
            Public cao As Integer = TemplateProvider.ProcessProject(141172)
            Public firstGenerator As Integer = TemplateProvider.ProcessProject(141176)
            ''' <summary>
            ''' The only field read conditionally. It keeps this lookup default unless the
            ''' constructor's threshold test passes.
            ''' </summary>
            Public firstOutput As Integer = TemplateProvider.ProcessProject(141180)

#Region "                Constructor               "

            ''' <summary>
            ''' Holds the Single passed to the constructor. The constructor's first statement
            ''' replaces this initializer value.
            ''' </summary>
            Private cap As Single = TemplateProvider.cfz(141184)
            ''' <summary>
            ''' The Single parameter named firstGenerator shadows the Integer field of the same
            ''' name, so the field is reached only as Me.firstGenerator. The Single goes into cap
            ''' and decides whether one more value is read.
            ''' </summary>
            Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory, ByVal firstGenerator As Single)
                cap = firstGenerator
                ' As elsewhere, the list length is taken from ReadInt32 once, minus a lookup
                ' value, before any item is read.
                For index As Integer = TemplateProvider.ProcessProject(141196) To ReadInt32(lastCaption, 141188) - TemplateProvider.ProcessProject(141192) Step TemplateProvider.ProcessProject(141212)
                    Me.lastCaption.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141204), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(141208))
                    ServerToken.cis()
                Next
                ' After the list come two unconditional scalars, each followed by a trailing
                ' reader call.
                cao = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141216), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(141220))
                ' Me. is required here. Without it the assignment would go to the Single parameter
                ' and leave the field at its default.
                Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141224), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(141228))
                ' The test is >= against a lookup threshold. If the threshold were 2.0, passing
                ' 1.5 would skip this read and leave firstOutput at its default, while passing 2.0
                ' would perform it.
                If (cap >= TemplateProvider.cfz(141232)) Then
                    firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(141236), IconToken.DirectoryFactory.TreeNodeSite))
                    ' The trailing call happens only inside the branch, so a record read with a
                    ' low cap takes two fewer reader calls.
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(141240))
                End If
            End Sub

#End Region

        End Class

    End Class
End Class
