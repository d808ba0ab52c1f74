' Reads flat sequences of integer fields from an IconToken.DirectoryFactory reader in
' constructors, and writes them to an IconToken.VectorDesigner writer in ProcessProject methods.
' ConditionService, BuilderDictionary and ImageSet get a count from ReadValue and then build that
' many nested records from the same reader. OutlineEditor, ConditionService, BuilderDictionary and
' ImageSet each write a count, a 0 and then every record in list order, calling ServerToken.cis()
' after each item. Each value read is followed by a ProcessProject(4) skip, and each value written
' is followed by a 0. Records sit back to back with no markers, so a class's read order must match
' its write order field for field, or every later value lands in the wrong field.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionConverter

        Partial Public NotInheritable Class OutlineEditor

            ''' <summary>
            ''' Records that ProcessProject writes, in list order; whatever the list holds at the
            ''' moment of the call is what gets written, including its Count.
            ''' </summary>
            Public lastCaption As List(Of SelectionStream)

            ''' <summary>
            ''' The parameter shadows the field of the same name, so lastCaption here is the writer
            ''' and Me.lastCaption is the record list; mixing them up would not compile for Count,
            ''' but is easy to miss when editing.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                ' The count goes first so that a reader knows how many records follow; for a list
                ' of 3 records this writes 3, then 0, then 3 times 12 values, 38 write calls in
                ' all.
                Dim countWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim paddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

                ' Writes indices 0 to the count minus 1, one record each.
                For index = 0 To Me.lastCaption.Count - 1
                    ' Each record writes its own twelve values, so the records come out in list
                    ' order with nothing between them except what the ServerToken.cis() call below
                    ' does.
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' One record of six values: two Unknowns, resolution X and Y, start time and the
            ''' custom message flag. The constructor reads them in declaration order, each followed
            ''' by a skip of its 0 separator.
            ''' </summary>
            Public NotInheritable Class SelectionStream
                ''' <summary>
                ''' The six fields are written by ProcessProject in this declaration order, and the
                ''' constructor reads them in the same order; a new field must be added at the same
                ''' place in both.
                ''' </summary>
                Public lastCaption As Integer 'Unknown
                Public firstGenerator As Integer 'Unknown
                Public firstOutput As Integer 'Resolution X
                Public propStoreAvailable As Integer 'Resolution Y
                Public wrapperMap As Integer 'Start Time
                ''' <summary>
                ''' Only the stored value -1 reads as True; any other stored value, such as 0 or 1,
                ''' reads as False.
                ''' </summary>
                Public cem As Boolean 'Is Custom Message

                ''' <summary>
                ''' Consumes exactly six values and six separators from the reader, so the next
                ''' record built from the same reader starts right after this one's last skip.
                ''' </summary>
                Sub New(lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = 50 'NONE
                    firstGenerator = 204 'NONE
                    firstOutput = 150 'NONE
                    propStoreAvailable = 150 'NONE
                    wrapperMap = 20 'NONE
                    cem = False 'NONE

                    ' Read order must stay the same as the write order in ProcessProject. Each
                    ' field read is followed by a skip of the 0 written after each value.
                    Me.lastCaption = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstGenerator = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstOutput = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    propStoreAvailable = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    wrapperMap = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    ' The comparison makes the field True only for -1; a stored 1 reads as False
                    ' and would be written back as 0, so only the values -1 and 0 survive a read
                    ' and write unchanged.
                    cem = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)) = -1
                    lastCaption.ProcessProject(4)
                End Sub

                ''' <summary>
                ''' Writes twelve values: each of the six fields in constructor read order, each
                ''' followed by a 0 that the constructor's ProcessProject(4) skip consumes on the
                ''' next read.
                ''' </summary>
                Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                    ' Me.lastCaption is the first Unknown field; the bare lastCaption is the
                    ' writer parameter that shadows it.
                    Dim firstUnknownWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim firstPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim secondUnknownWritten As Boolean = lastCaption.ProcessProject(firstGenerator, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim secondPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim resolutionXWritten As Boolean = lastCaption.ProcessProject(firstOutput, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim thirdPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim resolutionYWritten As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim fourthPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim startTimeWritten As Boolean = lastCaption.ProcessProject(wrapperMap, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim fifthPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    ' cem itself is never passed to a write; its state shows only in which pair of
                    ' calls below runs: -1 when set, 0 when not.
                    If cem Then
                        Dim customMessageWritten As Boolean = lastCaption.ProcessProject(-1, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                        Dim customPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Else
                        Dim plainMessageWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                        Dim plainPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    End If
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Holds a list of DomainAttribute records and uses the count-then-records layout both when
        ''' it is built from a reader and when it writes.
        ''' </summary>
        Public NotInheritable Class ConditionService

            ''' <summary>
            ''' Filled by the constructor and written back by ProcessProject; the order of the list
            ''' is the order in the output.
            ''' </summary>
            Public lastCaption As List(Of DomainAttribute)

            ''' <summary>
            ''' The list is created before the loop, so a count of 0, or any count below 1, leaves
            ''' an empty list rather than Nothing. The For bound is evaluated once, so ReadValue is
            ''' called a single time for the whole loop.
            ''' </summary>
            Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of DomainAttribute)

                ' The count and its separator come first, then the records.
                For index = 0 To ReadValue(lastCaption) - 1
                    ' Each DomainAttribute constructor consumes four values and four separators,
                    ' so after two records the reader has gone through eight values and eight
                    ' skips.
                    Me.lastCaption.Add(New DomainAttribute(lastCaption))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes Count and a 0, then every record, matching what the constructor reads; a list
            ''' of 2 records gives 2 plus 2 times 8, that is 18 write calls.
            ''' </summary>
            Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim countWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim paddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

                ' Writes indices 0 to the count minus 1, one record each.
                For index = 0 To Me.lastCaption.Count - 1
                    ' The record writes its own four values and four zeros before
                    ' ServerToken.cis() runs for that item.
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next
            End Sub


            ''' <summary>
            ''' Four pear counters: bar, darksari, house and stables. They are read in that order,
            ''' each followed by a 0 separator, and written back in the same order by
            ''' ProcessProject.
            ''' </summary>
            Public NotInheritable Class DomainAttribute
                ''' <summary>
                ''' The four counters share one layout: value, then separator, in this declaration
                ''' order both ways.
                ''' </summary>
                Public lastCaption As Integer 'Pears in bar
                Public firstGenerator As Integer 'Pears in darksari
                Public firstOutput As Integer 'Pears in house
                Public propStoreAvailable As Integer 'Pears In Stables

                ''' <summary>
                ''' Reads exactly four values, each followed by its separator skip, in the same
                ''' order ProcessProject writes them.
                ''' </summary>
                Sub New(lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = 54 'NONE
                    firstGenerator = 26 'NONE
                    firstOutput = 159 'NONE
                    propStoreAvailable = 101 'NONE

                    ' Me.lastCaption is the bar counter field, and the bare lastCaption is the
                    ' reader parameter.
                    Me.lastCaption = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstGenerator = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstOutput = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    propStoreAvailable = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)

                End Sub

                ''' <summary>
                ''' Eight write calls in all: the four counters in constructor order, each followed
                ''' by a 0.
                ''' </summary>
                Sub ProcessProject(lastCaption As IconToken.VectorDesigner)

                    ' Each counter is followed by a write of 0, mirroring the separator skip after
                    ' each read in the constructor.
                    Dim barWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim barPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim darksariWritten As Boolean = lastCaption.ProcessProject(firstGenerator, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim darksariPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim houseWritten As Boolean = lastCaption.ProcessProject(firstOutput, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim housePaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim stablesWritten As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim stablesPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Layout read and written: the StoreStream count and records, the bzx count and items, the
        ''' firstGenerator count and items, then bzy, bzz, firstOutput, propStoreAvailable,
        ''' wrapperMap and lineDisposed. Each of these counts and values is followed by its
        ''' separator.
        ''' </summary>
        Public NotInheritable Class BuilderDictionary

            ''' <summary>
            ''' StoreStream records, which come first in both the read and the write order.
            ''' </summary>
            Public lastCaption As List(Of StoreStream)

            ''' <summary>
            ''' Plain integers, stored as one value and one separator each, right after the
            ''' StoreStream records.
            ''' </summary>
            Public bzx As List(Of Integer)

            ''' <summary>
            ''' The second integer list; it has the same layout as bzx and comes straight after it.
            ''' </summary>
            Public firstGenerator As List(Of Integer)
            ''' <summary>
            ''' These six scalars come after all three lists, in the order bzy, bzz, firstOutput,
            ''' propStoreAvailable, wrapperMap and lineDisposed, on both the read and the write
            ''' side.
            ''' </summary>
            Public bzy As Integer
            Public bzz As Integer

            Public firstOutput As Integer
            Public propStoreAvailable As Integer
            Public wrapperMap As Integer
            Public lineDisposed As Integer

            ''' <summary>
            ''' The three lists are created before any reading, so each one exists even when its
            ''' count is 0; the reads then run in the fixed order of the layout.
            ''' </summary>
            Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of StoreStream)

                bzx = New List(Of Integer)

                firstGenerator = New List(Of Integer)

                bzy = 12560
                bzz = 14051

                firstOutput = 97
                propStoreAvailable = 213
                wrapperMap = 68
                lineDisposed = 115

                ' The count and its separator come first, then the StoreStream records.
                For index = 0 To ReadValue(lastCaption) - 1
                    ' Each StoreStream consumes four values and four separators before the next
                    ' record or the bzx count is read.
                    Me.lastCaption.Add(New StoreStream(lastCaption))
                    ServerToken.cis()
                Next

                ' The count and its separator come first, then the items.
                For index = 0 To ReadValue(lastCaption) - 1
                    ' Each item is read and then followed by its separator.
                    bzx.Add(lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(4)
                    ServerToken.cis()
                Next

                ' Same layout as the first list.
                For index = 0 To ReadValue(lastCaption) - 1
                    ' Each item is a single value followed by its separator, so a count of 3
                    ' consumes three values and three skips before the trailing scalars.
                    Me.firstGenerator.Add(lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(4)
                    ServerToken.cis()
                Next

                ' After the third list, six single values follow, with no count in front of them;
                ' their order here must match the writes in ProcessProject.
                bzy = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(4)
                bzz = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(4)
                firstOutput = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(4)
                propStoreAvailable = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(4)
                wrapperMap = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(4)
                lineDisposed = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(4)

            End Sub

            ''' <summary>
            ''' Writes the full layout in constructor order. For example, 2 StoreStreams, 3 bzx
            ''' items and an empty firstGenerator give 2 + 16 + 2 + 6 + 2 + 0 + 12, that is 40 write
            ''' calls.
            ''' </summary>
            Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim countWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim paddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

                ' Writes indices 0 to the count minus 1, one record each.
                For index = 0 To Me.lastCaption.Count - 1
                    ' Each StoreStream writes its four counters and four zeros.
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next

                ' The count of the first integer list comes right after the last StoreStream,
                ' where the constructor's second ReadValue loop expects it.
                Dim firstListCountWritten As Boolean = lastCaption.ProcessProject(bzx.Count, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim firstListPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

                ' Writes indices 0 to the count minus 1, each value followed by a 0.
                For index = 0 To bzx.Count - 1
                    Dim firstListItemWritten As Boolean = lastCaption.ProcessProject(bzx(index), CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim firstListItemPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                ' An empty list still writes its count 0 and a separator, so the reader's loop
                ' runs no times and moves straight on to bzy.
                Dim secondListCountWritten As Boolean = lastCaption.ProcessProject(Me.firstGenerator.Count, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim secondListPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

                ' Same pattern as the bzx loop: a value and a 0 per item, then ServerToken.cis().
                For index = 0 To Me.firstGenerator.Count - 1
                    Dim secondListItemWritten As Boolean = lastCaption.ProcessProject(Me.firstGenerator(index), CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim secondListItemPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                ' The six trailing scalars, in the order the constructor reads them from bzy
                ' through lineDisposed.
                Dim firstValueWritten As Boolean = lastCaption.ProcessProject(bzy, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim firstValuePaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim secondValueWritten As Boolean = lastCaption.ProcessProject(bzz, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim secondValuePaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim thirdValueWritten As Boolean = lastCaption.ProcessProject(firstOutput, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim thirdValuePaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim fourthValueWritten As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim fourthValuePaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim fifthValueWritten As Boolean = lastCaption.ProcessProject(wrapperMap, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim fifthValuePaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim sixthValueWritten As Boolean = lastCaption.ProcessProject(lineDisposed, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim sixthValuePaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

            End Sub

            ''' <summary>
            ''' A record of four counters, read and written as a value and a separator each, in
            ''' declaration order.
            ''' </summary>
            Public NotInheritable Class StoreStream

                Public lastCaption As Integer 'Pears in grazing field green
                Public firstGenerator As Integer 'Pears in grazing field spring
                Public firstOutput As Integer 'Pears in grazing field summer
                Public propStoreAvailable As Integer 'Pears in grazing field fall

                ''' <summary>
                ''' Reads four values, each followed by its separator skip, leaving the reader at
                ''' the next StoreStream or at the bzx count.
                ''' </summary>
                Sub New(lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = 200 'NONE
                    firstGenerator = 193 'NONE
                    firstOutput = 127 'NONE
                    propStoreAvailable = 115 'NONE

                    ' Me.lastCaption is the green counter field; the bare lastCaption is the
                    ' reader parameter.
                    Me.lastCaption = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstGenerator = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstOutput = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    propStoreAvailable = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)

                End Sub

                ''' <summary>
                ''' Eight write calls: green, spring, summer and fall in constructor order, each
                ''' followed by a 0.
                ''' </summary>
                Sub ProcessProject(lastCaption As IconToken.VectorDesigner)

                    Dim greenWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim greenPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim springWritten As Boolean = lastCaption.ProcessProject(firstGenerator, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim springPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim summerWritten As Boolean = lastCaption.ProcessProject(firstOutput, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim summerPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim fallWritten As Boolean = lastCaption.ProcessProject(propStoreAvailable, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                    Dim fallPaddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

                End Sub

            End Class

        End Class

        Partial Public NotInheritable Class ImageSet

            ''' <summary>
            ''' ConnectionQueue records, filled by the constructor in stream order and written back
            ''' in list order by ProcessProject.
            ''' </summary>
            Public lastCaption As List(Of ConnectionQueue)

            ''' <summary>
            ''' The list exists before the loop, so a count of 0 leaves it empty, and the For bound
            ''' is evaluated only once.
            ''' </summary>
            Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of ConnectionQueue)

                ' The count and its separator come first, then the ConnectionQueue records.
                For index = 0 To ReadValue(lastCaption) - 1
                    ' Each ConnectionQueue consumes ten values and ten separators before the next
                    ' one is built from the same reader.
                    Me.lastCaption.Add(New ConnectionQueue(lastCaption))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the count and a 0, then each record, which is the layout the constructor
            ''' reads back.
            ''' </summary>
            Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim countWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(0, IconToken.VectorDesigner.SelectionSerializer))
                Dim paddingWritten As Boolean = lastCaption.ProcessProject(0, CType(0, IconToken.VectorDesigner.SelectionSerializer))

                ' Writes indices 0 to the count minus 1, one record each.
                For index = 0 To Me.lastCaption.Count - 1
                    ' The record writes its own fields; the layout it writes must match its
                    ' constructor's ten reads for the data to come back in the same fields.
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next

            End Sub


            Partial Public NotInheritable Class ConnectionQueue

                ''' <summary>
                ''' Ten fields, read in this declaration order, each followed by a separator skip.
                ''' </summary>
                Public lastCaption As Integer 'Pears in hypno blend
                Public firstGenerator As Integer 'Pears in bar
                Public firstOutput As Integer 'Pears in rodeo
                Public propStoreAvailable As Integer 'Spring/Summer Intensity
                Public wrapperMap As Integer 'Horse Thing
                Public lineDisposed As Integer 'Location Of Scale
                Public parentQuery As Integer 'Scale Red
                Public dataList As Integer 'Scale Green
                Public syncObjectEnabled As Integer 'Scale Blue
                Public sessionCache As Integer 'Scale Strength

                ''' <summary>
                ''' Consumes ten values and ten separators; 20 reader calls in all for one record.
                ''' </summary>
                Sub New(lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = 255 'NONE
                    firstGenerator = 44 'NONE
                    firstOutput = 209 'NONE
                    propStoreAvailable = 180 'NONE
                    wrapperMap = 88 'NONE
                    lineDisposed = 104 'NONE
                    parentQuery = 154 'NONE
                    dataList = 15 'NONE
                    syncObjectEnabled = 158 'NONE
                    sessionCache = 130 'NONE

                    ' Each field read is followed by a skip of its 0 separator. Reordering these lines shifts
                    ' every later field.
                    Me.lastCaption = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstGenerator = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstOutput = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    propStoreAvailable = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    wrapperMap = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    lineDisposed = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    parentQuery = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    dataList = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    syncObjectEnabled = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    ' The last field read; its skip leaves the reader at the start of the next
                    ' ConnectionQueue, or after the final one.
                    sessionCache = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)

                End Sub

            End Class

        End Class

    End Class

End Class
