' Queries and edits the partition entries held in the nested collection bqc.Editor.SpNmDctnry.
' Each entry carries a GroupId, a SizeOfPartition, a Prealloc byte array, a HashGroupId and
' NameData. Each private worker scans every entry of every inner collection and keeps only those
' whose GroupId equals ServerToken.GetHash of a group name. The public overloads differ only in
' the fixed group name they pass, so six groups share one selection, marking, listing and size
' path. The per-name getters and setters first match an entry by its decoded HashGroupId text,
' then check its group, and stop at the first hit. StreamFactory reads one header record from a
' reader in a fixed field order and copies most of the parsed values into the byj to byp members.
Imports RedDeadRedemptionSaveEditor.Emulator
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionOptions

        ''' <summary>
        ''' Builds hashes for nine fixed names, each first passed through ServerToken.DeployPackage
        ''' and then hashed with ServerToken.GetHash; the returned array keeps the order of the Add
        ''' calls.
        ''' </summary>
        Public Shared Function GetAvailablesPartitions() As UInteger()

            Dim available As New List(Of UInteger)

            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113579))))
            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113604))))
            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113629))))
            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113654))))
            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113679))))
            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113704))))
            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113729))))
            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113754))))
            available.Add(ServerToken.GetHash(ServerToken.DeployPackage(AspectResolver.ProcessProject(113779))))

            Return available.ToArray

        End Function

        ''' <summary>
        ''' Selects one entry of the group named by lastCaption, with firstGenerator as the name to
        ''' prefer. Only entries whose Prealloc byte at a fixed index holds a fixed value become
        ''' candidates. The count test then either picks one candidate directly, or the loops below
        ''' pick one by name or by the smallest HashGroupId byte.
        ''' </summary>
        Private Function ProcessProject(ByVal lastCaption As String, ByVal firstGenerator As String) As StoreLayout.SolutionScope

            Dim result As New List(Of StoreLayout.SolutionScope)

            ' Candidates are collected in the enumeration order of the outer and inner
            ' collections, so both later loops resolve ties to the earliest candidate found.
            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If partition.Value.GroupId = ServerToken.GetHash(lastCaption) Then
                        If partition.Value.Prealloc(TemplateProvider.ProcessProject(124180)) = TemplateProvider.ProcessProject(124184) Then
                            result.Add(partition.Value)
                        End If
                    End If
                Next
            Next

            ' When the candidate count equals a fixed number, the element at a fixed index is
            ' returned without looking at names or bytes; every other count goes to the search
            ' below.
            If result.Count = TemplateProvider.ProcessProject(124188) Then
                Return result(TemplateProvider.ProcessProject(124192))
            Else
                ' lowestFileId starts from a fixed byte and only drops when a candidate's
                ' HashGroupId byte is strictly lower. If no byte is lower, it keeps the start
                ' value, and the second loop then returns only a candidate whose byte equals that
                ' start value.
                Dim lowestFileId As Byte = CByte(TemplateProvider.ProcessProject(124196))
                For Each partition In result
                    If partition.HashGroupId(TemplateProvider.ProcessProject(124200)) < lowestFileId Then
                        lowestFileId = partition.HashGroupId(TemplateProvider.ProcessProject(124204))
                    End If
                    ' A 0 result from String.Compare counts as a name match. The
                    ' first match returns at once, even though the minimum is not finished yet.
                    If String.Compare(ServerToken.GetString(partition.NameData).Substring(TemplateProvider.ProcessProject(124208), TemplateProvider.ProcessProject(124212)), firstGenerator, TemplateProvider.ProcessProject(124216) <> 0) = 0 Then
                        Return partition
                    End If
                Next
                ' Reached only when no candidate's name matched. Returns the first candidate, in
                ' collection order, whose HashGroupId byte equals the recorded minimum.
                For Each partition In result
                    If partition.HashGroupId(TemplateProvider.ProcessProject(124220)) = lowestFileId Then
                        Return partition
                    End If
                Next
                ' Nothing comes back when the candidate list is empty and the count test did not
                ' catch it, or when no byte equals lowestFileId, so callers must handle a Nothing
                ' result.
                Return Nothing
            End If

        End Function

        ''' <summary>
        ''' Each of these six lookups passes its own fixed group name as the first argument and the
        ''' caller's string as the preferred name, so lastCaption here is the name to match, not the
        ''' group.
        ''' </summary>
        Public Function GetPartition(ByVal lastCaption As String) As StoreLayout.SolutionScope
            Return Me.ProcessProject(AspectResolver.ProcessProject(113804), lastCaption)
        End Function

        Public Function DeployPackage(ByVal lastCaption As String) As StoreLayout.SolutionScope
            Return Me.ProcessProject(AspectResolver.ProcessProject(113821), lastCaption)
        End Function

        Public Function CloneTreeNode(ByVal lastCaption As String) As StoreLayout.SolutionScope
            Return Me.ProcessProject(AspectResolver.ProcessProject(113838), lastCaption)
        End Function

        Public Function ReduceImage(ByVal lastCaption As String) As StoreLayout.SolutionScope
            Return Me.ProcessProject(AspectResolver.ProcessProject(113855), lastCaption)
        End Function

        Public Function SearchPage(ByVal lastCaption As String) As StoreLayout.SolutionScope
            Return Me.ProcessProject(AspectResolver.ProcessProject(113872), lastCaption)
        End Function

        Public Function GenerateConfig(ByVal lastCaption As String) As StoreLayout.SolutionScope
            Return Me.ProcessProject(AspectResolver.ProcessProject(113889), lastCaption)
        End Function

        ''' <summary>
        ''' Marks the entries of the group named by lastCaption by size. Each entry whose
        ''' SizeOfPartition equals firstOutput gets one fixed byte written into Prealloc and sets
        ''' result; every other entry of the group gets a byte from another fixed value. The marking
        ''' covers the whole group before either return, so existing entries are already rewritten
        ''' even when the editor-level call at the end runs.
        ''' </summary>
        Private Function ProcessProject(ByVal lastCaption As String, ByVal firstGenerator As String, ByVal firstOutput As UInteger) As Boolean

            Dim result As Boolean = TemplateProvider.ProcessProject(124224) <> 0

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If partition.Value.GroupId = ServerToken.GetHash(lastCaption) Then
                        If partition.Value.SizeOfPartition = firstOutput Then
                            result = TemplateProvider.ProcessProject(124228) <> 0
                            partition.Value.Prealloc(TemplateProvider.ProcessProject(124232)) = CByte(TemplateProvider.ProcessProject(124236))
                        Else
                            partition.Value.Prealloc(TemplateProvider.ProcessProject(124240)) = CByte(TemplateProvider.ProcessProject(124244))
                        End If
                    End If
                Next
            Next

            ' result decides between a fixed return value and a call to bqc.Editor.ProcessProject,
            ' which receives the group hash, the requested size and two fixed arguments. result
            ' only moves off its start value when some entry matched the size.
            If result Then
                Return TemplateProvider.ProcessProject(124248) <> 0
            Else
                Return bqc.Editor.ProcessProject(ServerToken.GetHash(lastCaption), firstOutput, CByte(TemplateProvider.ProcessProject(124252)), TemplateProvider.ProcessProject(124256) <> 0)
            End If

        End Function

        ''' <summary>
        ''' Public form of the marking pass. The fixed group name selects the group, lastCaption is
        ''' passed as the second argument and firstGenerator as the size to match. The five
        ''' overloads below follow the same pattern, each with its own group name.
        ''' </summary>
        Public Function ProcessProject(ByVal lastCaption As String, ByVal firstGenerator As UInteger) As Boolean
            Return Me.ProcessProject(AspectResolver.ProcessProject(113804), lastCaption, firstGenerator)
        End Function

        Public Function DeployPackage(ByVal lastCaption As String, ByVal firstGenerator As UInteger) As Boolean
            Return Me.ProcessProject(AspectResolver.ProcessProject(113821), lastCaption, firstGenerator)
        End Function

        Public Function CloneTreeNode(ByVal lastCaption As String, ByVal firstGenerator As UInteger) As Boolean
            Return Me.ProcessProject(AspectResolver.ProcessProject(113838), lastCaption, firstGenerator)
        End Function

        Public Function ReduceImage(ByVal lastCaption As String, ByVal firstGenerator As UInteger) As Boolean
            Return Me.ProcessProject(AspectResolver.ProcessProject(113855), lastCaption, firstGenerator)
        End Function

        Public Function SearchPage(ByVal lastCaption As String, ByVal firstGenerator As UInteger) As Boolean
            Return Me.ProcessProject(AspectResolver.ProcessProject(113872), lastCaption, firstGenerator)
        End Function

        Public Function GenerateConfig(ByVal lastCaption As String, ByVal firstGenerator As UInteger) As Boolean
            Return Me.ProcessProject(AspectResolver.ProcessProject(113889), lastCaption, firstGenerator)
        End Function

        ''' <summary>
        ''' Returns every entry of the group in enumeration order; a group with no entries yields an
        ''' empty array, not Nothing.
        ''' </summary>
        Private Function GetPartitions(ByVal lastCaption As String) As StoreLayout.SolutionScope()

            Dim result As New List(Of StoreLayout.SolutionScope)

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If partition.Value.GroupId = ServerToken.GetHash(lastCaption) Then
                        result.Add(partition.Value)
                    End If
                Next
            Next

            Return result.ToArray

        End Function

        ''' <summary>
        ''' Uses the same six fixed group names as the lookups and marking overloads above, so
        ''' GetPartitions, GetPartition and ProcessProject(String, UInteger) all address the same
        ''' group.
        ''' </summary>
        Public Function GetPartitions() As StoreLayout.SolutionScope()
            Return GetPartitions(AspectResolver.ProcessProject(113804))
        End Function

        Public Function DeployPackage() As StoreLayout.SolutionScope()
            Return GetPartitions(AspectResolver.ProcessProject(113821))
        End Function

        Public Function CloneTreeNode() As StoreLayout.SolutionScope()
            Return GetPartitions(AspectResolver.ProcessProject(113838))
        End Function

        Public Function ReduceImage() As StoreLayout.SolutionScope()
            Return GetPartitions(AspectResolver.ProcessProject(113855))
        End Function

        Public Function SearchPage() As StoreLayout.SolutionScope()
            Return GetPartitions(AspectResolver.ProcessProject(113872))
        End Function

        Public Function GenerateConfig() As StoreLayout.SolutionScope()
            Return GetPartitions(AspectResolver.ProcessProject(113889))
        End Function

        ''' <summary>
        ''' Same scan as GetPartitions but returns only SizeOfPartition, so index i here matches
        ''' index i of GetPartitions for the same group, as long as the collection does not change
        ''' between the two calls.
        ''' </summary>
        Private Function GetPartitionSizes(ByVal lastCaption As String) As UInteger()

            Dim result As New List(Of UInteger)

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If partition.Value.GroupId = ServerToken.GetHash(lastCaption) Then
                        result.Add(partition.Value.SizeOfPartition)
                    End If
                Next
            Next

            Return result.ToArray

        End Function

        Public Function GetPartitionSizes() As UInteger()
            Return GetPartitionSizes(AspectResolver.ProcessProject(113804))
        End Function

        Public Function GetDeployPackageSizes() As UInteger()
            Return GetPartitionSizes(AspectResolver.ProcessProject(113821))
        End Function

        Public Function GetCloneTreeNodeSizes() As UInteger()
            Return GetPartitionSizes(AspectResolver.ProcessProject(113838))
        End Function

        Public Function GetReduceImageSizes() As UInteger()
            Return GetPartitionSizes(AspectResolver.ProcessProject(113855))
        End Function

        Public Function GetSearchPageSizes() As UInteger()
            Return GetPartitionSizes(AspectResolver.ProcessProject(113872))
        End Function

        ''' <summary>
        ''' Returns the sizes for the group that GenerateConfig uses; the overload ShowNode(String,
        ''' UInteger) below works on a different group.
        ''' </summary>
        Public Function ShowNode() As UInteger()
            Return GetPartitionSizes(AspectResolver.ProcessProject(113889))
        End Function

        ''' <summary>
        ''' Finds the first entry whose HashGroupId text equals lastCaption, compared by
        ''' String.Compare with a fixed case flag, and that belongs to a fixed group. It returns
        ''' that entry's SizeOfPartition and copies its Prealloc byte at a fixed index into
        ''' firstGenerator. On a miss, a fixed value is returned and firstGenerator keeps whatever
        ''' the caller passed, or 0 when the argument is omitted.
        ''' </summary>
        Public Function ProcessProject(ByVal lastCaption As String, Optional ByRef firstGenerator As Byte = 0) As UInteger

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    ' The name test comes first, so an entry with the right name but another
                    ' GroupId is skipped and the search goes on.
                    If String.Compare(ServerToken.GetString(partition.Value.HashGroupId), lastCaption, TemplateProvider.ProcessProject(124260) <> 0) = 0 Then
                        If partition.Value.GroupId = ServerToken.GetHash(AspectResolver.ProcessProject(113906)) Then
                            firstGenerator = partition.Value.Prealloc(TemplateProvider.ProcessProject(124264))
                            Return partition.Value.SizeOfPartition
                        End If
                    End If
                Next
            Next

            Return CUInt(TemplateProvider.ProcessProject(124268))

        End Function

        ''' <summary>
        ''' Same lookup as ProcessProject(String, Byte), but for the group that
        ''' DeployPackage(String, UInteger, Byte) writes.
        ''' </summary>
        Public Function GetDeployPackage(ByVal lastCaption As String, Optional ByRef firstGenerator As Byte = 0) As UInteger

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If String.Compare(ServerToken.GetString(partition.Value.HashGroupId), lastCaption, TemplateProvider.ProcessProject(124272) <> 0) = 0 Then
                        If partition.Value.GroupId = ServerToken.GetHash(AspectResolver.ProcessProject(113923)) Then
                            firstGenerator = partition.Value.Prealloc(TemplateProvider.ProcessProject(124276))
                            Return partition.Value.SizeOfPartition
                        End If
                    End If
                Next
            Next

            Return CUInt(TemplateProvider.ProcessProject(124280))

        End Function

        ''' <summary>
        ''' Size-only lookup in the group that GetPartition and GetPartitions also use;
        ''' ShowNode(String, UInteger) writes to the same group.
        ''' </summary>
        Public Function GetPartitionSize(ByVal lastCaption As String) As UInteger

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If String.Compare(ServerToken.GetString(partition.Value.HashGroupId), lastCaption, TemplateProvider.ProcessProject(124284) <> 0) = 0 Then
                        If partition.Value.GroupId = ServerToken.GetHash(AspectResolver.ProcessProject(113804)) Then
                            Return partition.Value.SizeOfPartition
                        End If
                    End If
                Next
            Next

            Return CUInt(TemplateProvider.ProcessProject(124288))

        End Function

        ''' <summary>
        ''' Writer paired with ProcessProject(String, Byte): it uses the same group name, so a value
        ''' written here is what that getter reads back. Only the first entry matching both name and
        ''' group is changed; later duplicates keep their old size and byte.
        ''' </summary>
        Public Function ProcessProject(ByVal lastCaption As String, ByVal firstGenerator As UInteger, ByVal firstOutput As Byte) As Boolean

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If String.Compare(ServerToken.GetString(partition.Value.HashGroupId), lastCaption, TemplateProvider.ProcessProject(124292) <> 0) = 0 Then
                        If partition.Value.GroupId = ServerToken.GetHash(AspectResolver.ProcessProject(113906)) Then
                            partition.Value.SizeOfPartition = firstGenerator
                            partition.Value.Prealloc(TemplateProvider.ProcessProject(124296)) = firstOutput
                            ' The two returns use separate fixed values, one after a write and one
                            ' when nothing matched.
                            Return TemplateProvider.ProcessProject(124300) <> 0
                        End If
                    End If
                Next
            Next

            Return TemplateProvider.ProcessProject(124304) <> 0

        End Function

        ''' <summary>
        ''' Writer paired with GetDeployPackage on the same group. Like ProcessProject(String,
        ''' UInteger, Byte), it updates the size and Prealloc byte of the first match only.
        ''' </summary>
        Public Function DeployPackage(ByVal lastCaption As String, ByVal firstGenerator As UInteger, ByVal firstOutput As Byte) As Boolean

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If String.Compare(ServerToken.GetString(partition.Value.HashGroupId), lastCaption, TemplateProvider.ProcessProject(124308) <> 0) = 0 Then
                        If partition.Value.GroupId = ServerToken.GetHash(AspectResolver.ProcessProject(113923)) Then
                            partition.Value.SizeOfPartition = firstGenerator
                            partition.Value.Prealloc(TemplateProvider.ProcessProject(124312)) = firstOutput
                            Return TemplateProvider.ProcessProject(124316) <> 0
                        End If
                    End If
                Next
            Next

            Return TemplateProvider.ProcessProject(124320) <> 0

        End Function

        ''' <summary>
        ''' Writer paired with GetPartitionSize: it changes only the SizeOfPartition of the first
        ''' match and leaves Prealloc untouched.
        ''' </summary>
        Public Function ShowNode(ByVal lastCaption As String, ByVal firstGenerator As UInteger) As Boolean

            For Each rsrCurrent In bqc.Editor.SpNmDctnry
                For Each partition In rsrCurrent.Value
                    If String.Compare(ServerToken.GetString(partition.Value.HashGroupId), lastCaption, TemplateProvider.ProcessProject(124324) <> 0) = 0 Then
                        If partition.Value.GroupId = ServerToken.GetHash(AspectResolver.ProcessProject(113804)) Then
                            partition.Value.SizeOfPartition = firstGenerator
                            Return TemplateProvider.ProcessProject(124328) <> 0
                        End If
                    End If
                Next
            Next

            Return TemplateProvider.ProcessProject(124332) <> 0

        End Function

        Partial Public NotInheritable Class StreamFactory

            ''' <summary>
            ''' Starts from a shared default and is overwritten by the constructor's Emulator
            ''' argument before any field is read.
            ''' </summary>
            Private lastCaption As Emulator = AssistantSetSelectionSite.lastCaption
            ''' <summary>
            ''' These header fields start from fixed defaults or a shared byte array; the
            ''' constructor overwrites each of them from the reader.
            ''' </summary>
            Private headerVersion As UShort = CUShort(TemplateProvider.ProcessProject(136000))
            Private firstGenerator As UShort = CUShort(TemplateProvider.ProcessProject(136004))
            Private headerValue As UInteger = CUInt(TemplateProvider.ProcessProject(136008))
            Private headerBlock As Byte() = ClientManagerSelectionSite.lastCaption
            Private extraBlock As Byte() = ClientManagerSelectionSite.lastCaption
            Private dataValue As UInteger = CUInt(TemplateProvider.ProcessProject(136012))
            Private firstOutput As UInteger = CUInt(TemplateProvider.ProcessProject(136016))
            Private titleBytes As Byte() = ClientManagerSelectionSite.lastCaption
            Private propStoreAvailable As Byte() = ClientManagerSelectionSite.lastCaption
            ''' <summary>
            ''' The upper bound is a fixed value minus one, so the array holds exactly that many
            ''' UInteger slots.
            ''' </summary>
            Private hashValues As UInteger() = New UInteger(TemplateProvider.ProcessProject(136020) - 1) {}
            ''' <summary>
            ''' Holds the index passed as the constructor's third argument.
            ''' </summary>
            Private slotIndex As Integer = TemplateProvider.ProcessProject(136024)
            ''' <summary>
            ''' Filled only after reading: description from ProcessProject(), title from titleBytes,
            ''' and hashText by joining hashValues.
            ''' </summary>
            Private description As String = ""
            Private title As String = ""
            Private hashText As String = ""

            ''' <summary>
            ''' Parses one record from the reader passed as lastCaption. The Emulator argument and
            ''' slot index are stored first. Then nine header values are read in declaration order,
            ''' each read given a fixed TreeNodeSite option, followed by the hash array. The text
            ''' fields are derived only after every read has finished.
            ''' </summary>
            Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory, ByVal firstGenerator As Emulator, ByVal firstOutput As Integer)

                Me.lastCaption = firstGenerator
                slotIndex = firstOutput
                headerVersion = lastCaption.ReadUInt16(CType(TemplateProvider.ProcessProject(136028), IconToken.DirectoryFactory.TreeNodeSite))
                Me.firstGenerator = lastCaption.ReadUInt16(CType(TemplateProvider.ProcessProject(136032), IconToken.DirectoryFactory.TreeNodeSite))
                headerValue = lastCaption.ReadUInt32(CType(TemplateProvider.ProcessProject(136036), IconToken.DirectoryFactory.TreeNodeSite))
                headerBlock = lastCaption.ProcessProject(TemplateProvider.ProcessProject(136040), CType(TemplateProvider.ProcessProject(136044), IconToken.DirectoryFactory.TreeNodeSite))
                extraBlock = lastCaption.ProcessProject(TemplateProvider.ProcessProject(136048), CType(TemplateProvider.ProcessProject(136052), IconToken.DirectoryFactory.TreeNodeSite))
                dataValue = lastCaption.ReadUInt32(CType(TemplateProvider.ProcessProject(136056), IconToken.DirectoryFactory.TreeNodeSite))
                Me.firstOutput = lastCaption.ReadUInt32(CType(TemplateProvider.ProcessProject(136060), IconToken.DirectoryFactory.TreeNodeSite))
                titleBytes = lastCaption.ProcessProject(TemplateProvider.ProcessProject(136064), CType(TemplateProvider.ProcessProject(136068), IconToken.DirectoryFactory.TreeNodeSite))
                propStoreAvailable = lastCaption.ProcessProject(TemplateProvider.ProcessProject(136072), CType(TemplateProvider.ProcessProject(136076), IconToken.DirectoryFactory.TreeNodeSite))

                ' Loop bounds and step are fixed values, and each pass performs one ReadUInt32, so
                ' the number of passes decides how many hash values are read.
                For index As Integer = TemplateProvider.ProcessProject(136084) To hashValues.Count - TemplateProvider.ProcessProject(136080) Step TemplateProvider.ProcessProject(136092)
                    hashValues(index) = lastCaption.ReadUInt32(CType(TemplateProvider.ProcessProject(136088), IconToken.DirectoryFactory.TreeNodeSite))
                Next

                ' Called after all reads, so every field it may use already holds the parsed
                ' values.
                description = ProcessProject()
                ' title is decoded from titleBytes with ServerToken.GetString, the same decoder
                ' used above for HashGroupId and NameData.
                title = ServerToken.GetString(titleBytes)

                ' Each hash is formatted with a fixed format string and padded on
                ' the left by PadLeft with a fixed number and character. A separator is
                ' appended after every entry, including the last, so hashText ends with a
                ' separator.
                For index As Integer = TemplateProvider.ProcessProject(136100) To hashValues.Count - TemplateProvider.ProcessProject(136096) Step TemplateProvider.ProcessProject(136112)
                    hashText &= hashValues(index).ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(136104), ChrW(TemplateProvider.ProcessProject(136108))) & AspectResolver.ProcessProject(1586)
                Next
                ' The header write (Emulator.Weapons.vb) writes these fields under their other names.
                byj = headerVersion : byk = headerValue : byl = headerBlock : bym = extraBlock : byn = dataValue : byo = titleBytes : byp = hashValues

            End Sub

        End Class

    End Class
End Class
