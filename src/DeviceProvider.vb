' Finds save files under two special system folders for one client key, wraps each readable file
' in a NetworkInfo record and a MemoryType entry, and lists their tree nodes in PCAdvTree by date.
' DeployPackage drives each refresh: ClearSaves releases the old nodes, the two date-keyed
' dictionaries and the entry list are reset, AddAppInitialization fills them per root folder, and
' the tree receives the first dictionary newest-first followed by the second. Files are split
' between the dictionaries by which name prefix they start with. The constructor and the Shown
' handler both run DeployPackage, and XmlFileSerializer closes the form through DialogResult.
' NetworkInfo parses one save path into a few strings and lazily loads a preview image.
Imports System.ComponentModel
Imports System.IO
Imports DevComponents.AdvTree

Public NotInheritable Class DeviceProvider
    ''' <summary>
    ''' Nodes for files matching the first name prefix, keyed by their MemoryType date;
    ''' SortedDictionary keeps keys ascending, so DeployPackage reverses them for display.
    ''' </summary>
    Dim PCSavesSorted As New SortedDictionary(Of Date, Node)
    ''' <summary>
    ''' Same role for files matching the second prefix; these nodes are always appended below the
    ''' first group.
    ''' </summary>
    Dim PCSavesSorted2 As New SortedDictionary(Of Date, Node)
    Public ajh As String = Nothing
    ''' <summary>
    ''' Every MemoryType built during a scan, from both prefixes; ClearSaves walks this list to
    ''' release each entry before a rescan.
    ''' </summary>
    Private allSavedGames As New List(Of MemoryType)
    ''' <summary>
    ''' DeployPackage and AddAppInitialization call reg without a null check, so it must be assigned
    ''' before the first scan.
    ''' </summary>
    Private reg As RegistryQueue = Nothing

    Public Sub New(ByVal packageOptions As RegistryQueue)
        InitializeComponent()

        ' The form icon is rendered from a converter built by ServerToken, and iconSize is passed
        ' as a default Size.
        Dim iconSource As BuilderSettings.SymbolConverter = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(58781)))
        Dim iconSize As Size
        iconSize = New Size()
        Me.Icon = ServerToken.ProcessProject(New Global.System.Drawing.Bitmap(iconSource.ProcessProject(iconSize, TemplateProvider.ProcessProject(65428))))

        ' Must precede the DeployPackage call below, which dereferences reg straight away.
        reg = packageOptions

        DeployPackage()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list: any exception from the scan or the tree fill is swallowed, and the
    ''' label and the closing reg call still run afterwards.
    ''' </summary>
    Public Sub DeployPackage()
        ' ClearSaves must run before the dictionaries are replaced, because it disposes the nodes
        ' the old dictionaries hold; once they are reassigned those nodes can no longer be
        ' reached.
        Me.ClearSaves()
        PCSavesSorted = New SortedDictionary(Of Date, DevComponents.AdvTree.Node)()
        PCSavesSorted2 = New SortedDictionary(Of Date, DevComponents.AdvTree.Node)()
        allSavedGames.Clear()
        Me.PCAdvTree.Nodes.Clear()
        PCSavesSorted.Clear()
        PCSavesSorted2.Clear()

        ' This reg call and the one at the end of the method bracket the scan, passing different
        ' string and enum arguments.
        reg.ProcessProject(AspectResolver.ProcessProject(58467), CType(TemplateProvider.ProcessProject(65196), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(65200), IconProvider.AssistantInvoker))

        ServerToken.cis()
        Try
            ' Both roots are scanned with the same key into the same dictionaries, so a date clash
            ' between roots is resolved by the same second-shifting as a clash within one root.
            AddAppInitialization(Environment.GetFolderPath(CType(TemplateProvider.ProcessProject(65204), Environment.SpecialFolder)), AspectResolver.ProcessProject(58518))
            AddAppInitialization(Environment.GetFolderPath(CType(TemplateProvider.ProcessProject(65208), Environment.SpecialFolder)), AspectResolver.ProcessProject(58518))
            ' This branch runs when either dictionary holds saves. The second dictionary is listed
            ' inside it, after the first.
            If PCSavesSorted.Count > TemplateProvider.ProcessProject(65212) OrElse PCSavesSorted2.Count > TemplateProvider.ProcessProject(65216) Then
                ' Values come out in ascending date order; Reverse makes the newest first, e.g.
                ' keys 10:00, 10:05, 11:00 are listed as 11:00, 10:05, 10:00.
                Dim savedGames3 As List(Of Node) = New List(Of DevComponents.AdvTree.Node)()
                savedGames3.AddRange(PCSavesSorted.Values.ToArray())
                savedGames3.Reverse()

                Me.PCAdvTree.Nodes.Clear()

                Me.PCAdvTree.Nodes.AddRange(savedGames3.ToArray())

                ' The second group is added after the first, so it sits below it even when its
                ' dates are newer.
                If PCSavesSorted2.Count > TemplateProvider.ProcessProject(65216) Then
                    savedGames3.Clear()

                    savedGames3.AddRange(PCSavesSorted2.Values.ToArray())
                    savedGames3.Reverse()
                    Me.PCAdvTree.Nodes.AddRange(savedGames3.ToArray())
                End If

                ' Only the temporary list is emptied; the nodes stay referenced by the tree and
                ' the dictionaries, where ClearSaves later finds them.
                savedGames3.Clear()
                savedGames3 = Nothing
            End If

        Catch ex As Exception
        End Try

        ' Label visibility is decided only by the final node count, which covers both groups.
        If Me.PCAdvTree.Nodes.Count > TemplateProvider.ProcessProject(65220) Then
            Me.NoSavesFoundLabel.Visible = TemplateProvider.ProcessProject(65224) <> 0
        Else
            Me.NoSavesFoundLabel.Visible = TemplateProvider.ProcessProject(65228) <> 0
        End If

        reg.ProcessProject(AspectResolver.ProcessProject(1571), CType(TemplateProvider.ProcessProject(65232), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(65236), IconProvider.AssistantInvoker))
    End Sub

    ''' <summary>
    ''' Walks folder, then a fixed-name child, then the child named clientKey, then a game folder
    ''' matching either of two names, then each save folder and its files. Each Exit For stops at
    ''' the first match per level. An exception anywhere ends the walk silently but keeps what was
    ''' already added.
    ''' </summary>
    Private Sub AddAppInitialization(ByVal folder As String, ByVal clientKey As String)
        Try
            If Not String.IsNullOrEmpty(folder) Then
                ' An exact name length that first-prefix files must have; second-prefix files get
                ' no length check.
                Dim amountOfPFSaves As Integer = TemplateProvider.ProcessProject(65240)
                For Each person As System.IO.DirectoryInfo In (New Global.System.IO.DirectoryInfo(folder)).GetDirectories()
                    ' The third argument of String.Compare is ignoreCase, and a result of zero
                    ' means the names match.
                    If String.Compare(person.Name, AspectResolver.ProcessProject(58561), TemplateProvider.ProcessProject(65248) <> 0) = 0 Then
                        For Each player As System.IO.DirectoryInfo In person.GetDirectories()
                            If String.Compare(player.Name, clientKey, TemplateProvider.ProcessProject(65256) <> 0) = 0 Then
                                For Each gameDir As System.IO.DirectoryInfo In player.GetDirectories()
                                    ' Or evaluates both comparisons; the folder matches if its
                                    ' name equals either string.
                                    If String.Compare(gameDir.Name, AspectResolver.ProcessProject(58590), TemplateProvider.ProcessProject(65264) <> 0) = TemplateProvider.ProcessProject(65268) Or String.Compare(gameDir.Name, AspectResolver.ProcessProject(58607), TemplateProvider.ProcessProject(65272) <> 0) = TemplateProvider.ProcessProject(65276) Then

                                        ' Runs once per matched game folder, before any of its
                                        ' save folders are read.
                                        reg.ProcessProject(AspectResolver.ProcessProject(58626), CType(TemplateProvider.ProcessProject(65280), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(65284), IconProvider.AssistantInvoker))

                                        For Each saveFolder As System.IO.DirectoryInfo In gameDir.GetDirectories()
                                            For Each gamerSave As System.IO.FileInfo In saveFolder.GetFiles()
                                                ' The name is trimmed first, so leading spaces do
                                                ' not stop a prefix match.
                                                If gamerSave.Name.Trim().StartsWith(AspectResolver.ProcessProject(58665)) Then
                                                    If gamerSave.Name.Length = amountOfPFSaves Then
                                                        ' A file with any extension is skipped; only
                                                        ' extension-less names count as saves.
                                                        If String.IsNullOrEmpty(gamerSave.Extension) Then
                                                            ' The save folder's name, trimmed and with a fixed
                                                            ' substring removed, becomes the record's folder
                                                            ' name; the third argument sets whether previews are
                                                            ' skipped.
                                                            Dim pattern As New NetworkInfo(gamerSave.FullName, saveFolder.Name.Trim().Replace(AspectResolver.ProcessProject(58676), ""), TemplateProvider.ProcessProject(65296) <> 0)
                                                            ' Invalid records are dropped and never enter
                                                            ' allSavedGames.
                                                            If pattern.IsValid Then
                                                                Dim savedGame As New MemoryType(pattern, Me)
                                                                allSavedGames.Add(savedGame)
                                                                ' SortedDictionary.Add throws on a duplicate key,
                                                                ' and the outer Catch would end the whole walk, so a
                                                                ' clashing date is shifted by whole seconds through
                                                                ' the loop range until a free key is found. Example:
                                                                ' two saves at 12:00:00, the second goes in at
                                                                ' 12:00:00 plus the first free offset. If every
                                                                ' offset is taken the entry stays in allSavedGames
                                                                ' but gets no node in the tree.
                                                                If PCSavesSorted.ContainsKey(savedGame.GetDate()) Then
                                                                    For Times As Integer = TemplateProvider.ProcessProject(65300) To TemplateProvider.ProcessProject(65308)
                                                                        If PCSavesSorted.ContainsKey(savedGame.GetDate().AddSeconds(Times)) = False Then
                                                                            PCSavesSorted.Add(savedGame.GetDate().AddSeconds(Times), savedGame.OpenNode())
                                                                            Exit For
                                                                        End If
                                                                        ServerToken.cis()
                                                                    Next
                                                                Else
                                                                    PCSavesSorted.Add(savedGame.GetDate(), savedGame.OpenNode())
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                ElseIf gamerSave.Name.Trim().StartsWith(AspectResolver.ProcessProject(57985)) Then
                                                    If String.IsNullOrEmpty(gamerSave.Extension) Then
                                                        Dim pattern As New NetworkInfo(gamerSave.FullName, saveFolder.Name.Trim().Replace(AspectResolver.ProcessProject(58676), ""), TemplateProvider.ProcessProject(65312) <> 0)
                                                        If pattern.IsValid Then
                                                            Dim savedGame As New MemoryType(pattern, Me)
                                                            allSavedGames.Add(savedGame)
                                                            If PCSavesSorted2.ContainsKey(savedGame.GetDate()) Then
                                                                For Times As Integer = TemplateProvider.ProcessProject(65316) To TemplateProvider.ProcessProject(65324)
                                                                    If PCSavesSorted2.ContainsKey(savedGame.GetDate().AddSeconds(Times)) = False Then
                                                                        PCSavesSorted2.Add(savedGame.GetDate().AddSeconds(Times), savedGame.OpenNode())
                                                                        Exit For
                                                                    End If
                                                                    ServerToken.cis()
                                                                Next
                                                            Else
                                                                PCSavesSorted2.Add(savedGame.GetDate(), savedGame.OpenNode())
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                                ServerToken.cis()
                                            Next
                                            ServerToken.cis()
                                        Next

                                        ' Only the first matching game folder in a player folder
                                        ' is scanned; later matches are ignored.
                                        Exit For
                                    End If
                                    ServerToken.cis()
                                Next

                                ' Only the first child named clientKey is followed.
                                Exit For
                            End If
                            ServerToken.cis()
                        Next
                        ' Only the first fixed-name folder under the root is followed.
                        Exit For
                    End If
                    ServerToken.cis()
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The scan runs once in the constructor and again here, so the first display performs two full
    ''' scans, each starting with ClearSaves.
    ''' </summary>
    Private Sub DeviceProvider_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        DeployPackage()
    End Sub

    ''' <summary>
    ''' Reads prefix-named files in one fixed profile folder as UTF-16 text, collects a substring
    ''' from each line containing either of two markers, and returns the first one collected. It
    ''' returns Nothing when nothing is found or any outer step throws. Duplicates are kept once, in
    ''' order of discovery.
    ''' </summary>
    Private Function FoundProfileFolder() As String
        Try
            Dim profiles As List(Of String) = New List(Of String)()

            For Each person As System.IO.DirectoryInfo In (New Global.System.IO.DirectoryInfo(Environment.GetFolderPath(CType(TemplateProvider.ProcessProject(65348), Environment.SpecialFolder)))).GetDirectories()
                If String.Compare(person.Name, AspectResolver.ProcessProject(58561), TemplateProvider.ProcessProject(65356) <> 0) = 0 Then
                    For Each profileDir As System.IO.DirectoryInfo In person.GetDirectories()

                        If String.Compare(profileDir.Name, AspectResolver.ProcessProject(58687), TemplateProvider.ProcessProject(65364) <> 0) = 0 Then
                            For Each gamerSave As System.IO.FileInfo In profileDir.GetFiles()

                                If gamerSave.Name.StartsWith(AspectResolver.ProcessProject(58710)) Then
                                    ' A per-file Try, so one unreadable file or bad line stops
                                    ' only that file, not the others.
                                    Try
                                        For Each line As String In File.ReadAllLines(gamerSave.FullName, System.Text.Encoding.Unicode)
                                            If line.ToLower().Contains(AspectResolver.ProcessProject(58731)) Then
                                                ' The substring runs from a fixed start for the
                                                ' marker's position plus a constant; if that passes
                                                ' the line's end, Substring throws and the rest of
                                                ' that file is skipped.
                                                Dim data As String = line.Substring(TemplateProvider.ProcessProject(65376), line.IndexOf(AspectResolver.ProcessProject(58731)) + TemplateProvider.ProcessProject(65380))

                                                If String.IsNullOrEmpty(data) = False Then
                                                    If profiles.Contains(data) = False Then
                                                        profiles.Add(data)
                                                    End If
                                                End If
                                            ElseIf line.ToLower().Contains(AspectResolver.ProcessProject(58756)) Then
                                                Dim data As String = line.Substring(TemplateProvider.ProcessProject(65384), line.IndexOf(AspectResolver.ProcessProject(58756)) + TemplateProvider.ProcessProject(65388))

                                                If String.IsNullOrEmpty(data) = False Then
                                                    If profiles.Contains(data) = False Then
                                                        profiles.Add(data)
                                                    End If
                                                End If
                                            End If
                                            ServerToken.cis()
                                        Next
                                    Catch ex As Exception
                                    End Try
                                End If
                                ServerToken.cis()
                            Next

                            ' After the first matching profile folder, no other folder is
                            ' examined.
                            Exit For
                        End If
                        ServerToken.cis()
                    Next

                    Exit For
                End If
                ServerToken.cis()
            Next

            ' Only the first collected value is returned, even when several files yielded
            ' different ones.
            If profiles.Count > TemplateProvider.ProcessProject(65408) Then
                Return profiles(TemplateProvider.ProcessProject(65412))
            End If
        Catch ex As Exception
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Empties the tree first, then releases each MemoryType and disposes each node in both
    ''' dictionaries, each in its own Try so one failure does not skip the rest. The collections
    ''' themselves are left filled; DeployPackage resets them afterwards.
    ''' </summary>
    Private Sub ClearSaves()
        Me.PCAdvTree.Nodes.Clear()
        For i As Integer = TemplateProvider.ProcessProject(65420) To allSavedGames.Count - TemplateProvider.ProcessProject(65416)
            Try
                allSavedGames(i).CloneTreeNode()
            Catch ex As Exception
            End Try
        Next
        For Each gameSeconds As KeyValuePair(Of Date, Node) In PCSavesSorted
            Try
                gameSeconds.Value.Dispose()
            Catch ex As Exception
            End Try
        Next
        For Each gameSeconds As KeyValuePair(Of Date, Node) In PCSavesSorted2
            Try
                gameSeconds.Value.Dispose()
            Catch ex As Exception
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Releases every node and then disposes the form, so the instance must not be used after this
    ''' call.
    ''' </summary>
    Public Sub SearchPage()
        Me.ClearSaves()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Closes the browser with the chosen path in ajh: Retry opens it as a save, Cancel as the
    ''' other kind of file.
    ''' </summary>
    Public Sub XmlFileSerializer(Optional ByVal isSave As Boolean = False)
        If isSave Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Retry
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Holds one save's path, file name, save slot and folder name in a string array indexed by
    ''' TemplateProvider values, with a validity flag and a preview loaded on demand.
    ''' </summary>
    Public NotInheritable Class NetworkInfo

        ''' <summary>
        ''' Slot array read by the properties below; each slot's index is fixed by the
        ''' TemplateProvider value that names it.
        ''' </summary>
        Private values As String()
        Private valid As Boolean
        Private skipPreviewFlag As Boolean
        Private previewImage As Image
        Private previewBytes As Byte()

#Region "Constructors"
        ''' <summary>
        ''' Fills every slot with an empty string first, so a path that never gets parsed still
        ''' leaves readable, empty properties. The validity flag is set only after parsing and is
        ''' cleared if any slot ends empty or any step throws.
        ''' </summary>
        Public Sub New(ByVal savePath As String, ByVal folderName As String, ByVal noPreview As Boolean)
            Dim initialValues As String() = New String(TemplateProvider.ProcessProject(120532) - 1) {}
            initialValues(TemplateProvider.ProcessProject(120536)) = ""
            initialValues(TemplateProvider.ProcessProject(120540)) = ""
            initialValues(TemplateProvider.ProcessProject(120544)) = ""
            initialValues(TemplateProvider.ProcessProject(120548)) = ""
            Me.values = initialValues
            valid = TemplateProvider.ProcessProject(120552) <> 0
            Me.skipPreviewFlag = TemplateProvider.ProcessProject(120556) <> 0
            previewImage = Nothing
            previewBytes = Nothing

            Me.values(TemplateProvider.ProcessProject(120560)) = savePath
            valid = TemplateProvider.ProcessProject(120564) <> 0
            Me.skipPreviewFlag = noPreview
            Try

                If Not String.IsNullOrEmpty(savePath) Then
                    Me.values(TemplateProvider.ProcessProject(120568)) = SelectionContext.ShowNode(savePath)
                    ' The slot is taken from the file name when it contains a marker; otherwise it
                    ' comes from the file's last-write time.
                    If Me.values(TemplateProvider.ProcessProject(120572)).Contains(AspectResolver.ProcessProject(19403)) Then

                        Dim fileNameOnly As String = Me.values(TemplateProvider.ProcessProject(120576))
                        Dim separators As Char() = New Char(TemplateProvider.ProcessProject(120580) - 1) {}
                        separators(TemplateProvider.ProcessProject(120584)) = ChrW(TemplateProvider.ProcessProject(120588))
                        Dim ea As String() = fileNameOnly.Split(separators)

                        ' Takes a fixed-length substring of the last split piece; a piece that is
                        ' too short throws, and the Catch marks the record invalid.
                        Me.values(TemplateProvider.ProcessProject(120592)) = ea(System.Linq.Enumerable.Count(Of String)(ea) - TemplateProvider.ProcessProject(120596)).Substring(TemplateProvider.ProcessProject(120600), TemplateProvider.ProcessProject(120604))

                        ' The file-name slot is then stripped of the marker joined to the slot
                        ' text.
                        Me.values(TemplateProvider.ProcessProject(120608)) = Me.values(TemplateProvider.ProcessProject(120612)).Replace(String.Concat(AspectResolver.ProcessProject(9956), Me.values(TemplateProvider.ProcessProject(120616))), "") ' save slot

                    Else
                        ' LastWriteTime.ToString follows the current culture, so the slot text
                        ' changes with regional settings.
                        Me.values(TemplateProvider.ProcessProject(120620)) = (New System.IO.FileInfo(savePath)).LastWriteTime.ToString().Replace(AspectResolver.ProcessProject(110810), "").Replace(AspectResolver.ProcessProject(110817), "") ' save slot
                    End If

                    Me.values(TemplateProvider.ProcessProject(120624)) = folderName.Trim()
                    valid = TemplateProvider.ProcessProject(120628) <> 0

                    ' Every slot is checked; for example, a folder name that is blank after Trim
                    ' leaves its slot empty and makes the record invalid.
                    For i As Integer = TemplateProvider.ProcessProject(120636) To Me.values.Count() - TemplateProvider.ProcessProject(120632)
                        If String.IsNullOrEmpty(Me.values(i)) Then
                            valid = TemplateProvider.ProcessProject(120640) <> 0
                        End If
                        ServerToken.cis()
                    Next
                End If
            Catch ex As Exception
                valid = TemplateProvider.ProcessProject(120648) <> 0
            End Try
        End Sub
