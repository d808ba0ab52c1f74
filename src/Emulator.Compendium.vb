' Holds editable records that are loaded from readers over numbered slots of the owning Emulator,
' changed in memory and then written back into the same slot. EmulatorContext reads its fields
' from an IconToken.DirectoryFactory in a fixed order and writes them out to an
' IconToken.VectorDesigner in that same order. ConnectionCollection and PartitionOptions each read
' fixed-size records from one slot, and also load lookup tables from text lines in an archive.
' Their parameterless ProcessProject methods serialise the records, store the result in the slot's
' bwf and then call the writer's ProcessProject with a flag. A caller therefore constructs the
' object, edits it, and calls ProcessProject() to persist the changes.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class StreamDictionary

        Partial Public NotInheritable Class DriveQueue

            Partial Public NotInheritable Class EmulatorContext

                ''' <summary>
                ''' The constructor replaces this value with a ToolbarDictionary built from the
                ''' first UInteger read. The serializer writes that object's ProcessProject() result
                ''' first, so reading and writing stay in step.
                ''' </summary>
                Private lastCaption As ToolbarDictionary = StubInvokerSelectionSite.lastCaption

                ''' <summary>
                ''' Like the other UInteger fields below, the constructor overwrites this
                ''' initializer with a value from the reader, and the serializer writes it back at
                ''' the same position in the sequence.
                ''' </summary>
                Public cee As UInteger = TemplateProvider.ProcessProject(149832)

                Public firstGenerator As UInteger = TemplateProvider.ProcessProject(149836)

                Public firstOutput As UInteger = TemplateProvider.ProcessProject(149840)

                ''' <summary>
                ''' Byte block read with a two-argument reader call. PrimaryValue reads and writes
                ''' individual positions in it.
                ''' </summary>
                Private cef As Byte() = ClientManagerSelectionSite.lastCaption

                Public propStoreAvailable As UInteger = TemplateProvider.ProcessProject(149844)

                Public wrapperMap As UInteger = TemplateProvider.ProcessProject(149848)

                Public lineDisposed As UInteger = TemplateProvider.ProcessProject(149852)

                ''' <summary>
                ''' Byte block behind SecondaryValue. Its getter and setter index it with
                ''' TemplateProvider values.
                ''' </summary>
                Private ceg As Byte() = ClientManagerSelectionSite.lastCaption

                Public parentQuery As UInteger = TemplateProvider.ProcessProject(149856)

                ''' <summary>
                ''' Byte block behind IsFlagSet. One byte in it is compared against a threshold to
                ''' yield the Boolean.
                ''' </summary>
                Private ceh As Byte() = ClientManagerSelectionSite.lastCaption

                Public dataList As UInteger = TemplateProvider.ProcessProject(149860)

                ''' <summary>
                ''' Backing store for StoredCount. ProcessProject() compares it with a threshold
                ''' when it builds the total.
                ''' </summary>
                Private syncObjectEnabled As UInteger = TemplateProvider.ProcessProject(149864)

                Public sessionCache As UInteger = TemplateProvider.ProcessProject(149868)

                ''' <summary>
                ''' The constructor does not set this field. It stays Nothing until
                ''' ProcessProject(entries, codes) is called, and the scoring, counting and index
                ''' lookups all read it.
                ''' </summary>
                Private cei As String = Nothing

                ''' <summary>
                ''' String of digit characters that cpe indexes. Like cei, it is only set by
                ''' ProcessProject(entries, codes).
                ''' </summary>
                Private cej As String = Nothing

                ''' <summary>
                ''' Field order here is the wire layout. Each read consumes the next value, so
                ''' reordering, adding or removing a read shifts every later field. The matching
                ''' write in ProcessProject(writer, offset) must change in exactly the same way.
                ''' </summary>
                Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                    Me.lastCaption = New ToolbarDictionary(reader.clu(TemplateProvider.ProcessProject(149872)))
                    Me.cee = reader.clu(TemplateProvider.ProcessProject(149876))
                    Me.firstGenerator = reader.clu(TemplateProvider.ProcessProject(149880))
                    Me.firstOutput = reader.clu(TemplateProvider.ProcessProject(149884))
                    ' Byte blocks take two arguments. The first comes from TemplateProvider and
                    ' the second sets the call's other parameter, so the block length used here
                    ' must agree with what the writer emits.
                    Me.cef = reader.ProcessProject(TemplateProvider.ProcessProject(149888), TemplateProvider.ProcessProject(149892))
                    Me.propStoreAvailable = reader.clu(TemplateProvider.ProcessProject(149896))
                    Me.wrapperMap = reader.clu(TemplateProvider.ProcessProject(149900))
                    Me.lineDisposed = reader.clu(TemplateProvider.ProcessProject(149904))
                    Me.ceg = reader.ProcessProject(TemplateProvider.ProcessProject(149908), TemplateProvider.ProcessProject(149912))
                    Me.parentQuery = reader.clu(TemplateProvider.ProcessProject(149916))
                    Me.ceh = reader.ProcessProject(TemplateProvider.ProcessProject(149920), TemplateProvider.ProcessProject(149924))
                    Me.dataList = reader.clu(TemplateProvider.ProcessProject(149928))
                    Me.syncObjectEnabled = reader.clu(TemplateProvider.ProcessProject(149932))
                    Me.sessionCache = reader.clu(TemplateProvider.ProcessProject(149936))
                End Sub

                ''' <summary>
                ''' Must be called before ProcessProject(), which reads cei without a guard.
                ''' DeployPackage and ProcessProject(index) catch the exception that Nothing causes
                ''' and return their fallbacks.
                ''' </summary>
                Public Sub ProcessProject(ByVal entries As String, ByVal codes As String)
                    Me.cei = entries
                    Me.cej = codes
                End Sub

                ''' <summary>
                ''' Starts from a base value and adds a bonus for each marker present in cei, but
                ''' only when the matching stat is above its threshold. If all three markers are
                ''' present and all three stats pass, all three bonuses are added, and IsFlagSet can
                ''' add a fourth.
                ''' </summary>
                Public Function ProcessProject() As Integer
                    Dim total As Integer = TemplateProvider.ProcessProject(149632)
                    ' Contains is a plain ordinal substring test, so a marker found anywhere in
                    ' cei counts, including inside a longer token.
                    If Me.cei.Contains(AspectResolver.ProcessProject(78774)) Then
                        If Me.SecondaryValue > TemplateProvider.ProcessProject(149636) Then
                            total = total + TemplateProvider.ProcessProject(149640)
                        End If
                    End If
                    If Me.cei.Contains(AspectResolver.ProcessProject(78777)) Then
                        If Me.StoredCount > TemplateProvider.ProcessProject(149644) Then
                            total = total + TemplateProvider.ProcessProject(149648)
                        End If
                    End If
                    If Me.cei.Contains(AspectResolver.ProcessProject(78771)) Then
                        If Me.PrimaryValue > TemplateProvider.ProcessProject(149652) Then
                            total = total + TemplateProvider.ProcessProject(149656)
                        End If
                    End If
                    ' This bonus does not depend on cei. It applies whenever the ceh byte is above
                    ' its threshold.
                    If Me.IsFlagSet Then
                        total = total + TemplateProvider.ProcessProject(149660)
                    End If
                    Return total
                End Function

                ''' <summary>
                ''' Counts the characters left after a separator is removed from cei. Because
                ''' Count() on a String enumerates its characters, the result equals the Length of
                ''' the stripped string. If cei is Nothing, the exception is swallowed and a
                ''' fallback count is returned.
                ''' </summary>
                Public Function DeployPackage() As Integer
                    Try
                        ' Removing the separator first makes the count match the indexing used by
                        ' ProcessProject(index), which strips the same separator before calling
                        ' Chars.
                        Return Me.cei.Replace(AspectResolver.ProcessProject(35960), "").Count()
                    Catch ex As Exception
                    End Try
                    Return TemplateProvider.ProcessProject(149664)
                End Function

                ''' <summary>
                ''' Maps the character at a given position of the separator-stripped cei to one of
                ''' four result strings. If the position is out of range, cei is Nothing or no
                ''' marker matches, it returns Nothing.
                ''' </summary>
                Public Function ProcessProject(ByVal index As Integer) As String
                    Try
                        ' The third argument of String.Compare is the ignoreCase flag, built from
                        ' a TemplateProvider value. A result of 0 means equal, and the four tests
                        ' are checked in order, so the first match wins.
                        If String.Compare(Me.cei.Replace(AspectResolver.ProcessProject(35960), "").Chars(index).ToString(), AspectResolver.ProcessProject(78774), TemplateProvider.ProcessProject(149668) <> 0) = 0 Then
                            Return AspectResolver.ProcessProject(125428)
                        End If
                        If String.Compare(Me.cei.Replace(AspectResolver.ProcessProject(35960), "").Chars(index).ToString(), AspectResolver.ProcessProject(78777), TemplateProvider.ProcessProject(149672) <> 0) = 0 Then
                            Return AspectResolver.ProcessProject(125471)
                        End If
                        If String.Compare(Me.cei.Replace(AspectResolver.ProcessProject(35960), "").Chars(index).ToString(), AspectResolver.ProcessProject(78771), TemplateProvider.ProcessProject(149676) <> 0) = 0 Then
                            Return AspectResolver.ProcessProject(125520)
                        End If
                        If String.Compare(Me.cei.Replace(AspectResolver.ProcessProject(35960), "").Chars(index).ToString(), AspectResolver.ProcessProject(78984), TemplateProvider.ProcessProject(149680) <> 0) = 0 Then
                            Return AspectResolver.ProcessProject(125559)
                        End If
                    Catch ex As Exception
                    End Try
                    ' Reached when none of the four markers match or an exception was caught.
                    ' Callers must handle Nothing.
                    Return Nothing
                End Function

                ''' <summary>
                ''' Reads one digit from cej after removing a separator. For example, the character
                ''' "7" passes through CStr and CInt to give 7. A non-digit raises an
                ''' InvalidCastException, a bad index or a Nothing cej raises its own exception, and
                ''' in each case a fallback value is returned.
                ''' </summary>
                Public Function cpe(ByVal index As Integer) As Integer
                    Try
                        Dim ch As Char = Me.cej.Replace(AspectResolver.ProcessProject(18290), "").Chars(index)
                        Return CInt(CStr(ch))
                    Catch ex As Exception
                    End Try
                    Return TemplateProvider.ProcessProject(149684)
                End Function

                ''' <summary>
                ''' Returns the key value of the ToolbarDictionary that was read first, which is the
                ''' same value the serializer writes first.
                ''' </summary>
                Public Function cpd() As UInteger
                    Return Me.lastCaption.ProcessProject()
                End Function

                ''' <summary>
                ''' Writes the fields in exactly the order the constructor read them. Each call
                ''' passes a value plus a TemplateProvider argument. Changing the order or the count
                ''' here without changing the constructor breaks the next load.
                ''' </summary>
                Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner, ByRef offset As UInteger)
                    writer.ProcessProject(Me.lastCaption.ProcessProject(), TemplateProvider.ProcessProject(149688))
                    writer.ProcessProject(Me.cee, TemplateProvider.ProcessProject(149692))
                    writer.ProcessProject(Me.firstGenerator, TemplateProvider.ProcessProject(149696))
                    writer.ProcessProject(Me.firstOutput, TemplateProvider.ProcessProject(149700))
                    writer.ProcessProject(Me.cef, TemplateProvider.ProcessProject(149704))
                    writer.ProcessProject(Me.propStoreAvailable, TemplateProvider.ProcessProject(149708))
                    writer.ProcessProject(Me.wrapperMap, TemplateProvider.ProcessProject(149712))
                    writer.ProcessProject(Me.lineDisposed, TemplateProvider.ProcessProject(149716))
                    writer.ProcessProject(Me.ceg, TemplateProvider.ProcessProject(149720))
                    writer.ProcessProject(Me.parentQuery, TemplateProvider.ProcessProject(149724))
                    writer.ProcessProject(Me.ceh, TemplateProvider.ProcessProject(149728))
                    writer.ProcessProject(Me.dataList, TemplateProvider.ProcessProject(149732))
                    writer.ProcessProject(Me.syncObjectEnabled, TemplateProvider.ProcessProject(149736))
                    writer.ProcessProject(Me.sessionCache, TemplateProvider.ProcessProject(149740))
                End Sub

                ''' <summary>
                ''' The getter and setter use separate TemplateProvider indexes into ceg. Whether
                ''' they refer to the same byte depends on those values, so change them together.
                ''' </summary>
                Public Property SecondaryValue() As Byte
                    Get
                        Return Me.ceg(TemplateProvider.ProcessProject(149744))
                    End Get
                    Set(ByVal value As Byte)
                        ' After storing the value, the setter recomputes a dependent byte: it
                        ' writes one of two constants depending on whether the checked byte is
                        ' above a threshold. Callers therefore never set that byte directly.
                        Me.ceg(TemplateProvider.ProcessProject(149748)) = value
                        ' A Byte compared with a number widens before the comparison, so this
                        ' compares values with no overflow.
                        If Me.ceg(TemplateProvider.ProcessProject(149752)) > TemplateProvider.ProcessProject(149756) Then
                            Me.ceg(TemplateProvider.ProcessProject(149760)) = TemplateProvider.ProcessProject(149764)
                        Else
                            Me.ceg(TemplateProvider.ProcessProject(149768)) = TemplateProvider.ProcessProject(149772)
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' A plain wrapper over syncObjectEnabled with no range check. Any UInteger value
                ''' is accepted and is written back as stored.
                ''' </summary>
                Public Property StoredCount() As UInteger
                    Get
                        Return Me.syncObjectEnabled
                    End Get
                    Set(ByVal value As UInteger)
                        Me.syncObjectEnabled = value
                    End Set
                End Property

                ''' <summary>
                ''' Mirrors SecondaryValue but works on cef. After storing the value it sets a
                ''' dependent byte according to a threshold test.
                ''' </summary>
                Public Property PrimaryValue() As Byte
                    Get
                        Return Me.cef(TemplateProvider.ProcessProject(149776))
                    End Get
                    Set(ByVal value As Byte)
                        Me.cef(TemplateProvider.ProcessProject(149780)) = value
                        ' The byte read here drives which of two constants goes into the dependent
                        ' position. Keep these indexes in step with those in the getter.
                        If Me.cef(TemplateProvider.ProcessProject(149784)) > TemplateProvider.ProcessProject(149788) Then
                            Me.cef(TemplateProvider.ProcessProject(149792)) = TemplateProvider.ProcessProject(149796)
                        Else
                            Me.cef(TemplateProvider.ProcessProject(149800)) = TemplateProvider.ProcessProject(149804)
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' A Boolean view of one byte in ceh. Setting it writes one of two fixed byte
                ''' values, so any other byte value is normalised on the next set.
                ''' </summary>
                Public Property IsFlagSet() As Boolean
                    Get
                        ' Any byte above the threshold reads as True, not only the value the
                        ' setter writes for True.
                        Return Me.ceh(TemplateProvider.ProcessProject(149808)) > TemplateProvider.ProcessProject(149812)
                    End Get
                    Set(ByVal value As Boolean)
                        ' The setter never reads the current byte, so setting the same value twice
                        ' is harmless.
                        If value Then
                            Me.ceh(TemplateProvider.ProcessProject(149816)) = TemplateProvider.ProcessProject(149820)
                        Else
                            Me.ceh(TemplateProvider.ProcessProject(149824)) = TemplateProvider.ProcessProject(149828)
                        End If
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Keeps a reference to its owning Emulator and an integer position. Its ProcessProject
        ''' only checks whether an owner is present.
        ''' </summary>
        Public NotInheritable Class FileContext

            ''' <summary>
            ''' The constructor replaces this default with the owner it is given.
            ''' </summary>
            Private parent As Emulator = AssistantSetSelectionSite.lastCaption

            Private position As Integer = TemplateProvider.ProcessProject(135784)

            ''' <summary>
            ''' Stores the owner reference as given, without a null check.
            ''' </summary>
            Public Sub New(ByVal owner As Emulator)
                Me.parent = owner
            End Sub

            Public Sub ProcessProject()
                If Me.parent IsNot Nothing Then
                End If
            End Sub

        End Class

        ''' <summary>
        ''' Loads a table from one owner slot that maps UInteger keys to byte arrays, plus a
        ''' name-to-hash table parsed from archive text lines. Each byte array carries an on/off
        ''' byte that the key-based methods read and set. ProcessProject() writes the table back
        ''' into the same slot.
        ''' </summary>
        Public NotInheritable Class ConnectionCollection

            Private parent As Emulator = AssistantSetSelectionSite.lastCaption

            ''' <summary>
            ''' Index of the owner slot that holds this table. The load and the save both use it, so
            ''' they must read from and write to the same entry.
            ''' </summary>
            Private slotIndex As Integer = TemplateProvider.ProcessProject(135848)

            ''' <summary>
            ''' Key to byte array. The first byte tested in DeployPackage(key) acts as the enabled
            ''' marker, and the whole array is written back unchanged apart from edits.
            ''' </summary>
            Private flags As New Dictionary(Of UInteger, Byte())

            ''' <summary>
            ''' Name to hash, filled only from the archive lines. It is read through the ServerToken
            ''' helpers by name.
            ''' </summary>
            Private names As New Dictionary(Of WindowStack, ToolbarDictionary)

            ''' <summary>
            ''' Reads the slot's record block first, then the name table. The owner must not be
            ''' Nothing, because Me.parent is dereferenced immediately.
            ''' </summary>
            Public Sub New(ByVal owner As Emulator)
                Me.parent = owner
                ' Obtains a reader over the item at slotIndex. The Boolean argument comes from a
                ' TemplateProvider value compared with zero.
                Dim reader As IconToken.DirectoryFactory = Me.parent.ProcessProject(TemplateProvider.ProcessProject(135852)).ProcessProject().ProcessProject.Item(Me.slotIndex).ProcessProject(TemplateProvider.ProcessProject(135856) <> 0)
                ' Set before any reads, so the reads below start from this setting.
                reader.DeployPackage = TemplateProvider.ProcessProject(135860)
                ' The / operator produces a Double, and CInt rounds it to the nearest integer,
                ' sending halves to the even number. For example, a quotient of 4.5 becomes 4 and
                ' 5.5 becomes 6, which sets the loop's upper bound.
                Dim lastIndex As Integer = CInt(reader.ProcessProject / TemplateProvider.cga(135864) - TemplateProvider.cga(135872))
                ' The For bounds are inclusive, so the loop runs once for each index from the
                ' start to lastIndex, stepping by the given amount.
                For i As Integer = TemplateProvider.ProcessProject(135880) To lastIndex Step TemplateProvider.ProcessProject(135896)
                    ' Each record is a UInteger key followed by a byte block, read in that order.
                    ' Dictionary.Add throws on a duplicate key, which aborts the constructor
                    ' partway through.
                    Me.flags.Add(reader.clu(TemplateProvider.ProcessProject(135884)), reader.ProcessProject(TemplateProvider.ProcessProject(135888), TemplateProvider.ProcessProject(135892)))
                    ServerToken.cis()
                Next
                ' Called once all records are read, with a Boolean flag. It must come after the
                ' loop, because the loop still uses the reader.
                reader.ProcessProject(TemplateProvider.ProcessProject(135900) <> 0)
                ' Fetches an archive entry by name and splits it into byte-array lines, which are
                ' then parsed one at a time.
                Dim lines As Byte()() = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(18786))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(25536))).ProcessProject()
                Dim j As Integer = TemplateProvider.ProcessProject(135904)
                While j < lines.Length
                    ' Decodes one line. Null or empty results are skipped, as are lines that
                    ' contain the excluded marker.
                    Dim line As String = ServerToken.GenerateConfig(lines(j))
                    If Not String.IsNullOrEmpty(line) Then
                        If Not line.Contains(AspectResolver.ProcessProject(25569)) Then
                            ' Two substrings are stripped first. A line that is empty afterwards
                            ' is skipped by the next check.
                            line = line.Replace(AspectResolver.ProcessProject(25572), "").Replace(AspectResolver.ProcessProject(25575), "")
                            If Not String.IsNullOrEmpty(line) Then
                                ' Only lines that contain this separator produce an entry.
                                If line.Contains(AspectResolver.ProcessProject(25578)) Then
                                    Dim hashSeparators As Char() = New Char(TemplateProvider.ProcessProject(135908) - 1) {}
                                    hashSeparators(TemplateProvider.ProcessProject(135912)) = ChrW(TemplateProvider.ProcessProject(135916))
                                    ' The hash is the selected field after splitting on a
                                    ' one-character separator, and cik converts it to a UInteger.
                                    Dim hash As UInteger = ServerToken.cik(line.Split(hashSeparators)(TemplateProvider.ProcessProject(135920)))
                                    Dim nameSeparators As Char() = New Char(TemplateProvider.ProcessProject(135924) - 1) {}
                                    nameSeparators(TemplateProvider.ProcessProject(135928)) = ChrW(TemplateProvider.ProcessProject(135932))
                                    ' The name is taken by splitting on a second single character.
                                    ' The two splits are independent, so each picks its own field
                                    ' index.
                                    Dim name As String = line.Split(nameSeparators)(TemplateProvider.ProcessProject(135936))
                                    ' First occurrence wins. A later line with the same name is
                                    ' ignored rather than overwriting the entry or throwing.
                                    If Not ServerToken.ProcessProject(name, Me.names) Then
                                        Me.names.Add(New WindowStack(name), New ToolbarDictionary(hash))
                                    End If
                                    ' Clears the locals after each use. Nothing later reads them.
                                    hash = TemplateProvider.ProcessProject(135940)
                                    name = Nothing
                                End If
                            End If
                        End If
                    End If
                    line = Nothing
                    ServerToken.cis()
                    j += TemplateProvider.ProcessProject(135944)
                End While
                ' Called once after the whole line loop, as in PartitionOptions' constructor.
                ServerToken.CloneTreeNode()
            End Sub

            ''' <summary>
            ''' Does nothing when there is no owner. Otherwise each key and byte array is written in
            ''' the same order the constructor reads them: the key first, then the block.
            ''' </summary>
            Public Sub ProcessProject()
                If Me.parent IsNot Nothing Then
                    Dim writer As New IconToken.VectorDesigner()
                    writer.DeployPackage = TemplateProvider.ProcessProject(135788)
                    ' Entries are written in dictionary enumeration order, and the constructor
                    ' reads them back in that same stream order.
                    For Each entry As KeyValuePair(Of UInteger, Byte()) In Me.flags
                        writer.ProcessProject(entry.Key, TemplateProvider.ProcessProject(135792))
                        writer.ProcessProject(entry.Value, TemplateProvider.ProcessProject(135796))
                        ServerToken.cis()
                    Next
                    writer.Flush()
                    ' The flushed bytes replace the slot's bwf, so the slot now holds exactly what
                    ' this collection contains.
                    Me.parent.ProcessProject(TemplateProvider.ProcessProject(135800)).ProcessProject().ProcessProject.Item(Me.slotIndex).bwf = writer.cmb()
                    ' The writer is finished after its output has been taken, and it is not used
                    ' again.
                    writer.ProcessProject(TemplateProvider.ProcessProject(135804) <> 0)
                End If
            End Sub

            ''' <summary>
            ''' Looks up a hash by name. A name that is not present yields a fallback value instead
            ''' of an exception.
            ''' </summary>
            Public Function ProcessProject(ByVal name As String) As UInteger
                If ServerToken.ProcessProject(name, Me.names) Then
                    Return ServerToken.cjb(name, Me.names).ProcessProject()
                Else
                    Return TemplateProvider.ProcessProject(135808)
                End If
            End Function

            ''' <summary>
            ''' Reports only whether the key was loaded, regardless of its on/off byte.
            ''' </summary>
            Public Function ProcessProject(ByVal key As UInteger) As Boolean
                Return Me.flags.ContainsKey(key)
            End Function

            ''' <summary>
            ''' True only when the key exists and its marker byte equals the enabled value. A
            ''' missing key returns a fallback Boolean.
            ''' </summary>
            Public Function DeployPackage(ByVal key As UInteger) As Boolean
                If Me.flags.ContainsKey(key) Then
                    ' Only one byte of the array is tested, and the other bytes do not affect the
                    ' result.
                    Return Me.flags(key)(TemplateProvider.ProcessProject(135812)) = TemplateProvider.ProcessProject(135816)
                Else
                    Return TemplateProvider.ProcessProject(135820) <> 0
                End If
            End Function

            ''' <summary>
            ''' Sets the marker byte of an existing key to one of two constants. A missing key is
            ''' not added, and the return value tells the two cases apart.
            ''' </summary>
            Public Function ProcessProject(ByVal key As UInteger, ByVal enabled As Boolean) As Boolean
                If Me.flags.ContainsKey(key) Then
                    If enabled Then
                        Me.flags(key)(TemplateProvider.ProcessProject(135824)) = TemplateProvider.ProcessProject(135828)
                    Else
                        Me.flags(key)(TemplateProvider.ProcessProject(135832)) = TemplateProvider.ProcessProject(135836)
                    End If
                    ' The change is made in memory only, and it persists only when
                    ' ProcessProject() runs.
                    Return TemplateProvider.ProcessProject(135840) <> 0
                Else
                    Return TemplateProvider.ProcessProject(135844) <> 0
                End If
            End Function

        End Class

    End Class

    Partial Public NotInheritable Class PartitionOptions

        ''' <summary>
        ''' Slot key used both to check that the slot exists and to read and write it.
        ''' </summary>
        Private lastCaption As Integer = TemplateProvider.ProcessProject(124336)

        ''' <summary>
        ''' Assigned the owner only when the slot exists. Save checks this field, so it writes back
        ''' only after a successful load.
        ''' </summary>
        Private bqc As Emulator = AssistantSetSelectionSite.lastCaption

        ''' <summary>
        ''' Records keyed by their loop index. Each StreamFactory is built from the same reader and
        ''' owner and writes itself back on save.
        ''' </summary>
        Private bqd As New Dictionary(Of Integer, StreamFactory)

        ''' <summary>
        ''' Hash-to-name table taken from the first archive entry. The first hash seen wins.
        ''' </summary>
        Private bqe As New Dictionary(Of ToolbarDictionary, WindowStack)

        ''' <summary>
        ''' Same layout as bqe, but filled from a second archive entry.
        ''' </summary>
        Private firstGenerator As New Dictionary(Of ToolbarDictionary, WindowStack)

        Private bqf As Integer = TemplateProvider.ProcessProject(124340)

        ''' <summary>
        ''' Loads both hash-to-name tables from the archive, if the archive is available, and then
        ''' the slot's records. The owner must not be Nothing, because it is dereferenced after the
        ''' archive step.
        ''' </summary>
        Public Sub New(ByVal owner As Emulator)
            Dim archive As BuilderSettings.DockingPaneEditor = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(101600)))
            ' If the archive is missing, both tables stay empty, but the records can still be read
            ' from the slot.
            If archive IsNot Nothing Then
                If archive.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(101658))) Then
                    Dim lines As Byte()() = archive.clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101658))).ProcessProject()
                    Dim i As Integer = TemplateProvider.ProcessProject(124344)
                    While i < lines.Length
                        Dim line As String = ServerToken.GenerateConfig(lines(i))
                        If Not String.IsNullOrEmpty(line) Then
                            line = line.Replace(AspectResolver.ProcessProject(25572), "").Replace(AspectResolver.ProcessProject(25575), "")
                            If Not String.IsNullOrEmpty(line) Then
                                If Not line.Contains(AspectResolver.ProcessProject(25569)) Then
                                    ' Lines too short for the fixed-position substrings below are
                                    ' skipped, so Substring cannot go out of range for lines above
                                    ' this length.
                                    If line.Length > TemplateProvider.ProcessProject(124348) Then
                                        ' cig validates a fixed-position field. Only lines that
                                        ' pass give a hash and a name, both taken from fixed
                                        ' column positions.
                                        If ServerToken.cig(line.Substring(TemplateProvider.ProcessProject(124352), TemplateProvider.ProcessProject(124356))) Then
                                            Dim hash As UInteger = ServerToken.cik(line.Substring(TemplateProvider.ProcessProject(124360), TemplateProvider.ProcessProject(124364)))
                                            Dim name As String = line.Substring(TemplateProvider.ProcessProject(124368), TemplateProvider.ProcessProject(124372))
                                            ' The presence test is done by hash, so a duplicate
                                            ' hash keeps the first name instead of making Add
                                            ' throw.
                                            If Not ServerToken.ProcessProject(hash, Me.bqe) Then
                                                Me.bqe.Add(New ToolbarDictionary(hash), New WindowStack(name))
                                            End If
                                            hash = TemplateProvider.ProcessProject(124376)
                                            name = Nothing
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        line = Nothing
                        ServerToken.cis()
                        i += TemplateProvider.ProcessProject(124380)
                    End While
                End If
                ' Second table. It is parsed exactly like the first, but goes into firstGenerator.
                If archive.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(101683))) Then
                    Dim lines2 As Byte()() = archive.clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(101683))).ProcessProject()
                    Dim i2 As Integer = TemplateProvider.ProcessProject(124384)
                    While i2 < lines2.Length
                        Dim line2 As String = ServerToken.GenerateConfig(lines2(i2))
                        If Not String.IsNullOrEmpty(line2) Then
                            line2 = line2.Replace(AspectResolver.ProcessProject(25572), "").Replace(AspectResolver.ProcessProject(25575), "")
                            If Not String.IsNullOrEmpty(line2) Then
                                If Not line2.Contains(AspectResolver.ProcessProject(25569)) Then
                                    If line2.Length > TemplateProvider.ProcessProject(124388) Then
                                        If ServerToken.cig(line2.Substring(TemplateProvider.ProcessProject(124392), TemplateProvider.ProcessProject(124396))) Then
                                            Dim hash2 As UInteger = ServerToken.cik(line2.Substring(TemplateProvider.ProcessProject(124400), TemplateProvider.ProcessProject(124404)))
                                            Dim name2 As String = line2.Substring(TemplateProvider.ProcessProject(124408), TemplateProvider.ProcessProject(124412))
                                            If Not ServerToken.ProcessProject(hash2, Me.firstGenerator) Then
                                                Me.firstGenerator.Add(New ToolbarDictionary(hash2), New WindowStack(name2))
                                            End If
                                            hash2 = TemplateProvider.ProcessProject(124416)
                                            name2 = Nothing
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        line2 = Nothing
                        ServerToken.cis()
                        i2 += TemplateProvider.ProcessProject(124420)
                    End While
                End If
            End If
            ' Called after the archive parsing and again after reading the slot, whether or not
            ' the archive existed.
            ServerToken.CloneTreeNode()
            ' If the slot key is absent, no records are loaded and bqc keeps its default.
            If owner.ProcessProject(TemplateProvider.ProcessProject(124424)).ProcessProject().ProcessProject.ContainsKey(Me.lastCaption) Then
                Me.bqc = owner
                Dim reader As IconToken.DirectoryFactory = owner.ProcessProject(TemplateProvider.ProcessProject(124428)).ProcessProject().ProcessProject.Item(Me.lastCaption).ProcessProject(TemplateProvider.ProcessProject(124432) <> 0)
                reader.DeployPackage = TemplateProvider.ProcessProject(124436)
                ' The bound is computed as in ConnectionCollection, with CInt rounding halves to
                ' even. Each index becomes one StreamFactory.
                Dim lastIndex As Integer = CInt(reader.ProcessProject / TemplateProvider.cga(124440) - TemplateProvider.cga(124448))
                For index As Integer = TemplateProvider.ProcessProject(124456) To lastIndex Step TemplateProvider.ProcessProject(124460)
                    ' The reader is passed along so each StreamFactory can read its own record.
                    ' Construction order therefore fixes the read order.
                    Me.bqd.Add(index, New StreamFactory(reader, owner, index))
                    ServerToken.cis()
                Next
                reader.ProcessProject(TemplateProvider.ProcessProject(124464) <> 0)
            End If
            ServerToken.CloneTreeNode()
        End Sub

        ''' <summary>
        ''' Builds an archive entry name from the lowercased name, with one substring replaced and a
        ''' suffix appended, and decodes that entry into an Image. Any exception or missing entry
        ''' returns Nothing.
        ''' </summary>
        Public Shared Function ProcessProject(ByVal name As String) As Image
            Dim size As Size
            Try
                Dim archive As BuilderSettings.DockingPaneEditor = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(113503)))
                If archive IsNot Nothing Then
                    ' The same key string is built twice, once for the existence check and once to
                    ' fetch the entry. Both expressions must stay identical.
                    If archive.ProcessProject(String.Concat(name.ToLower().Replace(AspectResolver.ProcessProject(1586), AspectResolver.ProcessProject(3868)), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613)))) Then
                        Dim entry As BuilderSettings.SymbolConverter = archive.clo(String.Concat(name.ToLower().Replace(AspectResolver.ProcessProject(1586), AspectResolver.ProcessProject(3868)), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613))))
                        size = New Size()
                        ' A fresh Size and a TemplateProvider value are passed to the decoder.
                        Return entry.ProcessProject(size, TemplateProvider.ProcessProject(124132))
                    End If
                End If
            Catch ex As Exception
            End Try
            ' Reached when the archive or the entry is missing, or when an exception was
            ' swallowed.
            Return Nothing
        End Function

        ''' <summary>
        ''' Writes each non-Nothing StreamFactory in dictionary order into a new writer. The result
        ''' replaces the slot's bwf, and then the writer is finished.
        ''' </summary>
        Public Sub ProcessProject()
            If Me.bqc IsNot Nothing Then
                Dim writer As New IconToken.VectorDesigner()
                writer.DeployPackage = TemplateProvider.ProcessProject(124136)
                ' Nothing entries are skipped, but the helper call still runs for each entry.
                For Each entry As KeyValuePair(Of Integer, StreamFactory) In Me.bqd
                    If entry.Value IsNot Nothing Then
                        entry.Value.ProcessProject(writer)
                    End If
                    ServerToken.cis()
                Next
                writer.Flush()
                ' Uses the same lastCaption slot that was checked and read in the constructor.
                Me.bqc.ProcessProject(TemplateProvider.ProcessProject(124140)).ProcessProject().ProcessProject.Item(Me.lastCaption).bwf = writer.cmb()
                writer.ProcessProject(TemplateProvider.ProcessProject(124144) <> 0)
            End If
        End Sub

        ''' <summary>
        ''' Encodes the text and forces it to a fixed length before storing it on the target. It
        ''' returns one Boolean for success and another when target is Nothing.
        ''' </summary>
        Public Function ProcessProject(ByVal target As StreamFactory, ByVal text As String) As Boolean
            If target IsNot Nothing Then
                ' Empty or Nothing text is replaced by a default string, so the target always gets
                ' a value.
                If String.IsNullOrEmpty(text) Then
                    text = AspectResolver.ProcessProject(113552)
                End If
                ' UTF-8 bytes are passed to chx, so the length limits below apply to chx's output,
                ' not to the character count of the original text.
                Dim value As String = ServerToken.chx(Global.System.Text.Encoding.UTF8.GetBytes(text))
                ' Longer results are cut with Substring and shorter ones are padded on the right
                ' with a fixed character. A length that falls between the two thresholds passes
                ' through unchanged.
                If value.Length > TemplateProvider.ProcessProject(124148) Then
                    value = value.Substring(TemplateProvider.ProcessProject(124152), TemplateProvider.ProcessProject(124156))
                ElseIf value.Length < TemplateProvider.ProcessProject(124160) Then
                    value = value.PadRight(TemplateProvider.ProcessProject(124164), ChrW(TemplateProvider.ProcessProject(124168)))
                End If
                ' cih turns the fixed-length string back into the form the target accepts.
                target.ProcessProject(ServerToken.cih(value))
                Return TemplateProvider.ProcessProject(124172) <> 0
            Else
                Return TemplateProvider.ProcessProject(124176) <> 0
            End If
        End Function

        ''' <summary>
        ''' Returns a new array of the current records in dictionary order. Changing the array does
        ''' not change bqd, but the StreamFactory objects themselves are shared.
        ''' </summary>
        Public Function cmz() As StreamFactory()
            Return Me.bqd.Values.ToArray()
        End Function

    End Class

End Class
