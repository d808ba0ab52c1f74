Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class DriveDesigner
            Partial Public NotInheritable Class Activator
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer

                ''' <summary>
                ''' The four fields are written in declaration order, each followed by a fixed
                ''' pair of constants. Reordering these calls changes the layout of the saved
                ''' section.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    lastCaption.ProcessProject(Me.lastCaption, -925130846)
                    lastCaption.ProcessProject(-696568512, -2073501751)
                    lastCaption.ProcessProject(firstGenerator, 1141662987)
                    lastCaption.ProcessProject(1368505327, 1313791053)
                    lastCaption.ProcessProject(firstOutput, 389103526)
                    lastCaption.ProcessProject(1914752311, -175293279)
                    lastCaption.ProcessProject(propStoreAvailable, -256541379)
                    lastCaption.ProcessProject(-202495979, -1498812333)
                End Sub
            End Class

            Public NotInheritable Class AssemblySite
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public cfe As List(Of DiskTable)

                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                    ' The values assigned first are replaced by the reads below, so they never
                    ' survive a completed constructor.
                    Me.lastCaption = 28
                    firstGenerator = 76
                    cfe = New List(Of DiskTable)
                    Me.lastCaption = lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(24)
                    ' A For loop evaluates its upper bound once, so the count is read a single
                    ' time before any element. The extra ProcessProject(24) runs only before
                    ' the first element. With a count of zero or less, the body never runs and
                    ' that call is skipped.
                    For handlecount = 0 To lastCaption.ProcessProject(CType(1, IconToken.DirectoryFactory.TreeNodeSite)) - 1
                        If handlecount = 0 Then lastCaption.ProcessProject(24)
                        cfe.Add(New DiskTable(lastCaption))
                        DirectoryWatcherEvent()
                    Next
                    firstGenerator = lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(12)
                End Sub

                ''' <summary>
                ''' The order is lastCaption, the cfe count, each DiskTable, then
                ''' firstGenerator. This is the same order in which the constructor reads them.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    lastCaption.ProcessProject(Me.lastCaption, -403716554)
                    lastCaption.ProcessProject(-740488078, -1965060105)
                    ' The count written is cfe.Count at save time. Adding or removing records
                    ' in the editor changes how many DiskTable entries the next read will loop
                    ' over.
                    lastCaption.ProcessProject(cfe.Count, -1841336645)
                    lastCaption.ProcessProject(-202495979, -1498812333)
                    For i = 0 To cfe.Count - 1
                        cfe(i).ProcessProject(lastCaption)
                        DirectoryWatcherEvent()
                    Next
                    lastCaption.ProcessProject(firstGenerator, 1141662987)
                    lastCaption.ProcessProject(257512447, 2028184901)
                End Sub

                Public NotInheritable Class DiskTable
                    Public lastCaption As Integer
                    Public firstGenerator As Integer
                    Public firstOutput As Integer
                    Public propStoreAvailable As Integer
                    Public wrapperMap As Integer

                    Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                        ' These starting values are all overwritten by the reads that follow.
                        Me.lastCaption = 4
                        firstGenerator = 12
                        firstOutput = 20
                        propStoreAvailable = 28
                        wrapperMap = 36
                        ' Each read is followed by a ProcessProject call before the next
                        ' field. The write method emits the fields in this same order. A field
                        ' added or moved here needs a matching change at the same position in
                        ' ProcessProject, or every later field shifts.
                        Me.lastCaption = lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(24)
                        firstGenerator = lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(12)
                        firstOutput = lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(24)
                        propStoreAvailable = lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(12)
                        wrapperMap = lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(24)
                    End Sub

                    ''' <summary>
                    ''' Each field is followed by its own fixed constant pair. The field order
                    ''' matches the constructor's reads and must stay in step with it.
                    ''' </summary>
                    Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                        lastCaption.ProcessProject(Me.lastCaption, -69619972)
                        lastCaption.ProcessProject(-618054852, 1917101334)
                        lastCaption.ProcessProject(firstGenerator, 1141662987)
                        lastCaption.ProcessProject(-992517621, 154328040)
                        lastCaption.ProcessProject(firstOutput, 389103526)
                        lastCaption.ProcessProject(173432482, 1529873977)
                        lastCaption.ProcessProject(propStoreAvailable, -256541379)
                        lastCaption.ProcessProject(852289170, 561601105)
                        lastCaption.ProcessProject(wrapperMap, -62984303)
                        lastCaption.ProcessProject(-439861980, 985455122)
                    End Sub
                End Class
            End Class
        End Class

        Public NotInheritable Class NetworkManager
            Public lastCaption As List(Of GroupSite)

            Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of GroupSite)
                ' The count is read once. The ProcessProject(24) inside the loop happens only
                ' when there is at least one element.
                For tolayout = 0 To lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)) - 1
                    If tolayout = 0 Then lastCaption.ProcessProject(24)
                    Me.lastCaption.Add(New GroupSite(lastCaption))
                    DirectoryWatcherEvent()
                Next
            End Sub

            Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                ' The count written is the current list length, so edited lists save with
                ' their new size.
                lastCaption.ProcessProject(Me.lastCaption.Count, 1705081190)
                lastCaption.ProcessProject(-202495979, -1498812333)
                For i = 0 To Me.lastCaption.Count - 1
                    Me.lastCaption(i).ProcessProject(lastCaption)
                    DirectoryWatcherEvent()
                Next
            End Sub

            Public NotInheritable Class GroupSite
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public cff As Boolean

                Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                    ' These starting values are all overwritten by the reads that follow.
                    Me.lastCaption = 20
                    firstGenerator = 28
                    cff = 0
                    Me.lastCaption = lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(24)
                    firstGenerator = lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(12)
                    ' cff is True only when the value read here equals 9, and False for any
                    ' other value. The number itself is not kept, so a save writes back one of
                    ' the two fixed pairs below and nothing else.
                    cff = lastCaption.ProcessProject(CType(16, IconToken.DirectoryFactory.TreeNodeSite)) = 9
                    lastCaption.ProcessProject(4)
                End Sub

                ''' <summary>
                ''' lastCaption and firstGenerator are written before the cff branch, in the
                ''' same order the constructor reads them.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    lastCaption.ProcessProject(Me.lastCaption, -1713225293)
                    lastCaption.ProcessProject(-346865253, -942390510)
                    lastCaption.ProcessProject(firstGenerator, 1141662987)
                    lastCaption.ProcessProject(-848930246, -1138885757)
                    ' The branch depends only on cff, so a record read with any value other
                    ' than 9 is written through the Else pair.
                    If cff Then
                        lastCaption.ProcessProject(1550309165, 153237053)
                        lastCaption.ProcessProject(-50098882, -926014451)
                    Else
                        lastCaption.ProcessProject(791740412, 1029065535)
                        lastCaption.ProcessProject(-110902207, 733248055)
                    End If
                End Sub
            End Class
        End Class

        Public NotInheritable Class PcitureHelper
            Public lastCaption As List(Of DeviceScope)

            Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of DeviceScope)
                ' The count is read once. The ProcessProject(24) inside the loop happens only
                ' when there is at least one element.
                For tolayout = 0 To lastCaption.ProcessProject(CType(0, IconToken.DirectoryFactory.TreeNodeSite)) - 1
                    If tolayout = 0 Then lastCaption.ProcessProject(24)
                    Me.lastCaption.Add(New DeviceScope(lastCaption))
                    DirectoryWatcherEvent()
                Next
            End Sub

            Public Function ProcessProject(ByVal lastCaption As Integer) As String
                Dim names As String = ""
                Return names.Split(","c)(lastCaption)
            End Function

            Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                ' The count written is the current list length, so edited lists save with
                ' their new size.
                lastCaption.ProcessProject(Me.lastCaption.Count, 1705081190)
                lastCaption.ProcessProject(-202495979, -1498812333)
                ' For Each over a List(Of T) throws InvalidOperationException if the list
                ' changes during the loop. Nothing may add to or remove from lastCaption while
                ' a save is running.
                For Each i In Me.lastCaption
                    i.ProcessProject(lastCaption)
                    DirectoryWatcherEvent()
                Next
            End Sub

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
                    ' These starting values are all overwritten by the reads that follow; only
                    ' the size of cfg carries over.
                    Me.lastCaption = 172
                    ' New Single(2) makes three elements, indices 0 to 2. The constructor
                    ' always reads exactly three values, but the write method loops over
                    ' cfg.Count. cfg must stay at three entries or the saved section will not
                    ' read back in the same layout.
                    cfg = New Single(2) {}
                    cfh = 0
                    firstGenerator = 28
                    firstOutput = 20
                    propStoreAvailable = 28
                    wrapperMap = 12
                    lineDisposed = 12
                    parentQuery = 12
                    dataList = 4
                    ' Reads run in declaration order: the three cfg values, cfh, then the
                    ' seven integers. The write method must keep that order.
                    Me.lastCaption = lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(24)
                    For handlecount = 0 To cfg.Count - 1
                        cfg(handlecount) = lastCaption.clx(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(8)
                        DirectoryWatcherEvent()
                    Next
                    cfh = lastCaption.clx(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(8)
                    firstGenerator = lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(12)
                    firstOutput = lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(24)
                    propStoreAvailable = lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(12)
                    wrapperMap = lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(24)
                    lineDisposed = lastCaption.ProcessProject(CType(16, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    parentQuery = lastCaption.ProcessProject(CType(16, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(4)
                    dataList = lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(8)
                End Sub

                ''' <summary>
                ''' Writes lastCaption, cfg, cfh, then the seven integers, each followed by a
                ''' fixed pair. This matches the constructor's read order.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    lastCaption.ProcessProject(Me.lastCaption, -421412011)
                    lastCaption.ProcessProject(-138327769, 1296868870)
                    ' One value is written per cfg element, so the count here follows cfg as
                    ' it stands, not the three values the constructor reads.
                    For i = 0 To cfg.Count - 1
                        lastCaption.ProcessProject(cfg(i), -1476614720)
                        lastCaption.ProcessProject(-436542081, 1626009335)
                        DirectoryWatcherEvent()
                    Next
                    lastCaption.ProcessProject(cfh, -1604197868)
                    lastCaption.ProcessProject(-1544744714, 1626009335)
                    lastCaption.ProcessProject(firstGenerator, 1141662987)
                    lastCaption.ProcessProject(-192404870, -541389107)
                    lastCaption.ProcessProject(firstOutput, 389103526)
                    lastCaption.ProcessProject(317633248, 1146308204)
                    lastCaption.ProcessProject(propStoreAvailable, -256541379)
                    lastCaption.ProcessProject(1522152, 32871798)
                    lastCaption.ProcessProject(wrapperMap, -62984303)
                    lastCaption.ProcessProject(1870848892, 1282124687)
                    lastCaption.ProcessProject(lineDisposed, 2102155600)
                    lastCaption.ProcessProject(-1461010774, 2109324579)
                    lastCaption.ProcessProject(parentQuery, 1930641955)
                    lastCaption.ProcessProject(492050882, 344469140)
                    lastCaption.ProcessProject(dataList, 1520372584)
                    lastCaption.ProcessProject(2124181609, 1016977621)
                End Sub
            End Class
        End Class

        Partial Public NotInheritable Class AssemblyDictionary
            Public lastCaption As Boolean
            Public firstGenerator As Boolean
            Public cbk As List(Of OptionsInfo)
            Public cbl As List(Of Integer)
            Public cbm As List(Of Integer)
            Public firstOutput As List(Of Integer)
            Public propStoreAvailable As List(Of Integer)

            Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                ' Both flags and all five lists are filled by the reads below; the lists start
                ' empty so a zero count leaves them empty.
                Me.lastCaption = 0
                firstGenerator = 0
                cbk = New List(Of OptionsInfo)
                cbl = New List(Of Integer)
                cbm = New List(Of Integer)
                firstOutput = New List(Of Integer)
                propStoreAvailable = New List(Of Integer)
                ' lastCaption is True only when the value read equals 9. Any other value
                ' becomes False and is not kept.
                Me.lastCaption = lastCaption.ProcessProject(CType(16, IconToken.DirectoryFactory.TreeNodeSite)) = 9
                lastCaption.ProcessProject(4)
                ' firstGenerator is True only when the value read equals 4. Any other value
                ' becomes False and is not kept.
                firstGenerator = lastCaption.ProcessProject(CType(16, IconToken.DirectoryFactory.TreeNodeSite)) = 4
                lastCaption.ProcessProject(4)
                ' Each of the five lists below starts with its own count read. The
                ' ProcessProject(24) in each loop runs only when that list is non-empty. The
                ' lists are read strictly in this order: cbk, cbl, cbm, firstOutput,
                ' propStoreAvailable.
                For handlecount = 0 To lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite)) - 1
                    If handlecount = 0 Then lastCaption.ProcessProject(24)
                    cbk.Add(New OptionsInfo(lastCaption))
                    DirectoryWatcherEvent()
                Next
                For handlecount = 0 To lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite)) - 1
                    If handlecount = 0 Then lastCaption.ProcessProject(24)
                    cbl.Add(lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(12)
                    DirectoryWatcherEvent()
                Next
                For handlecount = 0 To lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite)) - 1
                    If handlecount = 0 Then lastCaption.ProcessProject(24)
                    cbm.Add(lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(12)
                    DirectoryWatcherEvent()
                Next
                For handlecount = 0 To lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite)) - 1
                    If handlecount = 0 Then lastCaption.ProcessProject(24)
                    firstOutput.Add(lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(12)
                    DirectoryWatcherEvent()
                Next
                For handlecount = 0 To lastCaption.ProcessProject(CType(8, IconToken.DirectoryFactory.TreeNodeSite)) - 1
                    If handlecount = 0 Then lastCaption.ProcessProject(24)
                    propStoreAvailable.Add(lastCaption.ProcessProject(CType(4, IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(12)
                    DirectoryWatcherEvent()
                Next
            End Sub
        End Class
    End Class
End Class
