' Loads ConditionQueue entries from a reader opened on a source Emulator, sorts them by key into
' the bwo, bws, bwt and wrapperMap tables, and keeps field-by-field copies in firstGenerator so
' that later changes can be detected. LoadEntries must succeed first because it sets lastCaption.
' DeployPackage checks lastCaption, and both DeployPackage and CloneTreeNode write their output
' through it. DeployPackage compares each tracked entry with its copy and, if allowed to proceed,
' writes every tracked entry to a writer, giving entries outside the stored groups new consecutive
' cds values and a shared cdt. Separately, com reads DeploymentSettings records into bwu and
' CloneTreeNode writes them back in the same field order.
Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class ContextCollection
        Partial Public NotInheritable Class AssistantConverter
            ''' <summary>
            ''' Set to the source only after LoadEntries finishes without an exception.
            ''' DeployPackage and CloneTreeNode assign their writer output through it.
            ''' </summary>
            Private lastCaption As Emulator
            ''' <summary>
            ''' Entries keyed by firstOutput. LoadEntries never clears this table, so keys from
            ''' earlier loads stay, and an entry read under a key already present does not replace
            ''' the stored one.
            ''' </summary>
            Private bwo As Dictionary(Of UInteger, ConditionQueue)
            ''' <summary>
            ''' Copies of every bwo entry, taken at the end of a successful load. The copies are
            ''' separate objects, so later field changes on bwo entries do not reach them, and
            ''' DeployPackage can compare the two.
            ''' </summary>
            Private firstGenerator As Dictionary(Of UInteger, ConditionQueue)
            ''' <summary>
            ''' Filled from the first loaded entry's lastCaption, but only while it is still zero.
            ''' </summary>
            Private bwp As UInteger
            ''' <summary>
            ''' Start value of the cds numbering that DeployPackage gives to entries found in no
            ''' table. LoadEntries leaves it one past the cds of the last entry placed in bws.
            ''' </summary>
            Private bwq As ULong
            ''' <summary>
            ''' cdt given to the entries numbered from bwq.
            ''' </summary>
            Private bwr As ULong
            ''' <summary>
            ''' Start value of the cds numbering for wrapperMap-group entries that are tracked in
            ''' bwo but were not in wrapperMap after the last load.
            ''' </summary>
            Private firstOutput As ULong
            ''' <summary>
            ''' cdt given to the entries numbered from firstOutput.
            ''' </summary>
            Private propStoreAvailable As ULong
            ''' <summary>
            ''' Unmatched entries whose padded cds text starts with the first unmatched entry's
            ''' prefix.
            ''' </summary>
            Private bws As Dictionary(Of UInteger, ConditionQueue)
            ''' <summary>
            ''' Unmatched entries whose padded cds text starts with the last unmatched entry's
            ''' prefix. This table stays empty when both prefixes are equal.
            ''' </summary>
            Private bwt As Dictionary(Of UInteger, ConditionQueue)
            ''' <summary>
            ''' Entries whose formatted propStoreAvailable equalled the fixed string during the last
            ''' load.
            ''' </summary>
            Private wrapperMap As Dictionary(Of UInteger, ConditionQueue)
            ''' <summary>
            ''' Records filled by com and written back by CloneTreeNode in list order.
            ''' </summary>
            Public bwu As List(Of DeploymentSettings)

            Public ReadOnly Property ProcessProject As ConditionQueue()

            ''' <summary>
            ''' Reads all entries, rebuilds the group tables and the snapshot, and returns a flag
            ''' taken from one of two table constants depending on whether an exception occurred.
            ''' Any exception ends the load through the catch block: a duplicate key in
            ''' Dictionary.Add, an empty unmatched list, or a cds at ULong.MaxValue. Changes already
            ''' made then stay in place, such as cleared tables, partly filled groups and new bwo
            ''' entries.
            ''' </summary>
            Private Function LoadEntries(ByVal source As Emulator) As Boolean
                ' These four tables are passed to this helper before they are filled again below.
                ' bwo is not among them: the loop below adds the entries it reads, and bwo supplies
                ' the keys for the snapshot taken at the end.
                Me.firstGenerator.Clear()
                Me.bws.Clear()
                Me.bwt.Clear()
                Me.wrapperMap.Clear()
                Dim result As Boolean
                ' Starts as Nothing so the catch block can try to close it. If opening failed,
                ' that call on Nothing throws a NullReferenceException, which the inner Try
                ' absorbs.
                Dim reader As IconToken.DirectoryFactory = Nothing
                Try
                    ' The reader is reached through a chain of ProcessProject calls on the source.
                    ' Its DeployPackage is set from a table constant before any value is read.
                    reader = source.ProcessProject(TemplateProvider.ProcessProject(134112)).ProcessProject().ProcessProject.Item(TemplateProvider.ProcessProject(134116)).ProcessProject(TemplateProvider.ProcessProject(134120) <> 0)
                    reader.DeployPackage = TemplateProvider.ProcessProject(134124)
                    Dim headerId As UInteger = reader.clu(TemplateProvider.ProcessProject(134128))
                    Dim headerFlags As UInteger = reader.clu(TemplateProvider.ProcessProject(134132))
                    Dim headerValue As ULong = reader.clz(TemplateProvider.ProcessProject(134136))
                    Dim headerExtra As ULong = reader.clz(TemplateProvider.ProcessProject(134140))
                    reader.ProcessProject(TemplateProvider.ProcessProject(134144) <> 0)
                    Me.propStoreAvailable = headerValue
                    Dim exportPath As String = Nothing
                    ' These five fields are reset from table constants on every load. The zero
                    ' tests in the loop below fill a field only while it is still zero, so the
                    ' first fitting entry supplies each value unless the constant is non-zero.
                    Me.bwp = TemplateProvider.ProcessProject(134148)
                    Me.bwq = TemplateProvider.ProcessProject(134152)
                    Me.bwr = TemplateProvider.ProcessProject(134156)
                    Me.firstOutput = TemplateProvider.ProcessProject(134160)
                    Me.propStoreAvailable = TemplateProvider.ProcessProject(134164)
                    ' A second reader, reached through another item of the source, is prepared the
                    ' same way, and the entries are read from it.
                    reader = source.ProcessProject(TemplateProvider.ProcessProject(134168)).ProcessProject().ProcessProject.Item(TemplateProvider.ProcessProject(134172)).ProcessProject(TemplateProvider.ProcessProject(134176) <> 0)
                    reader.DeployPackage = TemplateProvider.ProcessProject(134180)
                    Dim unmatched As List(Of ConditionQueue) = New List(Of Emulator.ContextCollection.AssistantConverter.ConditionQueue)()
                    Dim firstKey, lastKey As String
                    ' The upper bound is the reader's ProcessProject value divided by a table
                    ' constant and rounded with Math.Round. Math.Round uses banker's rounding, so
                    ' a quotient of 2.5 gives 2 and 3.5 gives 4. The start and step also come from
                    ' constants.
                    For index As Integer = TemplateProvider.ProcessProject(134192) To CInt(Math.Round(reader.ProcessProject / TemplateProvider.cga(134184))) Step TemplateProvider.ProcessProject(134284)
                        ' Each entry reads its fields from the reader in sequence. Its cdw and cdv
                        ' flags are then replaced from constants.
                        Dim entry As New ConditionQueue(reader, TemplateProvider.ProcessProject(134196) <> 0)
                        entry.cdw = TemplateProvider.ProcessProject(134200) <> 0
                        entry.cdv = TemplateProvider.ProcessProject(134204) <> 0
                        ' An entry read under a key bwo does not track yet is tracked from here on.
                        If Not Me.bwo.ContainsKey(entry.firstOutput) Then Me.bwo.Add(entry.firstOutput, entry)
                        If Me.bwp = 0 Then
                            Me.bwp = entry.lastCaption
                        End If
                        ' Compares propStoreAvailable, formatted with a fixed format string,
                        ' against a fixed string, with the ignore-case argument taken from a
                        ' constant. Matching entries join wrapperMap and all others join the
                        ' unmatched list.
                        If String.Compare(entry.propStoreAvailable.ToString(AspectResolver.ProcessProject(11142)), AspectResolver.ProcessProject(121453), TemplateProvider.ProcessProject(134208) <> 0) = 0 Then
                            ' Dictionary.Add throws on a key already present, so two matching
                            ' entries with the same firstOutput end the load through the catch
                            ' block.
                            Me.wrapperMap.Add(entry.firstOutput, entry)
                            If Me.bwo.ContainsKey(entry.firstOutput) Then
                                ' If the key check above stored this very entry, the flags land on
                                ' it. If bwo already held an entry from an earlier load, that
                                ' older entry gets them instead.
                                Me.bwo(entry.firstOutput).cdw = TemplateProvider.ProcessProject(134212) <> 0
                                Me.bwo(entry.firstOutput).cdv = TemplateProvider.ProcessProject(134216) <> 0
                            End If
                            ' Comparing the Decimal with zero is the same as testing the ULong for
                            ' 0. The first matching entry seen while the field is zero supplies
                            ' the start value.
                            If Decimal.Compare(New Decimal(Me.firstOutput), Decimal.Zero) = 0 Then
                                Me.firstOutput = entry.cds
                            End If
                            If Decimal.Compare(New Decimal(Me.propStoreAvailable), Decimal.Zero) = 0 Then
                                Me.propStoreAvailable = entry.cdt
                            End If
                        Else
                            ' This list keeps read order, which the first-entry and last-entry
                            ' lookups below depend on.
                            unmatched.Add(entry)
                            If Decimal.Compare(New Decimal(Me.bwq), Decimal.Zero) = 0 Then
                                Me.bwq = entry.cds
                            End If
                            If Decimal.Compare(New Decimal(Me.bwr), Decimal.Zero) = 0 Then
                                Me.bwr = entry.cdt
                            End If
                        End If
                        If Not String.IsNullOrEmpty(exportPath) Then
                            Dim parts As String() = New String(TemplateProvider.ProcessProject(134220) - 1) {}
                            parts(TemplateProvider.ProcessProject(134224)) = CStr(index).PadLeft(TemplateProvider.ProcessProject(134228), ChrW(TemplateProvider.ProcessProject(134232)))
                            parts(TemplateProvider.ProcessProject(134236)) = AspectResolver.ProcessProject(3868)
                            parts(TemplateProvider.ProcessProject(134240)) = entry.propStoreAvailable.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(134244), ChrW(TemplateProvider.ProcessProject(134248)))
                            parts(TemplateProvider.ProcessProject(134252)) = AspectResolver.ProcessProject(3868)
                            parts(TemplateProvider.ProcessProject(134256)) = entry.cdt.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(134260), ChrW(TemplateProvider.ProcessProject(134264)))
                            Dim fileName As String = String.Concat(parts)
                            Dim writer As New IconToken.VectorDesigner(String.Concat(exportPath, fileName))
                            writer.DeployPackage = TemplateProvider.ProcessProject(134268)
                            entry.ProcessProject(writer, TemplateProvider.ProcessProject(134272) <> 0, TemplateProvider.ProcessProject(134276) <> 0)
                            writer.Flush()
                            writer.ProcessProject(TemplateProvider.ProcessProject(134280) <> 0)
                        End If
                        ServerToken.cis()
                    Next
                    ' firstKey and lastKey are fixed-length prefixes of the padded cds text of the
                    ' first and last unmatched entries. If nothing was unmatched, the indexing
                    ' throws and the load fails.
                    firstKey = unmatched(TemplateProvider.ProcessProject(134288)).cds.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(134292), ChrW(TemplateProvider.ProcessProject(134296))).Substring(TemplateProvider.ProcessProject(134300), TemplateProvider.ProcessProject(134304))
                    lastKey = unmatched(unmatched.Count - TemplateProvider.ProcessProject(134308)).cds.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(134312), ChrW(TemplateProvider.ProcessProject(134316))).Substring(TemplateProvider.ProcessProject(134320), TemplateProvider.ProcessProject(134324))
                    ' Equal prefixes put every unmatched entry into bws. Otherwise the entries are
                    ' split between bws and bwt by prefix.
                    If String.Compare(firstKey, lastKey, TemplateProvider.ProcessProject(134328) <> 0) = 0 Then
                        ' bwr takes the cdt of one unmatched entry, picked by a table index.
                        Me.bwr = unmatched(TemplateProvider.ProcessProject(134332)).cdt
                        Dim sameEnumerator As List(Of ConditionQueue).Enumerator
                        Try
                            sameEnumerator = unmatched.GetEnumerator()
                            While sameEnumerator.MoveNext()
                                Dim item As ConditionQueue = sameEnumerator.Current
                                ' Add throws on a repeated firstOutput here as well, which ends
                                ' the load.
                                Me.bws.Add(item.firstOutput, item)
                                If Me.bwo.ContainsKey(item.firstOutput) Then
                                    Me.bwo(item.firstOutput).cdw = TemplateProvider.ProcessProject(134336) <> 0
                                    Me.bwo(item.firstOutput).cdv = TemplateProvider.ProcessProject(134340) <> 0
                                End If
                                ' After this loop, bwq is one more than the cds of the last entry
                                ' that was enumerated.
                                Me.bwq = Convert.ToUInt64(Decimal.Add(New Decimal(item.cds), Decimal.One))
                                ServerToken.cis()
                            End While
                        Finally
                            sameEnumerator.Dispose()
                        End Try
                    Else
                        ' bwr is taken from a constant-indexed unmatched entry, as in the other
                        ' branch.
                        Me.bwr = unmatched(TemplateProvider.ProcessProject(134344)).cdt
                        Dim splitEnumerator As List(Of ConditionQueue).Enumerator
                        Try
                            splitEnumerator = unmatched.GetEnumerator()
                            While splitEnumerator.MoveNext()
                                Dim item As ConditionQueue = splitEnumerator.Current
                                ' Entries starting with firstKey join bws and advance bwq. Entries
                                ' starting with lastKey join bwt. Entries matching neither join no
                                ' table, so DeployPackage later renumbers them from bwq.
                                If item.cds.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(134348), ChrW(TemplateProvider.ProcessProject(134352))).StartsWith(firstKey) Then
                                    Me.bws.Add(item.firstOutput, item)
                                    ' For example, if bws receives entries with cds 40, 41 and 42
                                    ' in that order, bwq ends at 43.
                                    Me.bwq = Convert.ToUInt64(Decimal.Add(New Decimal(item.cds), Decimal.One))
                                ElseIf item.cds.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(134356), ChrW(TemplateProvider.ProcessProject(134360))).StartsWith(lastKey) Then
                                    Me.bwt.Add(item.firstOutput, item)
                                End If
                                ' The flags are set on bwo's entry for every unmatched item,
                                ' whichever group it joined.
                                If Me.bwo.ContainsKey(item.firstOutput) Then
                                    Me.bwo(item.firstOutput).cdw = TemplateProvider.ProcessProject(134364) <> 0
                                    Me.bwo(item.firstOutput).cdv = TemplateProvider.ProcessProject(134368) <> 0
                                End If
                                ServerToken.cis()
                            End While
                        Finally
                            splitEnumerator.Dispose()
                        End Try
                    End If
                    Dim pairEnumerator As Dictionary(Of UInteger, ConditionQueue).Enumerator
                    Try
                        pairEnumerator = Me.bwo.GetEnumerator()
                        While pairEnumerator.MoveNext()
                            Dim pair As KeyValuePair(Of UInteger, ConditionQueue) = pairEnumerator.Current
                            ' The snapshot covers every key in bwo, including keys carried over
                            ' from earlier loads, so DeployPackage compares those too.
                            Me.firstGenerator.Add(pair.Key, pair.Value.ProcessProject())
                            ServerToken.cis()
                        End While
                    Finally
                        pairEnumerator.Dispose()
                    End Try
                    ' Assigned only here, after every earlier step has succeeded.
                    Me.lastCaption = source
                    reader.ProcessProject(TemplateProvider.ProcessProject(134372) <> 0)
                    result = TemplateProvider.ProcessProject(134376) <> 0
                Catch ex As Exception
                    Try
                        reader.ProcessProject(TemplateProvider.ProcessProject(134380) <> 0)
                    Catch ex2 As Exception
                    End Try
                    ' On failure, lastCaption takes the value held in
                    ' AssistantSetSelectionSite.lastCaption instead of the failed source.
                    Me.lastCaption = AssistantSetSelectionSite.lastCaption
                    result = TemplateProvider.ProcessProject(134384) <> 0
                End Try
                Return result
            End Function

            ''' <summary>
            ''' Writes the tracked entries through lastCaption, but only when it is set and the
            ''' snapshot scan leaves proceed True.
            ''' </summary>
            Public Sub DeployPackage()
                If Me.lastCaption IsNot Nothing Then
                    ' proceed starts from the low byte of a table constant.
                    Dim proceed As Boolean = (TemplateProvider.ProcessProject(134388) And &HFF) <> 0
                    Dim checkEnumerator As Dictionary(Of UInteger, ConditionQueue).Enumerator
                    Try
                        checkEnumerator = Me.firstGenerator.GetEnumerator()
                        While checkEnumerator.MoveNext()
                            Dim pair As KeyValuePair(Of UInteger, ConditionQueue) = checkEnumerator.Current
                            If Me.bwo.ContainsKey(pair.Key) Then
                                ' When the sixteen-field comparison with the snapshot returns
                                ' False, proceed is reassigned from another constant and the scan
                                ' stops at that key.
                                If Not Me.bwo(pair.Key).ProcessProject(pair.Value) Then
                                    proceed = (TemplateProvider.ProcessProject(134392) And &HFF) <> 0
                                    Exit While
                                End If
                            End If
                            ServerToken.cis()
                        End While
                    Finally
                        checkEnumerator.Dispose()
                    End Try
                    If proceed Then
                        Dim writer As New IconToken.VectorDesigner()
                        writer.DeployPackage = TemplateProvider.ProcessProject(134396)
                        ' The local counters start from the stored fields, which are never
                        ' advanced, so each call numbers entries from the same start values.
                        ' Entries are numbered in the order the dictionary enumerates them.
                        Dim nextKey As ULong = Me.bwq
                        Dim nextOutput As ULong = Me.firstOutput
                        Dim writeEnumerator As Dictionary(Of UInteger, ConditionQueue).Enumerator
                        Try
                            writeEnumerator = Me.bwo.GetEnumerator()
                            While writeEnumerator.MoveNext()
                                Dim pair As KeyValuePair(Of UInteger, ConditionQueue) = writeEnumerator.Current
                                ' Entries whose cpb() text equals a fixed string belong to the
                                ' wrapperMap group. One found in wrapperMap is written from the
                                ' instance stored there, using the tracked entry's cdv.
                                If String.Compare(pair.Value.cpb(), AspectResolver.ProcessProject(121470), TemplateProvider.ProcessProject(134400) <> 0) = 0 Then
                                    If Me.wrapperMap.ContainsKey(pair.Key) Then
                                        Me.wrapperMap(pair.Key).ProcessProject(writer, pair.Value.cdv, TemplateProvider.ProcessProject(134404) <> 0)
                                    Else
                                        ' New group entries get consecutive cds values. With
                                        ' firstOutput 100, the first two get 100 and 101,
                                        ' nextOutput ends at 102, and all get cdt
                                        ' propStoreAvailable. These assignments change the tracked
                                        ' entry itself, so it may then differ from its snapshot.
                                        pair.Value.cds = nextOutput
                                        ' Convert.ToUInt64 on the Decimal sum throws an
                                        ' OverflowException past ULong.MaxValue instead of
                                        ' wrapping, and nothing in this method catches it.
                                        nextOutput = Convert.ToUInt64(Decimal.Add(New Decimal(nextOutput), Decimal.One))
                                        pair.Value.cdt = Me.propStoreAvailable
                                        pair.Value.ProcessProject(writer, pair.Value.cdv, TemplateProvider.ProcessProject(134408) <> 0)
                                    End If
                                ElseIf Me.bws.ContainsKey(pair.Key) Then
                                    Me.bws(pair.Key).ProcessProject(writer, pair.Value.cdv, TemplateProvider.ProcessProject(134412) <> 0)
                                ElseIf Me.bwt.ContainsKey(pair.Key) Then
                                    Me.bwt(pair.Key).ProcessProject(writer, pair.Value.cdv, TemplateProvider.ProcessProject(134416) <> 0)
                                Else
                                    ' Entries in no table are numbered from bwq the same way and
                                    ' get cdt bwr. With bwq at 43, they receive 43, 44 and so on.
                                    pair.Value.cds = nextKey
                                    nextKey = Convert.ToUInt64(Decimal.Add(New Decimal(nextKey), Decimal.One))
                                    pair.Value.cdt = Me.bwr
                                    pair.Value.ProcessProject(writer, pair.Value.cdv, TemplateProvider.ProcessProject(134420) <> 0)
                                End If
                                ServerToken.cis()
                            End While
                        Finally
                            writeEnumerator.Dispose()
                        End Try
                        writer.Flush()
                        ' After flushing, the writer's cmb() result is assigned to bwf of an item
                        ' reached from lastCaption.
                        Me.lastCaption.ProcessProject(TemplateProvider.ProcessProject(134424)).ProcessProject().ProcessProject.Item(TemplateProvider.ProcessProject(134428)).bwf = writer.cmb()
                        writer.ProcessProject(TemplateProvider.ProcessProject(134432) <> 0)
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Reads DeploymentSettings records into bwu, which is cleared first. An exception
            ''' stops reading silently and leaves bwu with the records read before it.
            ''' </summary>
            Public Sub com(ByVal source As Emulator)
                Me.bwu.Clear()
                Dim reader As IconToken.DirectoryFactory = Nothing
                Try
                    reader = source.ProcessProject(TemplateProvider.ProcessProject(134436)).ProcessProject().ProcessProject.Item(TemplateProvider.ProcessProject(134440)).ProcessProject(TemplateProvider.ProcessProject(134444) <> 0)
                    reader.DeployPackage = TemplateProvider.ProcessProject(134448)
                    ' The upper bound is the reader's ProcessProject value integer-divided (\) by
                    ' a table constant, minus another constant. The start and step are constants
                    ' too.
                    For index As Integer = TemplateProvider.ProcessProject(134460) To CInt(reader.ProcessProject \ TemplateProvider.ProcessProject(134452) - TemplateProvider.ProcessProject(134456)) Step TemplateProvider.ProcessProject(134508)
                        Dim settings As New DeploymentSettings()
                        ' The nine fields are read in this order, and CloneTreeNode writes them in
                        ' the same order, so the two lists must change together.
                        settings.lastCaption = reader.clu(TemplateProvider.ProcessProject(134464))
                        settings.firstGenerator = reader.clu(TemplateProvider.ProcessProject(134468))
                        settings.cdz = reader.clz(TemplateProvider.ProcessProject(134472))
                        settings.cea = reader.clz(TemplateProvider.ProcessProject(134476))
                        settings.firstOutput = reader.clu(TemplateProvider.ProcessProject(134480))
                        settings.propStoreAvailable = reader.clu(TemplateProvider.ProcessProject(134484))
                        ' ceb and cec use a two-argument read call whose arguments come from
                        ' constants.
                        settings.ceb = reader.ProcessProject(TemplateProvider.ProcessProject(134488), TemplateProvider.ProcessProject(134492))
                        settings.wrapperMap = reader.clu(TemplateProvider.ProcessProject(134496))
                        settings.cec = reader.ProcessProject(TemplateProvider.ProcessProject(134500), TemplateProvider.ProcessProject(134504))
                        Me.bwu.Add(settings)
                        ServerToken.cis()
                    Next
                Catch ex As Exception
                End Try
                ' This runs in its own Try, so closing is attempted even after a read failure. It
                ' also absorbs the NullReferenceException raised when the reader was never opened.
                Try
                    reader.ProcessProject(TemplateProvider.ProcessProject(134512) <> 0)
                Catch ex2 As Exception
                End Try
            End Sub

            ''' <summary>
            ''' Does not check lastCaption, so it relies on it having been set, as LoadEntries does.
            ''' A Nothing value throws a NullReferenceException.
            ''' </summary>
            Public Sub CloneTreeNode()
                Dim writer As New IconToken.VectorDesigner()
                writer.DeployPackage = TemplateProvider.ProcessProject(134516)
                ' Walks bwu by index. The upper bound is Count minus a table constant.
                For index As Integer = TemplateProvider.ProcessProject(134524) To Me.bwu.Count - TemplateProvider.ProcessProject(134520) Step TemplateProvider.ProcessProject(134564)
                    ' Each write passes one record field plus a constant second argument,
                    ' mirroring the read calls in com.
                    writer.ProcessProject(Me.bwu(index).lastCaption, TemplateProvider.ProcessProject(134528))
                    writer.ProcessProject(Me.bwu(index).firstGenerator, TemplateProvider.ProcessProject(134532))
                    writer.ProcessProject(Me.bwu(index).cdz, TemplateProvider.ProcessProject(134536))
                    writer.ProcessProject(Me.bwu(index).cea, TemplateProvider.ProcessProject(134540))
                    writer.ProcessProject(Me.bwu(index).firstOutput, TemplateProvider.ProcessProject(134544))
                    writer.ProcessProject(Me.bwu(index).propStoreAvailable, TemplateProvider.ProcessProject(134548))
                    writer.ProcessProject(Me.bwu(index).ceb, TemplateProvider.ProcessProject(134552))
                    writer.ProcessProject(Me.bwu(index).wrapperMap, TemplateProvider.ProcessProject(134556))
                    writer.ProcessProject(Me.bwu(index).cec, TemplateProvider.ProcessProject(134560))
                Next
                writer.Flush()
                Me.lastCaption.ProcessProject(TemplateProvider.ProcessProject(134568)).ProcessProject().ProcessProject.Item(TemplateProvider.ProcessProject(134572)).bwf = writer.cmb()
                writer.ProcessProject(TemplateProvider.ProcessProject(134576) <> 0)
            End Sub

            Partial Public NotInheritable Class ConditionQueue
                ''' <summary>
                ''' The sixteen value fields (twelve integers, cdu and three flags) are exactly what
                ''' the comparison and the copy cover. blueprint is in neither.
                ''' </summary>
                Public lastCaption As UInteger
                Public firstGenerator As UInteger
                ''' <summary>
                ''' DeployPackage reassigns cds and cdt for entries outside the stored groups.
                ''' LoadEntries splits entries between bws and bwt by the text prefix of cds.
                ''' </summary>
                Public cds As ULong
                Public cdt As ULong
                ''' <summary>
                ''' AssistantConverter stores the entry under this value in every one of its tables.
                ''' </summary>
                Public firstOutput As UInteger
                Public propStoreAvailable As UInteger
                Public wrapperMap As UInteger
                Public lineDisposed As UInteger
                Public parentQuery As UInteger
                Public dataList As UInteger
                Public syncObjectEnabled As UInteger
                Public sessionCache As UInteger
                ''' <summary>
                ''' Comes from the reader's DeployPackage when the reading constructor is told to
                ''' take it, and from a constant otherwise.
                ''' </summary>
                Public cdu As Long
                ''' <summary>
                ''' These three flags are never read from a reader. Constructors set them from
                ''' constants, and LoadEntries overrides cdv and cdw.
                ''' </summary>
                Public cdv As Boolean
                Public cdw As Boolean
                Public cdx As Boolean
                ''' <summary>
                ''' Built in each constructor by splitting a string, and read only by cpa.
                ''' </summary>
                Private blueprint As String()

                ''' <summary>
                ''' Splits a string from ServerToken.DeployPackage on a one-character separator
                ''' array into blueprint. Apart from the three flags, the other fields keep their
                ''' defaults. The copy method builds its result with this constructor.
                ''' </summary>
                Public Sub New()
                    Me.cdv = TemplateProvider.ProcessProject(149408) <> 0
                    Me.cdw = TemplateProvider.ProcessProject(149412) <> 0
                    Me.cdx = TemplateProvider.ProcessProject(149416) <> 0
                    Dim layout As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(124064))
                    Dim separators As Char() = New Char(TemplateProvider.ProcessProject(149420) - 1) {}
                    separators(TemplateProvider.ProcessProject(149424)) = ChrW(TemplateProvider.ProcessProject(149428))
                    Me.blueprint = layout.Split(separators)
                End Sub

                ''' <summary>
                ''' Reads nine values, then cdu, then three more, in a fixed order that the reader's
                ''' record layout requires. cdu is captured between parentQuery and dataList, so
                ''' with readOffset it records the reader's DeployPackage value at that point.
                ''' </summary>
                Public Sub New(ByVal reader As IconToken.DirectoryFactory, Optional ByVal readOffset As Boolean = True)
                    Me.cdv = TemplateProvider.ProcessProject(149432) <> 0
                    Me.cdw = TemplateProvider.ProcessProject(149436) <> 0
                    Me.cdx = TemplateProvider.ProcessProject(149440) <> 0
                    Dim layout As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(124064))
                    Dim separators As Char() = New Char(TemplateProvider.ProcessProject(149444) - 1) {}
                    separators(TemplateProvider.ProcessProject(149448)) = ChrW(TemplateProvider.ProcessProject(149452))
                    Me.blueprint = layout.Split(separators)
                    Me.lastCaption = reader.clu(TemplateProvider.ProcessProject(149456))
                    Me.firstGenerator = reader.clu(TemplateProvider.ProcessProject(149460))
                    Me.cds = reader.clz(TemplateProvider.ProcessProject(149464))
                    Me.cdt = reader.clz(TemplateProvider.ProcessProject(149468))
                    Me.firstOutput = reader.clu(TemplateProvider.ProcessProject(149472))
                    Me.propStoreAvailable = reader.clu(TemplateProvider.ProcessProject(149476))
                    Me.wrapperMap = reader.clu(TemplateProvider.ProcessProject(149480))
                    Me.lineDisposed = reader.clu(TemplateProvider.ProcessProject(149484))
                    Me.parentQuery = reader.clu(TemplateProvider.ProcessProject(149488))
                    If readOffset Then
                        Me.cdu = reader.DeployPackage
                    Else
                        Me.cdu = TemplateProvider.ProcessProject(149492)
                    End If
                    Me.dataList = reader.clu(TemplateProvider.ProcessProject(149496))
                    Me.syncObjectEnabled = reader.clu(TemplateProvider.ProcessProject(149500))
                    Me.sessionCache = reader.clu(TemplateProvider.ProcessProject(149504))
                End Sub

                ''' <summary>
                ''' Compares the sixteen value fields in a fixed order. The first field that differs
                ''' picks the result from its own table constant, and only an entry equal in all of
                ''' them reaches the final branch. A Nothing argument throws a
                ''' NullReferenceException.
                ''' </summary>
                Public Function ProcessProject(ByVal other As ConditionQueue) As Boolean
                    Dim result As Boolean
                    If other.lastCaption <> Me.lastCaption Then
                        result = TemplateProvider.ProcessProject(149228) <> 0
                    ElseIf other.firstGenerator <> Me.firstGenerator Then
                        result = TemplateProvider.ProcessProject(149232) <> 0
                    ElseIf other.cds <> Me.cds Then
                        result = TemplateProvider.ProcessProject(149236) <> 0
                    ElseIf other.cdt <> Me.cdt Then
                        result = TemplateProvider.ProcessProject(149240) <> 0
                    ElseIf other.firstOutput <> Me.firstOutput Then
                        result = TemplateProvider.ProcessProject(149244) <> 0
                    ElseIf other.propStoreAvailable <> Me.propStoreAvailable Then
                        result = TemplateProvider.ProcessProject(149248) <> 0
                    ElseIf other.wrapperMap <> Me.wrapperMap Then
                        result = TemplateProvider.ProcessProject(149252) <> 0
                    ElseIf other.lineDisposed <> Me.lineDisposed Then
                        result = TemplateProvider.ProcessProject(149256) <> 0
                    ElseIf other.parentQuery <> Me.parentQuery Then
                        result = TemplateProvider.ProcessProject(149260) <> 0
                    ElseIf other.cdu <> Me.cdu Then
                        result = TemplateProvider.ProcessProject(149264) <> 0
                    ElseIf other.dataList <> Me.dataList Then
                        result = TemplateProvider.ProcessProject(149268) <> 0
                    ElseIf other.syncObjectEnabled <> Me.syncObjectEnabled Then
                        result = TemplateProvider.ProcessProject(149272) <> 0
                    ElseIf other.sessionCache <> Me.sessionCache Then
                        result = TemplateProvider.ProcessProject(149276) <> 0
                    ElseIf other.cdv <> Me.cdv Then
                        result = TemplateProvider.ProcessProject(149280) <> 0
                    ElseIf other.cdw <> Me.cdw Then
                        result = TemplateProvider.ProcessProject(149284) <> 0
                    ElseIf other.cdx <> Me.cdx Then
                        result = TemplateProvider.ProcessProject(149288) <> 0
                    Else
                        result = TemplateProvider.ProcessProject(149292) <> 0
                    End If
                    Return result
                End Function

                ''' <summary>
                ''' The copy is built through the parameterless constructor, so it gets its own
                ''' blueprint rebuilt from the split string. All sixteen fields are value types, so
                ''' later changes to this entry do not affect the copy.
                ''' </summary>
                Public Function ProcessProject() As ConditionQueue
                    Return New ConditionQueue() With {
                        .lastCaption = Me.lastCaption,
                        .firstGenerator = Me.firstGenerator,
                        .cds = Me.cds,
                        .cdt = Me.cdt,
                        .firstOutput = Me.firstOutput,
                        .propStoreAvailable = Me.propStoreAvailable,
                        .wrapperMap = Me.wrapperMap,
                        .lineDisposed = Me.lineDisposed,
                        .parentQuery = Me.parentQuery,
                        .cdu = Me.cdu,
                        .dataList = Me.dataList,
                        .syncObjectEnabled = Me.syncObjectEnabled,
                        .sessionCache = Me.sessionCache,
                        .cdv = Me.cdv,
                        .cdw = Me.cdw,
                        .cdx = Me.cdx
                    }
                End Function

                ''' <summary>
                ''' Takes a substring with fixed start and length from each blueprint part,
                ''' beginning at a table index. A part shorter than start plus length makes
                ''' Substring throw an ArgumentOutOfRangeException.
                ''' </summary>
                Public Function cpa() As String()
                    Dim items As List(Of String) = New List(Of String)()
                    Dim parts As String() = Me.blueprint
                    For index As Integer = TemplateProvider.ProcessProject(149296) To CInt(parts.Length) - 1 Step TemplateProvider.ProcessProject(149308)
                        Dim part As String = parts(index)
                        items.Add(part.Substring(TemplateProvider.ProcessProject(149300), TemplateProvider.ProcessProject(149304)))
                        ServerToken.cis()
                    Next
                    Return items.ToArray()
                End Function
            End Class

        End Class

    End Class

End Class
