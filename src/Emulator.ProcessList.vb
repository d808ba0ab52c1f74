' Holds a scanner for save entries and several record types. Each record type loads itself from an
' IconToken.DirectoryFactory reader in its constructor and writes the same fields back through an
' IconToken.VectorDesigner writer in ProcessProject. cnk walks a list of strings obtained through
' ServerToken, splits each qualifying string on backslashes and returns pairs of folder and path,
' skipping any entry that throws. Each writer must emit fields in exactly the order its
' constructor reads them: most scalar fields as a value followed by a 0, and lists as a count and
' a 0 followed by their items. ProcessList keeps the version passed to its constructor so that
' reading and writing apply the same 28.2 cutoff to its last three fields.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionConverter

        ''' <summary>
        ''' Read-only auto-property of type Single; it holds 0 until it is assigned from a
        ''' constructor or through its backing field.
        ''' </summary>
        Public ReadOnly Property ProcessProject As Single

        ''' <summary>
        ''' Returns one two-element array per accepted entry: {folder, path} when the selected
        ''' segment contains the second marker string, otherwise {Nothing, segment}. Failures never
        ''' escape. A failing entry is skipped. A failure while building the source list ends the
        ''' scan, and the method returns whatever was collected so far, which is an empty array if
        ''' the list could not be built.
        ''' </summary>
        Public Function cnk() As String()()
            Dim saveList = New List(Of String())
            Try
                ' The source list is built by chaining ServerToken calls on two looked-up strings.
                ' An exception anywhere in this chain jumps to the outer Catch, so the method then
                ' returns an empty array.
                Dim saveFiles = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(18786))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(113940))).ProcessProject()
                Dim index = 0
                While index < saveFiles.Length
                    ' Each element is turned into a string by ServerToken.GenerateConfig. A null
                    ' or empty result is ignored and adds nothing to the list.
                    Dim fileName As String = ServerToken.GenerateConfig(saveFiles(index))
                    Try
                    If Not String.IsNullOrEmpty(fileName) Then
                        ' Only strings that contain the first marker are kept; all others are
                        ' dropped without notice.
                        If fileName.Contains(AspectResolver.ProcessProject(41003)) Then
                            ' fileName is replaced by one backslash-separated segment, chosen by a
                            ' table index. Every later split works on this segment, not on the
                            ' full string. An index beyond the segment count throws
                            ' IndexOutOfRangeException, which the inner Catch absorbs, so that
                            ' entry is skipped.
                            fileName = fileName.Split(New Char() {"\"c})(TemplateProvider.ProcessProject(126396))
                            ' A second marker decides whether the segment yields a folder/path
                            ' pair or is stored whole.
                            If fileName.Contains(AspectResolver.ProcessProject(3473)) Then
                                ' Folder and path come from two more indexed segments of the
                                ' already reduced string. That segment must therefore still
                                ' contain backslashes, or these indices throw and the entry is
                                ' skipped.
                                Dim folderName As String = fileName.Split(New Char() {"\"c})(TemplateProvider.ProcessProject(126412))
                                Dim savePath As String = fileName.Split(New Char() {"\"c})(TemplateProvider.ProcessProject(126428))
                                ' Every occurrence of a looked-up placeholder substring in the
                                ' path is replaced by the folder name before the pair is stored.
                                savePath = savePath.Replace(AspectResolver.ProcessProject(92575), folderName)
                                ' Pair order is {folder, path}; element 1 holds the path with the
                                ' placeholder already substituted.
                                saveList.Add(New String() {folderName, savePath})
                            Else
                                ' Entries without the second marker are stored with a Nothing
                                ' folder, so callers must check element 0 for Nothing before using
                                ' it.
                                saveList.Add(New String() {Nothing, fileName})
                            End If
                        End If
                    End If
                    Catch entryEx As Exception
                    End Try
                    fileName = Nothing
                    ServerToken.cis()
                    ' The index is advanced outside the inner Try. An entry that throws therefore
                    ' still moves the loop forward instead of being retried forever.
                    index += 1
                End While
            Catch ex As Exception
            End Try
            ' This call sits outside the Try block, so it runs both after normal completion and
            ' after a caught outer failure.
            ServerToken.CloneTreeNode()
            Return saveList.ToArray()
        End Function

#Region "Structure"
        ''' <summary>
        ''' Record of thirteen integer fields, read and written in declaration order. The last three
        ''' exist in the stream only when the version is at least 28.2.
        ''' </summary>
        Public NotInheritable Class ProcessList

            ''' <summary>
            ''' The constructor replaces these initializers. The three version-gated fields keep
            ''' &amp;H38, &amp;H3C and &amp;H40 (56, 60, 64) when the version is below 28.2, and in
            ''' that case they are not written either.
            ''' </summary>
            Public lastCaption As Integer = &H0
            Public firstGenerator As Integer = &H4
            Public firstOutput As Integer = &H8
            Public propStoreAvailable As Integer = &HC
            Public wrapperMap As Integer = &H10
            Public lineDisposed As Integer = &H1C
            Public parentQuery As Integer = &H20
            Public dataList As Integer = &H24
            Public syncObjectEnabled As Integer = &H28
            Public sessionCache As Integer = &H2C
            Public parentOutput As Integer = &H38
            Public captionInitialized As Integer = &H3C
            Public pathLength As Integer = &H40

            ''' <summary>
            ''' Copy of the version passed to the constructor. ProcessProject tests it so the writer
            ''' emits the gated fields exactly when the constructor read them. The constructor
            ''' always overwrites the &amp;H42 initializer.
            ''' </summary>
            Private saveVersion As Single = &H42

            ''' <summary>
            ''' The parameter names shadow the fields lastCaption and firstGenerator. Me. is
            ''' therefore required to reach those fields, and the bare firstGenerator below is the
            ''' Single version, not the field. Each field read with a TreeNodeSite kind is followed
            ''' by a second reader call with a table value.
            ''' </summary>
            Sub New(ByVal lastCaption As IconToken.DirectoryFactory, ByVal firstGenerator As Single)
                saveVersion = firstGenerator
                Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136336), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136340))
                Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136344), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136348))
                firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136352), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136356))
                propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136360), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136364))
                wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136368), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136372))
                lineDisposed = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136376), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136380))
                parentQuery = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136384), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136388))
                dataList = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136392), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136396))
                syncObjectEnabled = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136400), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136404))
                sessionCache = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136408), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136412))
                ' Version gate: at 28.1 the reader stops after sessionCache, and at 28.2 or higher
                ' it reads three more fields. The comparison is done in Single, so a caller
                ' passing 28.2F meets the cutoff exactly.
                If firstGenerator >= 28.2F Then
                    parentOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136420), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(136424))
                    captionInitialized = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136428), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(136432))
                    pathLength = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136436), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(136440))
                End If
            End Sub


            ''' <summary>
            ''' Writes the fields in the same order the constructor reads them, each as a value and
            ''' a trailing 0 with its own serializer kind from the table. The Boolean results are
            ''' kept in locals and do not change control flow. Inserting or reordering a pair shifts
            ''' every later field for the reader.
            ''' </summary>
            Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                Dim lastCaptionWritten, lastCaptionEndWritten, firstGeneratorWritten, firstGeneratorEndWritten, firstOutputWritten, firstOutputEndWritten, propStoreAvailableWritten, propStoreAvailableEndWritten, wrapperMapWritten, wrapperMapEndWritten, lineDisposedWritten, lineDisposedEndWritten, parentQueryWritten, parentQueryEndWritten, dataListWritten, dataListEndWritten, syncObjectEnabledWritten, syncObjectEnabledEndWritten, sessionCacheWritten, sessionCacheEndWritten, parentOutputWritten, parentOutputEndWritten, captionInitializedWritten, captionInitializedEndWritten, pathLengthWritten, pathLengthEndWritten As Boolean
                lastCaptionWritten = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(136120), IconToken.VectorDesigner.SelectionSerializer))
                lastCaptionEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136128), IconToken.VectorDesigner.SelectionSerializer))
                firstGeneratorWritten = lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(136132), IconToken.VectorDesigner.SelectionSerializer))
                firstGeneratorEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136140), IconToken.VectorDesigner.SelectionSerializer))
                firstOutputWritten = lastCaption.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(136144), IconToken.VectorDesigner.SelectionSerializer))
                firstOutputEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136152), IconToken.VectorDesigner.SelectionSerializer))
                propStoreAvailableWritten = lastCaption.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(136156), IconToken.VectorDesigner.SelectionSerializer))
                propStoreAvailableEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136164), IconToken.VectorDesigner.SelectionSerializer))
                wrapperMapWritten = lastCaption.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(136168), IconToken.VectorDesigner.SelectionSerializer))
                wrapperMapEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136176), IconToken.VectorDesigner.SelectionSerializer))
                lineDisposedWritten = lastCaption.ProcessProject(lineDisposed, CType(TemplateProvider.ProcessProject(136180), IconToken.VectorDesigner.SelectionSerializer))
                lineDisposedEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136188), IconToken.VectorDesigner.SelectionSerializer))
                parentQueryWritten = lastCaption.ProcessProject(parentQuery, CType(TemplateProvider.ProcessProject(136192), IconToken.VectorDesigner.SelectionSerializer))
                parentQueryEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136200), IconToken.VectorDesigner.SelectionSerializer))
                dataListWritten = lastCaption.ProcessProject(dataList, CType(TemplateProvider.ProcessProject(136204), IconToken.VectorDesigner.SelectionSerializer))
                dataListEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136212), IconToken.VectorDesigner.SelectionSerializer))
                syncObjectEnabledWritten = lastCaption.ProcessProject(syncObjectEnabled, CType(TemplateProvider.ProcessProject(136216), IconToken.VectorDesigner.SelectionSerializer))
                syncObjectEnabledEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136224), IconToken.VectorDesigner.SelectionSerializer))
                sessionCacheWritten = lastCaption.ProcessProject(sessionCache, CType(TemplateProvider.ProcessProject(136228), IconToken.VectorDesigner.SelectionSerializer))
                ' The value written after sessionCache comes from the table rather than being 0,
                ' so this pair differs from every other field pair in this method.
                sessionCacheEndWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(136232), CType(TemplateProvider.ProcessProject(136236), IconToken.VectorDesigner.SelectionSerializer))
                ' Uses the stored version, so a record loaded below 28.2 is written without its
                ' last three fields, matching what the constructor read.
                If saveVersion >= 28.2F Then
                    parentOutputWritten = lastCaption.ProcessProject(parentOutput, CType(TemplateProvider.ProcessProject(136244), IconToken.VectorDesigner.SelectionSerializer))
                    parentOutputEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136252), IconToken.VectorDesigner.SelectionSerializer))
                    captionInitializedWritten = lastCaption.ProcessProject(captionInitialized, CType(TemplateProvider.ProcessProject(136256), IconToken.VectorDesigner.SelectionSerializer))
                    captionInitializedEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136264), IconToken.VectorDesigner.SelectionSerializer))
                    pathLengthWritten = lastCaption.ProcessProject(pathLength, CType(TemplateProvider.ProcessProject(136268), IconToken.VectorDesigner.SelectionSerializer))
                    pathLengthEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136276), IconToken.VectorDesigner.SelectionSerializer))
                End If
            End Sub

        End Class

        ''' <summary>
        ''' Three integer lists, each stored as a count followed by its items. They are read and
        ''' written in the order lastCaption, firstGenerator, firstOutput.
        ''' </summary>
        Public NotInheritable Class ActivatorSite
            Public lastCaption As List(Of Integer)
            Public firstGenerator As List(Of Integer)
            Public firstOutput As List(Of Integer)

            ''' <summary>
            ''' The parameter lastCaption shadows the list field, so the list must be reached as
            ''' Me.lastCaption.
            ''' </summary>
            Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of Integer)
                firstGenerator = New List(Of Integer)
                firstOutput = New List(Of Integer)
                Dim lastCaptionEnd As Integer
                ' Count minus 1 gives the inclusive For bound. A count of 3 gives 0 To 2, which
                ' reads three items. A count of 0 gives 0 To -1, so the body never runs and the
                ' list stays empty; a negative count likewise reads nothing.
                lastCaptionEnd = ReadInt32(lastCaption, 136552) - &H1
                For i = 0 To lastCaptionEnd Step +&H1
                    Me.lastCaption.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136568), IconToken.DirectoryFactory.TreeNodeSite)))
                    ' Each item read is followed by a reader call with 4, and this must be kept in
                    ' step with the item layout the writer produces.
                    lastCaption.ProcessProject(4)
                    ServerToken.cis()
                Next
                Dim firstGeneratorEnd As Integer
                ' Each list's count is read just before its items, so the three count/item blocks
                ' sit one after another in the stream.
                firstGeneratorEnd = ReadInt32(lastCaption, 136580) - &H1
                For i = 0 To firstGeneratorEnd Step +&H1
                    firstGenerator.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136596), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(4)
                    ServerToken.cis()
                Next
                Dim firstOutputEnd As Integer
                firstOutputEnd = ReadInt32(lastCaption, 136608) - &H1
                For i = 0 To firstOutputEnd Step +&H1
                    firstOutput.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136624), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(4)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes each list as its count, a 0, then every item followed by a 0. It uses the
            ''' live Count, so items added or removed since loading are reflected in the output.
            ''' </summary>
            Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                Dim countWritten, countEndWritten As Boolean

                countWritten = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(136444), IconToken.VectorDesigner.SelectionSerializer))
                countEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136452), IconToken.VectorDesigner.SelectionSerializer))
                Dim lastCaptionEnd As Integer
                ' Count - 1 is -1 for an empty list, so the loop writes nothing and only the count
                ' pair appears for that list.
                lastCaptionEnd = Me.lastCaption.Count - &H1
                For i = 0 To lastCaptionEnd Step +&H1
                    Dim itemWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption(i), CType(TemplateProvider.ProcessProject(136464), IconToken.VectorDesigner.SelectionSerializer))
                    Dim itemEndWritten As Boolean = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136472), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                Dim generatorCountWritten As Boolean
                generatorCountWritten = lastCaption.ProcessProject(firstGenerator.Count, CType(TemplateProvider.ProcessProject(136480), IconToken.VectorDesigner.SelectionSerializer))
                Dim generatorCountEndWritten As Boolean
                generatorCountEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136488), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstGeneratorEnd As Integer
                firstGeneratorEnd = firstGenerator.Count - &H1
                For i = 0 To firstGeneratorEnd Step +&H1
                    Dim itemWritten As Boolean = lastCaption.ProcessProject(firstGenerator(i), CType(TemplateProvider.ProcessProject(136500), IconToken.VectorDesigner.SelectionSerializer))
                    Dim itemEndWritten As Boolean = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136508), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                Dim outputCountWritten As Boolean
                outputCountWritten = lastCaption.ProcessProject(firstOutput.Count, CType(TemplateProvider.ProcessProject(136516), IconToken.VectorDesigner.SelectionSerializer))
                Dim outputCountEndWritten As Boolean
                outputCountEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136524), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstOutputEnd As Integer
                firstOutputEnd = firstOutput.Count - &H1
                For i = 0 To firstOutputEnd Step +&H1
                    Dim itemWritten As Boolean = lastCaption.ProcessProject(firstOutput(i), CType(TemplateProvider.ProcessProject(136536), IconToken.VectorDesigner.SelectionSerializer))
                    Dim itemEndWritten As Boolean = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136544), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

            End Sub

        End Class

        ''' <summary>
        ''' List of XmlFileStack entries prefixed by a count; each entry reads and writes its own
        ''' eight fields.
        ''' </summary>
        Public NotInheritable Class CommandProvider

            Public lastCaption As List(Of XmlFileStack)

            Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of XmlFileStack)
                Dim count As Integer = ReadInt32(lastCaption, 136660)
                ' A count of &H1C (28) or more aborts loading with an exception whose message
                ' joins two looked-up strings around a fixed text, so 27 is the largest accepted
                ' count. A negative count loads zero entries. The writer does not check this
                ' limit, so the list must stay below 28 entries for its output to load again here.
                If count >= &H1C Then Throw New Exception(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(123149)), "Log.{0} - Player type count exceeded bounds!", ServerToken.DeployPackage(AspectResolver.ProcessProject(123222))))
                For i = 0 To count - 1 Step +&H1
                    ' Each XmlFileStack constructor consumes its own fields from the shared
                    ' reader, so the entries are read back to back in list order.
                    Me.lastCaption.Add(New XmlFileStack(lastCaption))
                    ServerToken.cis()
                Next
            End Sub

            Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                ' Writes the live count and a 0, then hands the writer to each entry in list
                ' order, mirroring the constructor's loop.
                Dim countWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(136636), IconToken.VectorDesigner.SelectionSerializer))
                Dim countEndWritten As Boolean = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136644), IconToken.VectorDesigner.SelectionSerializer))
                For i = 0 To Me.lastCaption.Count - 1 Step +&H1
                    Me.lastCaption(i).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Eight integer fields, read and written in declaration order, each written as a value
            ''' followed by a 0.
            ''' </summary>
            Public NotInheritable Class XmlFileStack
                ''' <summary>
                ''' The constructor overwrites these initializers (0 to &amp;H1C in steps of 4),
                ''' reading all eight fields with no version gate.
                ''' </summary>
                Public lastCaption As Integer = &H0
                Public firstGenerator As Integer = &H4
                Public firstOutput As Integer = &H8
                Public propStoreAvailable As Integer = &HC
                Public wrapperMap As Integer = &H10
                Public lineDisposed As Integer = &H14
                Public parentQuery As Integer = &H18
                Public dataList As Integer = &H1C

                ''' <summary>
                ''' Each field read is followed by a second reader call with a table value. The
                ''' parameter shadows the lastCaption field, hence Me.lastCaption.
                ''' </summary>
                Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150068), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150072))
                    firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150076), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150080))
                    firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150084), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150088))
                    propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150092), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150096))
                    wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150100), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150104))
                    lineDisposed = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150108), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150112))
                    parentQuery = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150116), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150120))
                    dataList = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150124), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150128))
                End Sub

                ''' <summary>
                ''' The field sequence here must match the constructor's, because the reader has no
                ''' field markers of its own to realign on.
                ''' </summary>
                Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    Dim lastCaptionWritten, lastCaptionEndWritten, firstGeneratorWritten, firstGeneratorEndWritten, firstOutputWritten, firstOutputEndWritten, propStoreAvailableWritten, propStoreAvailableEndWritten, wrapperMapWritten, wrapperMapEndWritten, lineDisposedWritten, lineDisposedEndWritten, parentQueryWritten, parentQueryEndWritten As Boolean

                    lastCaptionWritten = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(149940), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaptionEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(149948), IconToken.VectorDesigner.SelectionSerializer))

                    firstGeneratorWritten = lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(149952), IconToken.VectorDesigner.SelectionSerializer))
                    firstGeneratorEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(149960), IconToken.VectorDesigner.SelectionSerializer))

                    firstOutputWritten = lastCaption.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(149964), IconToken.VectorDesigner.SelectionSerializer))
                    firstOutputEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(149972), IconToken.VectorDesigner.SelectionSerializer))

                    propStoreAvailableWritten = lastCaption.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(149976), IconToken.VectorDesigner.SelectionSerializer))
                    propStoreAvailableEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(149984), IconToken.VectorDesigner.SelectionSerializer))

                    wrapperMapWritten = lastCaption.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(149988), IconToken.VectorDesigner.SelectionSerializer))
                    wrapperMapEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(149996), IconToken.VectorDesigner.SelectionSerializer))

                    lineDisposedWritten = lastCaption.ProcessProject(lineDisposed, CType(TemplateProvider.ProcessProject(150000), IconToken.VectorDesigner.SelectionSerializer))
                    lineDisposedEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(150008), IconToken.VectorDesigner.SelectionSerializer))

                    parentQueryWritten = lastCaption.ProcessProject(parentQuery, CType(TemplateProvider.ProcessProject(150012), IconToken.VectorDesigner.SelectionSerializer))
                    parentQueryEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(150020), IconToken.VectorDesigner.SelectionSerializer))

                    Dim dataListWritten, dataListEndWritten As Boolean
                    dataListWritten = lastCaption.ProcessProject(dataList, CType(TemplateProvider.ProcessProject(150024), IconToken.VectorDesigner.SelectionSerializer))
                    dataListEndWritten = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(150032), IconToken.VectorDesigner.SelectionSerializer))
                End Sub

            End Class

        End Class

        Partial Public NotInheritable Class TemplateAttribute

            ''' <summary>
            ''' Outer list of groups, where each group is a list of DeploymentContext records with
            ''' its own count in the stream.
            ''' </summary>
            Public lastCaption As List(Of List(Of DeploymentContext))

            Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of List(Of DeploymentContext))
                ' VB evaluates the For upper bound once on entry, so the outer count is read from
                ' the stream exactly once, before any group.
                For i = 0 To ReadInt32(lastCaption, 136732) - 1 Step +&H1
                    Dim group As New List(Of DeploymentContext)
                    ' The inner bound is evaluated once per outer iteration, so each group's count
                    ' is read just before its records. For example, a stream of 2, then 3 and
                    ' three records, then 1 and one record yields two groups holding three records
                    ' and one record.
                    For j = 0 To ReadInt32(lastCaption, 136748) - 1 Step +&H1
                        ' Each DeploymentContext reads its fields from the same reader, advancing
                        ' it before the next record or group count.
                        group.Add(New DeploymentContext(lastCaption))
                        ServerToken.cis()
                    Next
                    Me.lastCaption.Add(group)
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the outer count and a 0, then for each group its count and a 0 followed by
            ''' its records, the same nesting the constructor reads. An empty group still writes its
            ''' count pair so the reader sees a zero count.
            ''' </summary>
            Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                Dim countWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(136684), IconToken.VectorDesigner.SelectionSerializer))
                Dim countEndWritten As Boolean = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136692), IconToken.VectorDesigner.SelectionSerializer))
                For i = 0 To Me.lastCaption.Count - 1 Step +&H1
                    Dim groupCountWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption(i).Count, CType(TemplateProvider.ProcessProject(136704), IconToken.VectorDesigner.SelectionSerializer))
                    Dim groupCountEndWritten As Boolean = lastCaption.ProcessProject(0, CType(TemplateProvider.ProcessProject(136712), IconToken.VectorDesigner.SelectionSerializer))
                    For j = 0 To Me.lastCaption(i).Count - 1 Step +&H1
                        Me.lastCaption(i)(j).ProcessProject(lastCaption)
                        ServerToken.cis()
                    Next
                    ServerToken.cis()
                Next
            End Sub

            Partial Public NotInheritable Class DeploymentContext

                ''' <summary>
                ''' Five integer fields with no initializers, so each holds 0 until it is assigned.
                ''' </summary>
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer
                Public wrapperMap As Integer

            End Class

        End Class

#End Region

    End Class

End Class
