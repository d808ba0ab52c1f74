' Writes a PcitureSet's state to a VectorDesigner writer as one fixed, ordered run of values. It
' also defines four small record classes, each of which reads its fields from a DirectoryFactory
' reader in its constructor and writes them back through its own ProcessProject. Every value goes
' out through a writer ProcessProject overload, followed by a filler call that passes BigEndian in
' both places. The record constructors match this by making two reads per field and keeping only
' the first. Lists are written as a count followed by their elements, and each optional flag
' always costs exactly two calls, so later values keep their positions.
Imports System.IO

Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class PcitureSet

            ''' <summary>
            ''' Emits every field of the set into owner in one fixed order, delegating list elements
            ''' to their own ProcessProject with the same owner, and ends with a Flush. Any change
            ''' to this order changes where each later value lands in the output.
            ''' </summary>
            Public Sub ProcessProject(owner As IconToken.VectorDesigner)
                ' When DeployPackage is False nothing is written and Flush is not called either.
                ' This test runs before the null check, so a Nothing owner is also accepted here
                ' without error.
                If Not Me.DeployPackage Then
                    Return
                End If
                ' A Nothing owner returns quietly rather than throwing, and nothing reaches any
                ' writer.
                If owner Is Nothing Then
                    Return
                End If


                ' Each call's Boolean result replaces the previous one and is never read. The
                ' sequence therefore runs to the end whatever any single call returns.
                Dim [continue] As Boolean
                ' Only this first value, cbv, uses a mode taken from
                ' TemplateProvider.ProcessProject(146028) and converted to SelectionSerializer.
                ' Every later call passes BigEndian in that place instead.
                [continue] = owner.ProcessProject(cbv, CType(TemplateProvider.ProcessProject(146028), IconToken.VectorDesigner.SelectionSerializer))
                ' This call and the eleven after it carry only the BigEndian constant and no
                ' field. That makes twelve filler calls between cbv and cbw, and adding or
                ' removing one shifts every value after it.
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                ' From here each scalar field is written as a value followed by one filler call:
                ' cbw, firstGenerator, firstOutput, propStoreAvailable, wrapperMap, lineDisposed
                ' and parentQuery, in that order.
                [continue] = owner.ProcessProject(cbw, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(firstOutput, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(propStoreAvailable, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(wrapperMap, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(lineDisposed, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(parentQuery, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                ' The element count goes out before the elements, so the output says how many
                ' follow. For an empty cby the count is 0, and the loop range 0 To -1 runs no
                ' iterations.
                [continue] = owner.ProcessProject(cby.Count, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                ' Elements are written in index order, and each one writes its own content into
                ' the same owner. No filler is added here beyond whatever the element's own
                ' ProcessProject emits.
                For k As Integer = 0 To cby.Count - 1
                    cby(k).ProcessProject(owner)

                Next

                ' cbz uses the same layout as cby: a count, a filler, then each element writing
                ' itself.
                [continue] = owner.ProcessProject(cbz.Count, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To cbz.Count - 1
                    cbz(k).ProcessProject(owner)

                Next

                ' cca follows the same count-then-self-writing-elements layout.
                [continue] = owner.ProcessProject(cca.Count, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To cca.Count - 1
                    cca(k).ProcessProject(owner)

                Next

                ' Two single values follow the lists: dataList and then cbx, each with its filler.
                [continue] = owner.ProcessProject(dataList, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(cbx, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                ' ccb differs from the lists above. Its elements are passed straight to the writer
                ' as values, each with its own filler. For three items this block makes 2 + 3 × 2
                ' = 8 calls.
                [continue] = owner.ProcessProject(ccb.Count, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To ccb.Count - 1
                    [continue] = owner.ProcessProject(ccb(k), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)

                Next

                ' ccc goes back to the self-writing-element layout, with a count first.
                [continue] = owner.ProcessProject(ccc.Count, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To ccc.Count - 1
                    ccc(k).ProcessProject(owner)

                Next

                ' ccd is the last list in this layout. Its count and filler precede the elements.
                [continue] = owner.ProcessProject(ccd.Count, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To ccd.Count - 1
                    ccd(k).ProcessProject(owner)

                Next

                ' When ccf is True, the value looked up from
                ' TemplateProvider.ProcessProject(146240) is written. When it is False, two filler
                ' calls take its place. Either branch makes two calls, so the flag never moves
                ' later values.
                If ccf Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146240), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    ' These two filler calls stand in for the value and its filler, keeping the
                    ' call count equal to the True branch.
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                ' ccg is written unconditionally between the two optional flags.
                [continue] = owner.ProcessProject(ccg, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                ' cch works like ccf, using its own lookup value: two calls whether it is set or
                ' not.
                If cch Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146260), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                ' syncObjectEnabled and then sessionCache are written as plain values, each with
                ' its filler.
                [continue] = owner.ProcessProject(syncObjectEnabled, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(sessionCache, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                ' cci is a third optional flag in the same two-calls-either-way form.
                If cci Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146288), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                ' parentOutput precedes the fixed-size cce block.
                [continue] = owner.ProcessProject(parentOutput, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                ' Exactly three entries, cce(0) through cce(2), are written, with no count before
                ' them. cce must therefore hold at least three entries, and any beyond the third
                ' are left out of the output.
                For k As Integer = 0 To 2
                    [continue] = owner.ProcessProject(cce(k), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)

                Next

                ' ccj, captionInitialized and pathLength follow as plain values, in that order.
                [continue] = owner.ProcessProject(ccj, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(captionInitialized, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(pathLength, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                ' The last three flags, cck, ccl and ccm, come back to back. Each makes two calls
                ' whatever its value, so the block always adds six calls.
                If cck Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146352), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                ' ccl works like cck, writing its own lookup value or two fillers.
                If ccl Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146364), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                ' ccm is the last value before the flush. It has the same two-call shape as the
                ' other flags.
                If ccm Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146376), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                ' Flush runs only after every value above has been handed to owner. The early
                ' returns at the top skip it.
                owner.Flush()
            End Sub


            ''' <summary>
            ''' Looks up a StreamFactory in p by name, returning the first whose ProcessProject()
            ''' text matches saveTypeFile, or Nothing if none matches.
            ''' </summary>
            Public Function ProcessProject(p As PartitionOptions, saveTypeFile As String) As PartitionOptions.StreamFactory
                ' A Nothing p fails here with a NullReferenceException, before any comparison
                ' takes place.
                Dim gta = p.cmz()
                For Each s As PartitionOptions.StreamFactory In gta
                    ' The ignoreCase argument is False, so the culture-sensitive comparison is
                    ' case-sensitive: "Data" does not match "data". String.Compare treats two
                    ' Nothing strings as equal, so a Nothing saveTypeFile matches an entry whose
                    ' name is Nothing.
                    If String.Compare(s.ProcessProject(), saveTypeFile, False) = 0 Then
                        ' The first match in enumeration order is returned. A later entry with the
                        ' same name is never reached.
                        Return s
                    End If
                Next

                ' Nothing is returned both for an empty collection and for no match, so callers
                ' need to test for Nothing.
                Return Nothing
            End Function

            Partial Public NotInheritable Class ToolboxHelper 'NOTE: PUBLIC ONLY!!!

            End Class

            ''' <summary>
            ''' Holds four fields, read from a DirectoryFactory at construction and written back to
            ''' a VectorDesigner in the same order.
            ''' </summary>
            Public NotInheritable Class ToolbarTable
                ''' <summary>
                ''' Reads lastCaption, cfi, firstGenerator and cfj in that order. Integers come from
                ''' ProcessProject and Singles from clx, and each read is followed by one extra read
                ''' whose result is dropped.
                ''' </summary>
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    ' The result of this call is discarded. These alternating dropped reads mirror
                    ' the filler call that ProcessProject writes after each value.
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    cfi = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    firstGenerator = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    cfj = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                End Sub

                ''' <summary>
                ''' Writes the four fields in the order the constructor reads them, each followed by
                ''' a filler call. Reordering either side alone breaks the round trip.
                ''' </summary>
                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(cfi, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(cfj, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End Sub
                ''' <summary>
                ''' The declared types pick the writer overload. lastCaption and cfj are Integer,
                ''' while cfi and firstGenerator are Single, read through clx.
                ''' </summary>
                Public lastCaption As Integer
                Public cfi As Single
                Public firstGenerator As Single
                Public cfj As Integer
            End Class

            ''' <summary>
            ''' Has the same layout as ToolbarTable: Integer, Single, Single, Integer, with cfk and
            ''' cfl in the second and fourth places.
            ''' </summary>
            Public NotInheritable Class DialogToken
                ''' <summary>
                ''' Reads lastCaption, cfk, firstGenerator and cfl in order, dropping the read that
                ''' follows each of them.
                ''' </summary>
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    cfk = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    firstGenerator = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    cfl = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                End Sub

                ''' <summary>
                ''' Writes the fields back in constructor order, with one filler call after each.
                ''' </summary>
                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(cfk, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(cfl, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End Sub

                ''' <summary>
                ''' cfk and firstGenerator are Single, read through clx. The two Integer fields are
                ''' read through ProcessProject.
                ''' </summary>
                Public lastCaption As Integer
                Public cfk As Single
                Public firstGenerator As Single
                Public cfl As Integer
            End Class

            ''' <summary>
            ''' Holds five Integer fields and round-trips them in a fixed order.
            ''' </summary>
            Public NotInheritable Class ImageSettings
                ''' <summary>
                ''' Every field here is an Integer, so all ten reads go through ProcessProject, and
                ''' none uses clx. Every second read is dropped.
                ''' </summary>
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    firstGenerator = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    firstOutput = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    propStoreAvailable = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    wrapperMap = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                End Sub

                ''' <summary>
                ''' Writes lastCaption, firstGenerator, firstOutput, propStoreAvailable and
                ''' wrapperMap, each followed by a filler call. This matches the constructor's
                ''' order.
                ''' </summary>
                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(firstOutput, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(propStoreAvailable, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(wrapperMap, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End Sub
                ''' <summary>
                ''' Field order here does not matter to the output. Only the order of the reads and
                ''' writes above does.
                ''' </summary>
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer
                Public wrapperMap As Integer
            End Class

            ''' <summary>
            ''' Holds a single Integer and round-trips it.
            ''' </summary>
            Public NotInheritable Class DriveType
                ''' <summary>
                ''' One value read plus one dropped read: the smallest form of the read pattern used
                ''' above.
                ''' </summary>
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                End Sub

                ''' <summary>
                ''' Writes lastCaption and one filler, matching the constructor's two reads.
                ''' </summary>
                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End Sub

                ''' <summary>
                ''' lastCaption is the only state, so the class always makes exactly two calls on
                ''' either side.
                ''' </summary>
                Public lastCaption As Integer
            End Class

        End Class

    End Class

End Class
