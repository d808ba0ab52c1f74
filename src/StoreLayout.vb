Partial Public NotInheritable Class Emulator

    ' other slots structure
    Partial Public NotInheritable Class StoreLayout

        Private bpq As String()

        Public Enum Players
            Arthur
            John
        End Enum

        ''' <summary>
        ''' One save slot record. Byte-array fields are assigned by reference when copied, so
        ''' records built from the same source or template share those arrays (a cloned slot
        ''' copies bxa).
        ''' </summary>
        Public NotInheritable Class SolutionScope
            Public lastCaption As UShort
            Public firstGenerator As UShort
            Public bwv As Byte()
            Public firstOutput As UShort
            Public propStoreAvailable As UShort
            Public bww As Byte()
            Public bwx As Long
            Public bwy As UInteger
            Public bwz As UInteger
            Public bxa As Byte()
            Public bxb As Long
            Public bxc As UInteger
            ' The partition record PartitionOptions looks up (Emulator.Partitions.vb).
            Public GroupId As UInteger
            Public SizeOfPartition As UInteger
            Public Prealloc As Byte()
            Public HashGroupId As Byte()
            Public NameData As Byte()
        End Class
        ''' <summary>
        ''' Returns False unless the account appears both in the lookup for the current player and
        ''' in bpm. It only rewrites bxc on existing slots and never adds or removes one.
        ''' </summary>
        Public Function DeployPackage(ByVal steamId As UInteger, ByVal slotValue As UInteger) As Boolean
            If CObj(My.Computer).ProcessProject.x(CInt(Me.lastCaption)).ContainsKey(steamId) AndAlso bpm.ContainsKey(steamId) Then

                ' Keyed by the value that table holds for each slot's bwz, so slots are visited in
                ' ascending order of it; on a repeated value the first slot enumerated wins.
                Dim sortedSlots As SortedDictionary(Of UInteger, UShort) = New SortedDictionary(Of UInteger, UShort)()

                For Each slot As KeyValuePair(Of UShort, SolutionScope) In bpm(steamId)
                    If CObj(My.Computer).ProcessProject.x(CInt(Me.lastCaption))(steamId).ContainsKey(slot.Value.bwz) Then
                        If Not sortedSlots.ContainsKey(CObj(My.Computer).ProcessProject.x(CInt(Me.lastCaption))(steamId)(slot.Value.bwz)) Then
                            sortedSlots.Add(CObj(My.Computer).ProcessProject.x(CInt(Me.lastCaption))(steamId)(slot.Value.bwz), slot.Value.propStoreAvailable)
                        End If
                    End If
                    ServerToken.cis()
                Next

                If sortedSlots.Count > 0 Then
                    Dim keys As UInteger() = sortedSlots.Keys.ToArray()
                    Array.Sort(keys)

                    Dim updated As Boolean = False

                    ' loop & update
                    For index As Integer = 0 To keys.Count() - 1
                        Dim slotKey As UShort = sortedSlots(keys(index))

                        If bpm(steamId).ContainsKey(slotKey) Then
                            ' flag file
                            updated = True

                            ' if no slot specific requested just replace
                            If slotValue = 0 Then
                                ' slotValue 0 also arrives here after an earlier slot used up the
                                ' remainder.
                                bpm(steamId)(slotKey).bxc = CUInt(0)
                            Else
                                If slotValue = keys(index) Then

                                    ' replace existing with itself so quit
                                    slotValue = 0
                                    bpm(steamId)(slotKey).bxc = keys(index)
                                ElseIf slotValue > keys(index) Then

                                    ' replace existing with new key
                                    slotValue = slotValue - keys(index)
                                    bpm(steamId)(slotKey).bxc = keys(index)
                                Else
                                    ' replace existing with old key as we know that key cannot be equal to new key
                                    bpm(steamId)(slotKey).bxc = slotValue

                                    ' undo any updates
                                    slotValue = 0
                                End If
                            End If
                        End If
                        ServerToken.cis()
                    Next

                    Dim slotNames As String() = "".Split("|"c)
                    Dim filtered As Dictionary(Of UShort, SolutionScope) = New Dictionary(Of UShort, SolutionScope)()
                    For Each slotName As String In slotNames
                        For Each slot As KeyValuePair(Of UShort, SolutionScope) In bpm(steamId)
                            If slot.Value.bwz.ToString("").PadLeft(8, "0"c) = slotName Then
                                filtered.Add(slot.Key, slot.Value)
                            End If
                            ServerToken.cis()
                        Next
                        ServerToken.cis()
                    Next

                    ' add missing slots
                    For Each slot As KeyValuePair(Of UShort, SolutionScope) In bpm(steamId)
                        If Not filtered.ContainsKey(slot.Key) Then
                            filtered.Add(slot.Key, slot.Value)
                        End If
                        ServerToken.cis()
                    Next

                    If bpm(steamId).Values.Count = filtered.Values.Count Then
                        ' Swapping in the rebuilt dictionary changes only enumeration order, not
                        ' contents.
                        bpm(steamId) = filtered
                    ElseIf filtered.Values.Count <> 0 Then
                        Dim currentCount As Integer = bpm(steamId).Values.Count
                        Dim filteredCount As Integer = filtered.Values.Count
                    End If

                    DeployPackage = updated
                Else
                    DeployPackage = False
                End If
            Else
                DeployPackage = False
            End If
        End Function

        ''' <summary>
        ''' Adds slots for the configured own account only when it has none. It returns False if the
        ''' account is already present.
        ''' </summary>
        Public Function CloneTreeNode() As Boolean

            If Not bpm.ContainsKey(ServerToken.cik(ServerToken.DeployPackage("SteamIDMe"))) Then
                CloneTreeNode = ReduceImage(ServerToken.cik(ServerToken.DeployPackage("SteamIDMe")), CUInt(0))
            Else
                CloneTreeNode = False
            End If
        End Function

        ''' <summary>
        ''' bpq must be set before this runs. Each listed account that has no slots is filled with
        ''' slotValue 1, and the result is discarded.
        ''' </summary>
        Sub cmh()
            For Each steamIdText As String In bpq
                Dim steamId As UInteger = ServerToken.cik(steamIdText)

                If Not bpm.ContainsKey(steamId) Then

                    Dim added As Boolean = ReduceImage(steamId, CUInt(1))
                End If
                ServerToken.cis()
            Next
        End Sub

        ''' <summary>
        ''' Returns True without changes when the account already has slots. Otherwise it copies the
        ''' last slot in the other layout whose bwz equals userId. It returns False when none is
        ''' found.
        ''' </summary>
        Public Function ProcessProject(ByVal userId As UInteger, ByVal steamId As UInteger, ByVal slotIndex As Byte, ByVal flagged As Boolean) As Boolean
            ' get sav from slot
            If bpm.ContainsKey(steamId) Then
                ProcessProject = True
            Else
                Dim source As SolutionScope = Nothing
                For Each user As KeyValuePair(Of UInteger, Dictionary(Of UShort, SolutionScope)) In bpl.Editor.bpm
                    For Each slot As KeyValuePair(Of UShort, SolutionScope) In user.Value
                        ' can have same slot
                        If slot.Value.bwz = userId Then
                            source = slot.Value
                        End If
                        ServerToken.cis()
                    Next
                    ServerToken.cis()
                Next

                ' slot found
                If source IsNot Nothing Then
                    ' clone in new slot
                    Dim clone As New SolutionScope

                    ' create slot
                    clone.bxb = 0
                    clone.lastCaption = source.lastCaption
                    clone.firstGenerator = source.firstGenerator
                    ' The clone's arrays are the source's arrays, not copies, but for bxa.
                    clone.bwv = source.bwv

                    clone.firstOutput = source.firstOutput
                    clone.propStoreAvailable = source.propStoreAvailable
                    clone.bww = source.bww
                    ' The clone is owned by the new account; all other identity fields come from
                    ' the source.
                    clone.bwy = steamId
                    clone.bwz = source.bwz
                    clone.bxa = CType(source.bxa.Clone(), Byte())
                    ' bxa is the clone's own copy, so the source slot keeps its index 6. bxa must
                    ' hold at least 7 bytes.
                    clone.bxa(6) = slotIndex

                    If flagged Then
                        clone.bxc = CUInt(3)
                    Else
                        clone.bxc = CUInt(0)
                    End If

                    bpp = True

                    ' create playerX
                    bpm.Add(steamId, New Dictionary(Of UShort, SolutionScope)())
                    ' The account key was absent above, so this Add cannot collide.
                    bpm(steamId).Add(clone.propStoreAvailable, clone)

                    ProcessProject = True
                Else
                    ProcessProject = False
                End If
            End If
        End Function

        ''' <summary>
        ''' Starts as True, so it stays True, and bpp is set, when no pane is found, nothing
        ''' matches, or account 0 is absent.
        ''' </summary>
        Public Function ReduceImage(ByVal steamId As UInteger, ByVal slotValue As UInteger) As Boolean
            ReduceImage = True

            ' search active slots
            Dim player As Players = Me.lastCaption
            ' The pane name ends in the lowercased Players name of the current player.
            Dim pane As BuilderSettings.DockingPaneEditor = ServerToken.cip(ServerToken.DeployPackage("") & [Enum].GetName(GetType(Players), player).ToLower())
            If pane IsNot Nothing Then

                ' list active slots of this account
                Dim matches As List(Of BuilderSettings.SymbolConverter) = New List(Of BuilderSettings.SymbolConverter)()

                For Each entry As BuilderSettings.SymbolConverter In pane.ProcessProject
                    ' Matches by substring against the id padded with zeros to 8 characters.
                    If entry.Name.Contains(steamId.ToString("").PadLeft(8, "0"c)) Then
                        matches.Add(entry)
                    End If
                    ServerToken.cis()
                Next

                ' at least one slot selected loop & fill
                If matches.Count > 0 Then
                    ' Account 0 supplies the template. Without it nothing is filled.
                    Dim serviceId As UInteger = 0

                    If bpm.ContainsKey(serviceId) Then
                        ' Account 0 must hold at least one slot; otherwise the key looked up is 0
                        ' and the indexer throws unless a slot 0 exists.
                        Dim template As SolutionScope = bpm(serviceId)(bpm(serviceId).Keys.ElementAtOrDefault(0))

                        For Each match As BuilderSettings.SymbolConverter In matches

                            Dim reader As New IconToken.DirectoryFactory(match.ProcessProject(True))
                            reader.DeployPackage = 0

                            ' get required data
                            Dim slot As New SolutionScope
                            slot.lastCaption = reader.clw(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                            slot.firstGenerator = reader.clw(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                            slot.bwv = reader.ProcessProject(0, IconToken.DirectoryFactory.TreeNodeSite.LittleEndian)
                            slot.firstOutput = reader.clw(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                            slot.propStoreAvailable = reader.clw(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                            slot.bww = reader.ProcessProject(0, IconToken.DirectoryFactory.TreeNodeSite.LittleEndian)
                            slot.bwy = reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                            slot.bwz = reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                            slot.bxa = reader.ProcessProject(0, IconToken.DirectoryFactory.TreeNodeSite.LittleEndian)
                            slot.bxc = reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                            slot.bxb = 0
                            reader.ProcessProject(False)

                            ' dummy steam content
                            slot.lastCaption = template.lastCaption
                            slot.firstGenerator = template.firstGenerator
                            slot.bwv = template.bwv
                            slot.bww = template.bww

                            If Not bpm.ContainsKey(steamId) Then
                                ' create active as missing
                                bpm.Add(steamId, New Dictionary(Of UShort, SolutionScope)())
                            End If

                            ' A slot is skipped if its key is taken or any existing slot has the
                            ' same bwz, so repeated runs do not duplicate slots.
                            If Not bpm(steamId).ContainsKey(slot.propStoreAvailable) Then

                                Dim isNew As Boolean = True

                                ' check content
                                For Each existing As KeyValuePair(Of UShort, SolutionScope) In bpm(steamId)
                                    If existing.Value.bwz = slot.bwz Then
                                        isNew = False
                                        Exit For
                                    End If
                                    ServerToken.cis()
                                Next

                                If isNew Then
                                    ' create playerX if not exist
                                    bpm(steamId).Add(slot.propStoreAvailable, slot)
                                End If
                            End If
                            ServerToken.cis()
                        Next

                        ' once template data stored in generic structure we call update template
                        ReduceImage = DeployPackage(steamId, slotValue)
                    End If
                End If
            End If

            If ReduceImage Then
                bpp = True
            End If
        End Function

        ''' <summary>
        ''' Builds a new array from settings on every call. Index n of the array is the account each
        ''' numbered check and fill pair works on.
        ''' </summary>
        Shared Function cmi() As UInteger()
            Dim ids As UInteger() = New UInteger(6) {}
            ids(0) = ServerToken.cik(SelectionContext.CloneTreeNode(ServerToken.DeployPackage("SteamIDJohn1")))
            ids(1) = ServerToken.cik(SelectionContext.CloneTreeNode(ServerToken.DeployPackage("SteamIDJohn2")))
            ids(2) = ServerToken.cik(SelectionContext.CloneTreeNode(ServerToken.DeployPackage("SteamIDJohn3")))
            ids(3) = ServerToken.cik(SelectionContext.CloneTreeNode(ServerToken.DeployPackage("SteamIDJohn4")))
            ids(4) = ServerToken.cik(SelectionContext.CloneTreeNode(ServerToken.DeployPackage("SteamIDJohn5")))
            ids(5) = ServerToken.cik(SelectionContext.CloneTreeNode(ServerToken.DeployPackage("SteamIDJohn6")))
            ids(6) = ServerToken.cik(SelectionContext.CloneTreeNode(ServerToken.DeployPackage("SteamIDJohn7")))
            Return ids
        End Function
        ''' <summary>
        ''' Each of the seven Boolean checks below tests whether one configured account already has
        ''' slots. Each pair of Subs then fills that account either by copying through ReduceImage
        ''' or by reassigning an existing slot through cmm.
        ''' </summary>
        Public Function SearchPage() As Boolean
            Return bpm.ContainsKey(cmi()(0))
        End Function
        Sub cmn()
            ' copy from arthur
            If Not SearchPage() Then
                Dim added As Boolean = ReduceImage(cmi()(0), CUInt(0))
            End If
        End Sub
        Sub ReduceImage()
            If Not SearchPage() Then
                Dim assigned As Boolean = cmm(cmi()(0))
            End If
        End Sub
        Public Function GenerateConfig() As Boolean
            Return bpm.ContainsKey(cmi()(1))
        End Function
        Sub cmo()
            ' copy from arthur
            If Not GenerateConfig() Then
                Dim added As Boolean = ReduceImage(cmi()(1), CUInt(0))
            End If
        End Sub
        Sub cmp()
            If Not GenerateConfig() Then
                Dim assigned As Boolean = cmm(cmi()(1))
            End If
        End Sub
        Public Function ShowNode() As Boolean
            Return bpm.ContainsKey(cmi()(2))
        End Function
        Sub cmq()
            ' copy from arthur
            If Not ShowNode() Then
                Dim added As Boolean = ReduceImage(cmi()(2), CUInt(0))
            End If
        End Sub
        Sub PrintForm()
            If Not ShowNode() Then
                Dim assigned As Boolean = cmm(cmi()(2))
            End If
        End Sub
        Public Function cmr() As Boolean
            Return bpm.ContainsKey(cmi()(3))
        End Function
        Sub SplitMenuItem()
            ' copy from arthur
            If Not cmr() Then
                Dim added As Boolean = ReduceImage(cmi()(3), CUInt(0))
            End If
        End Sub
        Sub RemoveXmlFile()
            If Not cmr() Then
                Dim assigned As Boolean = cmm(cmi()(3))
            End If
        End Sub
        Public Function cms() As Boolean
            Return bpm.ContainsKey(cmi()(4))
        End Function
        Sub LoadConnection()
            ' copy from arthur
            If Not cms() Then
                Dim added As Boolean = ReduceImage(cmi()(4), CUInt(0))
            End If
        End Sub
        Sub SplitPane()
            If Not cms() Then
                Dim assigned As Boolean = cmm(cmi()(4))
            End If
        End Sub
        Public Function cmt() As Boolean
            Return bpm.ContainsKey(cmi()(5))
        End Function
        Sub ProcessQueue()
            ' copy from arthur
            If Not cmt() Then
                Dim added As Boolean = ReduceImage(cmi()(5), CUInt(0))
            End If
        End Sub
        Sub DeployDatabase()
            If Not cmt() Then
                Dim assigned As Boolean = cmm(cmi()(5))
            End If
        End Sub
        Public Function cmu() As Boolean
            Return bpm.ContainsKey(cmi()(6))
        End Function
        Sub SaveRegistry()
            ' copy from arthur
            If Not cmu() Then
                Dim added As Boolean = ReduceImage(cmi()(6), CUInt(0))
            End If
        End Sub
        Sub SearchPane()
            If Not cmu() Then
                Dim assigned As Boolean = cmm(cmi()(6))
            End If
        End Sub
        ''' <summary>
        ''' Reassigns the first slot whose bwz text equals the ProfileName setting, whose bxc is
        ''' above the threshold, and whose owner is not one of the seven configured accounts. Only
        ''' the slot's bwy changes; bpm keeps the slot under its old account key. Always returns
        ''' True, even when no slot qualifies.
        ''' </summary>
        Private Function cmm(ByVal steamId As UInteger) As Boolean
            Dim ids As UInteger() = cmi()
            For Each user As KeyValuePair(Of UInteger, Dictionary(Of UShort, SolutionScope)) In bpm
                For Each slot As KeyValuePair(Of UShort, SolutionScope) In user.Value

                    If slot.Value.bwz.ToString("") = SelectionContext.CloneTreeNode("ProfileName") Then
                        ' if time greater than x then search
                        If slot.Value.bxc > 1504903378 Then
                            If Not ids.Contains(slot.Value.bwy) Then
                                ' Changing fields of the slot object does not alter the
                                ' dictionaries, so enumeration can continue safely up to the exit.
                                slot.Value.bwy = steamId
                                slot.Value.bxc = CUInt(3)
                                ids = Nothing
                                cmm = True
                                Exit Function
                            End If
                        End If
                    End If
                    ServerToken.cis()
                Next
                ServerToken.cis()
            Next

            ids = Nothing
            cmm = True
        End Function
    End Class

    Partial Public NotInheritable Class TemplateContext


        Public bpr As Dictionary(Of ULong, StoreLoader)
        Private lastCaption As BitmapStack

        Public bps As Dictionary(Of StoreLoader.Types, Dictionary(Of ULong, StoreLoader))
        Public bpt As Dictionary(Of Integer, List(Of StoreLoader))
    End Class
End Class
