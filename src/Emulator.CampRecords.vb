' Reads and writes fixed-layout records made of Integers, Singles, flags and counted lists.
' Constructors that take an IconToken.DirectoryFactory read each value, then call
' ProcessProject(4) to step past the separator after it. ProcessProject(VectorDesigner) methods
' write each value followed by ProcessProject(0, 0). A list is stored as a count, read through
' ReadValue and rebuilt from the list's current Count on write, and each element uses its own
' constructor and writer, so nested records advance the same reader or writer in turn. Where a
' type has both a reader and a writer, both must visit fields in the same order.
Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class DriveDesigner
            Partial Public NotInheritable Class Activator
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer

                ''' <summary>
                ''' Writes the four fields in the order lastCaption, firstGenerator, firstOutput,
                ''' propStoreAvailable, each followed by a 0 separator, for eight writes in all. The
                ''' parameter shadows the field of the same name, so Me.lastCaption is needed to
                ''' write the field rather than the writer object.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    lastCaption.ProcessProject(Me.lastCaption, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(firstGenerator, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(firstOutput, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(propStoreAvailable, 0)
                    lastCaption.ProcessProject(0, 0)
                End Sub
            End Class

            ''' <summary>
            ''' Stored as a leading Integer, a counted list of DiskTable entries and a trailing
            ''' Integer, in that order.
            ''' </summary>
            Public NotInheritable Class AssemblySite
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public cfe As List(Of DiskTable)

                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = 28
                    firstGenerator = 76
                    cfe = New List(Of DiskTable)
                    ' Leading Integer; Me. is required because the constructor parameter has the
                    ' same name as this field.
                    Me.lastCaption = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    ' A For loop evaluates its upper bound once, so the count and its
                    ' separator are read a single time before any element.
                    For handlecount = 0 To ReadValue(lastCaption) - 1
                        ' Each DiskTable constructor consumes exactly its five values and
                        ' separators, leaving the reader at the start of the next element or of
                        ' the trailing Integer.
                        cfe.Add(New DiskTable(lastCaption))
                        DirectoryWatcherEvent()
                    Next
                    ' Read only after every element, so if the stored count disagrees with the
                    ' number of elements actually present, this value and everything after it are
                    ' taken from the wrong position.
                    firstGenerator = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                End Sub

                ''' <summary>
                ''' Mirrors the constructor, but the count comes from cfe.Count, so entries added or
                ''' removed after reading still produce a matching count. For two entries the writer
                ''' makes 2 writes for the leading value, 2 for the count, 10 per DiskTable and 2
                ''' for the trailer, 26 in all.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    lastCaption.ProcessProject(Me.lastCaption, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(cfe.Count, 0)
                    lastCaption.ProcessProject(0, 0)
                    For i = 0 To cfe.Count - 1
                        cfe(i).ProcessProject(lastCaption)
                        DirectoryWatcherEvent()
                    Next
                    lastCaption.ProcessProject(firstGenerator, 0)
                    lastCaption.ProcessProject(0, 0)
                End Sub

                ''' <summary>
                ''' Five consecutive Integers, each followed by a separator.
                ''' </summary>
                Public NotInheritable Class DiskTable
                    Public lastCaption As Integer
                    Public firstGenerator As Integer
                    Public firstOutput As Integer
                    Public propStoreAvailable As Integer
                    Public wrapperMap As Integer

                    Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                        Me.lastCaption = 4
                        firstGenerator = 12
                        firstOutput = 20
                        propStoreAvailable = 28
                        wrapperMap = 36
                        ' Fields are filled in declaration order, and the writer below emits them
                        ' in the same order, so reordering one side alone breaks a read of what
                        ' the other wrote.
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
                    End Sub

                    ''' <summary>
                    ''' Ten writes: each of the five fields followed by a 0.
                    ''' </summary>
                    Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                        lastCaption.ProcessProject(Me.lastCaption, 0)
                        lastCaption.ProcessProject(0, 0)
                        lastCaption.ProcessProject(firstGenerator, 0)
                        lastCaption.ProcessProject(0, 0)
                        lastCaption.ProcessProject(firstOutput, 0)
                        lastCaption.ProcessProject(0, 0)
                        lastCaption.ProcessProject(propStoreAvailable, 0)
                        lastCaption.ProcessProject(0, 0)
                        lastCaption.ProcessProject(wrapperMap, 0)
                        lastCaption.ProcessProject(0, 0)
                    End Sub
                End Class
            End Class
        End Class

        ''' <summary>
        ''' Only a count followed by that many GroupSite records, with no leading or trailing value.
        ''' </summary>
        Public NotInheritable Class NetworkManager
            Public lastCaption As List(Of GroupSite)

            Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                ' A stored count of 0 makes the loop run from 0 To -1, which does nothing, so the
                ' list stays empty.
                Me.lastCaption = New List(Of GroupSite)
                ' The count and its separator are read once, before any element.
                For tolayout = 0 To ReadValue(lastCaption) - 1
                    Me.lastCaption.Add(New GroupSite(lastCaption))
                    DirectoryWatcherEvent()
                Next
            End Sub

            Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                ' The count is taken from the list at write time, and each GroupSite then emits
                ' its own six writes.
                lastCaption.ProcessProject(Me.lastCaption.Count, 0)
                lastCaption.ProcessProject(0, 0)
                For i = 0 To Me.lastCaption.Count - 1
                    Me.lastCaption(i).ProcessProject(lastCaption)
                    DirectoryWatcherEvent()
                Next
            End Sub

            ''' <summary>
            ''' Two Integers followed by a flag kept as a Boolean.
            ''' </summary>
            Public NotInheritable Class GroupSite
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public cff As Boolean

                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = 20
                    firstGenerator = 28
                    cff = 0
                    Me.lastCaption = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    firstGenerator = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    ' The first = assigns and the second compares, so cff is True only when the
                    ' raw value is exactly 9; for example 9 gives True, while 0, 1 or 5 all give
                    ' False.
                    cff = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)) = 9
                    lastCaption.ProcessProject(4)
                End Sub

                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    lastCaption.ProcessProject(Me.lastCaption, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(firstGenerator, 0)
                    lastCaption.ProcessProject(0, 0)
                    ' The flag is written back as 9 or 0, so a raw value other than 9 or 0 is
                    ' stored as 0 on the next write; a raw 5 becomes 0. Both branches write two
                    ' values, so the record length does not depend on the flag.
                    If cff Then
                        lastCaption.ProcessProject(9, 0)
                        lastCaption.ProcessProject(0, 0)
                    Else
                        lastCaption.ProcessProject(0, 0)
                        lastCaption.ProcessProject(0, 0)
                    End If
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' A count followed by that many DeviceScope records.
        ''' </summary>
        Public NotInheritable Class PcitureHelper
            Public lastCaption As List(Of DeviceScope)

            Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of DeviceScope)
                ' The count and its separator are read once, before any element.
                For tolayout = 0 To ReadValue(lastCaption) - 1
                    Me.lastCaption.Add(New DeviceScope(lastCaption))
                    DirectoryWatcherEvent()
                Next
            End Sub

            ''' <summary>
            ''' Splits names on commas and returns the entry at the given zero-based index;
            ''' ElementAtOrDefault returns Nothing instead of throwing when the index is negative or
            ''' past the last entry.
            ''' </summary>
            Public Function ProcessProject(ByVal lastCaption As Integer) As String
                Dim names As String = ""
                Return names.Split(","c).ElementAtOrDefault(lastCaption)
            End Function

            ''' <summary>
            ''' The count comes from the list, then each DeviceScope makes its 24 writes. Because of
            ''' For Each, nothing may change the list during the write, since a List enumerator
            ''' throws InvalidOperationException when its list is modified.
            ''' </summary>
            Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                lastCaption.ProcessProject(Me.lastCaption.Count, 0)
                lastCaption.ProcessProject(0, 0)
                For Each i In Me.lastCaption
                    i.ProcessProject(lastCaption)
                    DirectoryWatcherEvent()
                Next
            End Sub

            ''' <summary>
            ''' One Integer, three Singles, one more Single and seven Integers, read and written in
            ''' that order.
            ''' </summary>
            Public NotInheritable Class DeviceScope
                Public lastCaption As Integer
                Public cfg As Single()
                Public cfh As Single
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer
                Public wrapperMap As Integer
                Public lineDisposed As Integer
                Public parentQuery As Integer
                Public dataList As Integer

                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = 172
                    ' Single(2) gives three elements, upper bound 2, so the loop below always
                    ' reads exactly three Singles.
                    cfg = New Single(2) {}
                    cfh = 0
                    firstGenerator = 28
                    firstOutput = 20
                    propStoreAvailable = 28
                    wrapperMap = 12
                    lineDisposed = 12
                    parentQuery = 12
                    dataList = 4
                    Me.lastCaption = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    For handlecount = 0 To cfg.Count - 1
                        ' Single values are read through clx rather than the Integer read used
                        ' elsewhere, each still followed by a separator.
                        cfg(handlecount) = lastCaption.clx(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(4)
                        DirectoryWatcherEvent()
                    Next
                    cfh = lastCaption.clx(CType(0, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    ' Seven Integers follow, firstGenerator through dataList, in declaration
                    ' order.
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
                End Sub

                ''' <summary>
                ''' Twelve values, each followed by a 0, give 24 writes in the constructor's order.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    lastCaption.ProcessProject(Me.lastCaption, 0)
                    lastCaption.ProcessProject(0, 0)
                    ' The loop bound is cfg.Count, so if cfg is replaced with an array of another
                    ' length the writer emits that many Singles while the constructor always reads
                    ' three, shifting every later field on the next read.
                    For i = 0 To cfg.Count - 1
                        lastCaption.ProcessProject(cfg(i), 0)
                        lastCaption.ProcessProject(0, 0)
                        DirectoryWatcherEvent()
                    Next
                    lastCaption.ProcessProject(cfh, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(firstGenerator, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(firstOutput, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(propStoreAvailable, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(wrapperMap, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(lineDisposed, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(parentQuery, 0)
                    lastCaption.ProcessProject(0, 0)
                    lastCaption.ProcessProject(dataList, 0)
                    lastCaption.ProcessProject(0, 0)
                End Sub
            End Class
        End Class

        Partial Public NotInheritable Class AssemblyDictionary
            ''' <summary>
            ''' Two flags kept as Booleans, then five counted lists.
            ''' </summary>
            Public lastCaption As Boolean
            Public firstGenerator As Boolean
            Public cbk As List(Of OptionsInfo)
            Public cbl As List(Of Integer)
            Public cbm As List(Of Integer)
            Public firstOutput As List(Of Integer)
            Public propStoreAvailable As List(Of Integer)

            Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = 0
                firstGenerator = 0
                cbk = New List(Of OptionsInfo)
                cbl = New List(Of Integer)
                cbm = New List(Of Integer)
                firstOutput = New List(Of Integer)
                propStoreAvailable = New List(Of Integer)
                ' True only when the raw value is 9; the next flag is True only for 4, so a raw 9
                ' there yields False.
                Me.lastCaption = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)) = 9
                lastCaption.ProcessProject(4)
                firstGenerator = lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)) = 4
                lastCaption.ProcessProject(4)
                ' Each of the five lists below starts with its own count and separator. The
                ' lists are read strictly in this order: cbk, cbl, cbm, firstOutput,
                ' propStoreAvailable.
                For handlecount = 0 To ReadValue(lastCaption) - 1
                    ' OptionsInfo reads its own values from the same reader and has to leave it
                    ' positioned at the count that starts cbl.
                    cbk.Add(New OptionsInfo(lastCaption))
                    DirectoryWatcherEvent()
                Next
                For handlecount = 0 To ReadValue(lastCaption) - 1
                    ' Each element is a single Integer followed by its separator; cbm, firstOutput
                    ' and propStoreAvailable repeat this layout.
                    cbl.Add(lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(4)
                    DirectoryWatcherEvent()
                Next
                For handlecount = 0 To ReadValue(lastCaption) - 1
                    cbm.Add(lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(4)
                    DirectoryWatcherEvent()
                Next
                For handlecount = 0 To ReadValue(lastCaption) - 1
                    firstOutput.Add(lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(4)
                    DirectoryWatcherEvent()
                Next
                ' Last list; once this loop ends the reader is past the whole record, at whatever
                ' the caller reads next.
                For handlecount = 0 To ReadValue(lastCaption) - 1
                    propStoreAvailable.Add(lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(4)
                    DirectoryWatcherEvent()
                Next
            End Sub
        End Class
    End Class
End Class