#End Region

        ''' <summary>
        ''' CDate parses the stored slot with current-culture rules; on failure it returns Date.Now,
        ''' so an unparseable save is dated at the moment it is read.
        ''' </summary>
        Public Function GetSaveDate() As Date
            Try
                Return CDate(Me.values(TemplateProvider.ProcessProject(120488)))
            Catch ex As Exception
            End Try

            Return Date.Now
        End Function

#Region "Properties"
        Public ReadOnly Property IsValid() As Boolean
            Get
                Return valid
            End Get
        End Property

        Public ReadOnly Property FilePath() As String
            Get
                Return Me.values(TemplateProvider.ProcessProject(120492))
            End Get
        End Property

        Public ReadOnly Property FileName() As String
            Get
                Return Me.values(TemplateProvider.ProcessProject(120496))
            End Get
        End Property

        Public ReadOnly Property SaveSlot() As String
            Get
                Return Me.values(TemplateProvider.ProcessProject(120500))
            End Get
        End Property

        Public ReadOnly Property FolderName() As String
            Get
                Return Me.values(TemplateProvider.ProcessProject(120504))
            End Get
        End Property

        Public ReadOnly Property SkipPreview() As Boolean
            Get
                Return Me.skipPreviewFlag
            End Get
        End Property

        Public ReadOnly Property PreviewData() As Byte()
            Get
                Return previewBytes
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached image when one exists; otherwise opens a reader, pulls the preview
        ''' bytes, decodes them through ServerToken and closes the reader. The bytes stay in
        ''' previewBytes for PreviewData. Invalid records, skipped previews and any failure give
        ''' Nothing, and since a Nothing result is not cached, the next call tries again.
        ''' </summary>
        Public Function GetPreviewImage() As Image
            If previewImage IsNot Nothing Then Return previewImage

            Dim reader As IconToken.DirectoryFactory = Nothing

            If Me.IsValid Then
                If Not Me.SkipPreview Then
                    Try
                        reader = New IconToken.DirectoryFactory(Me.FilePath, TemplateProvider.ProcessProject(120508) <> 0) With {.DeployPackage = TemplateProvider.ProcessProject(120512)}

                        previewBytes = reader.ProcessProject(reader.ProcessProject(CType(TemplateProvider.ProcessProject(120516), IconToken.DirectoryFactory.TreeNodeSite)), CType(TemplateProvider.ProcessProject(120520), IconToken.DirectoryFactory.TreeNodeSite))

                        Dim loadError As Exception = Nothing
                        Dim loadStream As MemoryStream = Nothing
                        Me.previewImage = ServerToken.ProcessProject(previewBytes, loadError, loadStream)
                        reader.ProcessProject(TemplateProvider.ProcessProject(120524) <> 0)
                        If previewImage IsNot Nothing Then Return previewImage
                    Catch ex As Exception
                    End Try
                End If
            End If

            ' Closes the reader on paths where the close above was not reached; if the reader was
            ' never created, the resulting exception is caught here.
            Try
                reader.ProcessProject(TemplateProvider.ProcessProject(120528) <> 0)
            Catch ex As Exception
            End Try

            Return Nothing
        End Function
#End Region

    End Class

End Class
