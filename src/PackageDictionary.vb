' Holds a keyed set of named groups, where each group holds named byte items and nested child
' groups, and reads and writes that tree as a packed byte buffer. Loading runs from a file or
' buffer into Load(Byte()). That method can check a hashed header, passes the bytes through two
' ServerToken transforms, reads a count and then builds each top-level GroupAttribute. Each group
' reads its own items and subgroups from the same DirectoryFactory reader, so read order must
' match the order Serialize writes. Save walks the tree the other way with VectorDesigner writers,
' wraps the body in a header and transforms it before writing the file. Progress goes out through
' the LoadProgress and SaveProgress events, and Load keeps failures in Except instead of throwing.
Imports System.IO

Public NotInheritable Class PackageDictionary

#Region "Global.Variables"
    ''' <summary>
    ''' Reassigned by every load path; Load(Byte()) sets it at both its success exit and its failure
    ''' exit.
    ''' </summary>
    Private _isLoaded As Boolean = TemplateProvider.ProcessProject(80576) <> 0
    ''' <summary>
    ''' Offset mixed into the stored group count. Save picks it at random, writes it into the header
    ''' and adds it to the count; Load reads it back and subtracts it. For example, with an offset
    ''' of 500 and 3 loaded groups, 503 is written and Load recovers 3.
    ''' </summary>
    Private _dataSize As Integer = TemplateProvider.ProcessProject(80580)
    ''' <summary>
    ''' Keyed by group identifier. Load skips a duplicate, AddOrUpdateGroup replaces it, and
    ''' ImportFolder's Add throws on it.
    ''' </summary>
    Private _items As New Dictionary(Of String, GroupAttribute)()
    Private _exception As Exception = Nothing
    ''' <summary>
    ''' Starts from a lookup value, is overwritten when Load finds the hashed header, and is read
    ''' back padded through PackageHash.
    ''' </summary>
    Private _packageHash As String = AspectResolver.ProcessProject(73166)
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Sets only the flag; no groups are read.
    ''' </summary>
    Public Sub New()
        _isLoaded = TemplateProvider.ProcessProject(80584) <> 0
    End Sub
    ''' <summary>
    ''' A buffer that is Nothing or not longer than the threshold is ignored, so the flag keeps its
    ''' initializer value.
    ''' </summary>
    Public Sub New(ByVal buffer As Byte())
        If buffer IsNot Nothing Then
            If buffer.Length > TemplateProvider.ProcessProject(80596) Then _isLoaded = Load(buffer)
        End If
    End Sub
    ''' <summary>
    ''' Gives no result of its own; callers check IsLoaded and Except afterwards.
    ''' </summary>
    Public Sub New(ByVal fileName As String)
        Load(fileName)
    End Sub
#End Region
#Region "Global.Events"
    Public Delegate Sub LoadProgressHandler(ByVal Percentage As Double)
    Public Delegate Sub SaveProgressHandler(ByVal Percentage As Double)
    Public Event SaveProgress As SaveProgressHandler
    Public Event LoadProgress As LoadProgressHandler
#End Region
#Region "Global.Properties"
    Public Property PackageHash As String
        Get
            ' PadLeft pads on the left to a fixed width and returns a longer hash unchanged.
            Return _packageHash.PadLeft(TemplateProvider.ProcessProject(80092), ChrW(TemplateProvider.ProcessProject(80096)))
        End Get
        Set(value As String)
            _packageHash = value
        End Set
    End Property
    ''' <summary>
    ''' Last error captured by Load or ImportFolder. Load clears it when it starts and again on
    ''' success.
    ''' </summary>
    Public ReadOnly Property Except As Exception
        Get
            Return _exception
        End Get
    End Property
    ''' <summary>
    ''' Shared value passed as the length argument to new groups and as the start argument to
    ''' GroupAttribute.Serialize. Items compare it against a threshold to decide whether their data
    ''' is packed.
    ''' </summary>
    Public Shared ReadOnly Property Labels As UInteger
        Get
            Return CUInt(TemplateProvider.ProcessProject(80100))
        End Get
    End Property
#End Region
#Region "Global.Methods"
    ''' <summary>
    ''' Unlike the buffer constructor, this clears the existing groups first, so a short or rejected
    ''' buffer leaves the dictionary empty.
    ''' </summary>
    Public Sub Deserialize(ByVal buffer As Byte())
        _isLoaded = TemplateProvider.ProcessProject(80104) <> 0
        _items.Clear()
        If buffer IsNot Nothing Then
            If buffer.Length > TemplateProvider.ProcessProject(80108) Then _isLoaded = Load(buffer)
        End If
    End Sub
    ''' <summary>
    ''' A missing or empty path leaves the dictionary cleared and the flag reset. Except is not
    ''' cleared in that case, because Load(Byte()) is never reached.
    ''' </summary>
    Public Sub Load(ByVal fileName As String)
        _isLoaded = TemplateProvider.ProcessProject(80112) <> 0
        _items.Clear()
        Dim buffer As Byte() = Nothing
        If Not String.IsNullOrEmpty(fileName) Then
            If My.Computer.FileSystem.FileExists(fileName) Then
                If ServerToken.ProcessProject(fileName, buffer, CLng(TemplateProvider.ProcessProject(80116))) Then _isLoaded = Load(buffer)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Duplicate group identifiers make Dictionary.Add throw, and the Catch stores that error
    ''' in Except. The import then changes nothing else except resetting IsLoaded.
    ''' </summary>
    Public Sub ImportFolder()
        ' The flag is reset before the dialog opens and is set again only after the group has been
        ' added.
        _isLoaded = TemplateProvider.ProcessProject(80120) <> 0
        Try
            Dim fbd As FolderBrowserDialog = New FolderBrowserDialog()
            ' Any dialog outcome other than the looked-up one leaves the groups untouched.
            If fbd.ShowDialog() = TemplateProvider.ProcessProject(80124) Then
                Dim group As GroupAttribute = GetGroup(New System.IO.DirectoryInfo(fbd.SelectedPath))
                _items.Add(group.Identifier, group)
                _isLoaded = TemplateProvider.ProcessProject(80128) <> 0
            End If
        Catch e As Exception
            ' Besides duplicate keys, errors from reading the folder tree, such as access failures
            ' in GetFiles or GetDirectories, also end up here.
            _exception = e
        End Try
    End Sub
    ''' <summary>
    ''' Builds a group from a folder recursively. The folder name becomes the identifier, each
    ''' readable file becomes an item keyed by its file name, and each subfolder becomes a child
    ''' group. Files that fail to read are skipped silently, and AddItem drops repeated names.
    ''' </summary>
    Private Function GetGroup(ByVal folder As System.IO.DirectoryInfo) As GroupAttribute
        Dim result As New GroupAttribute(folder.Name, Labels)
        Dim files As System.IO.FileInfo() = folder.GetFiles()
        Dim buffer As Byte()
        For Each item As System.IO.FileInfo In files
            buffer = Nothing
            If ServerToken.ProcessProject(item.FullName, buffer, CLng(TemplateProvider.ProcessProject(80136))) Then
                Dim added As Boolean = result.AddItem(item.Name, buffer)
            End If
            ServerToken.cis()
        Next
        For Each subFolder As System.IO.DirectoryInfo In folder.GetDirectories()
            Dim added As Boolean = result.AddGroup(GetGroup(subFolder))
            ServerToken.cis()
        Next
        Return result
    End Function
    ''' <summary>
    ''' A group of the process-wide package; an empty group where the package or the group is
    ''' absent.
    ''' </summary>
    Public Shared Function GetGroup(ByVal identifier As String) As GroupAttribute
        ' The fallback group is newly built and never stored, so changes made to it are not kept
        ' in any package.
        If FunctionDictionarySelectionSite.lastCaption IsNot Nothing AndAlso FunctionDictionarySelectionSite.lastCaption.Exists(identifier) Then Return FunctionDictionarySelectionSite.lastCaption.FindGroup(identifier)
        Return New GroupAttribute(identifier, Labels)
    End Function
    Public ReadOnly Property IsLoaded As Boolean
        Get
            Return _isLoaded
        End Get
    End Property
    Public ReadOnly Property Groups As GroupAttribute()
        Get
            ' Returns a snapshot array; changing the array does not change the dictionary.
            Return _items.Values.ToArray
        End Get
    End Property
    Public Function Exists(ByVal identifier As String) As Boolean
        Return _items.ContainsKey(identifier)
    End Function
    ''' <summary>
    ''' Returns Nothing for an absent identifier, whereas the shared GetGroup returns an empty group
    ''' instead.
    ''' </summary>
    Public Function FindGroup(ByVal identifier As String) As GroupAttribute
        If Exists(identifier) Then Return _items(identifier)
        Return Nothing
    End Function
    ''' <summary>
    ''' Stores the group under its Identifier and replaces any group already there. The non-Nothing
    ''' and Nothing cases return separate looked-up results.
    ''' </summary>
    Public Function AddOrUpdateGroup(ByVal group As GroupAttribute) As Boolean
        If group IsNot Nothing Then
            If Not Exists(group.Identifier) Then
                _items.Add(group.Identifier, group)
            Else
                _items(group.Identifier) = group
            End If
            Return TemplateProvider.ProcessProject(80152) <> 0
        End If
        Return TemplateProvider.ProcessProject(80156) <> 0
    End Function
    ''' <summary>
    ''' Matches by identifier, not by reference, so a different object with the same identifier
    ''' removes the stored group.
    ''' </summary>
    Public Function RemoveGroup(ByVal group As GroupAttribute) As Boolean
        If group IsNot Nothing Then
            If Exists(group.Identifier) Then
                Return _items.Remove(group.Identifier)
            Else
                Return TemplateProvider.ProcessProject(80160) <> 0
            End If
        End If
        Return TemplateProvider.ProcessProject(80164) <> 0
    End Function
    ''' <summary>
    ''' Returns the new group, or Nothing when the identifier already exists; it never returns the
    ''' existing group.
    ''' </summary>
    Public Function AddGroup(ByVal identifier As String) As GroupAttribute
        If Not Exists(identifier) Then
            _items.Add(identifier, New GroupAttribute(identifier, Labels))
            If Exists(identifier) Then Return _items(identifier)
        End If
        Return Nothing
    End Function
    Public Function Load(ByVal buffer As Byte()) As Boolean
        ' Declared outside the Try so the cleanup at the end can close whichever reader is still
        ' open.
        Dim reader As IconToken.DirectoryFactory = Nothing
        _exception = Nothing
        Dim headerName As String
        Dim payload As Byte()
        Dim hash As Single
        Dim packageName As String
        Dim version As UInteger
        Dim count As Integer
        Try
            reader = New IconToken.DirectoryFactory(buffer)
            reader.DeployPackage = TemplateProvider.ProcessProject(80168)
            ' Reads a string at a fixed position and compares it to a decoded name. On a match the
            ' buffer is treated as wrapped: a hash, a hash text and a payload follow. Without a
            ' match the whole buffer goes straight to the transforms.
            If String.Compare(reader.DeployPackage(TemplateProvider.ProcessProject(80172), CType(TemplateProvider.ProcessProject(80176), IconToken.DirectoryFactory.TreeNodeSite)), ServerToken.DeployPackage(AspectResolver.ProcessProject(73034)), TemplateProvider.ProcessProject(80180) <> 0) = 0 Then
                hash = reader.clx(CType(TemplateProvider.ProcessProject(80184), IconToken.DirectoryFactory.TreeNodeSite))
                ' CStr formats the Single with the current culture before it is padded into the
                ' package hash.
                _packageHash = CStr(hash).PadLeft(TemplateProvider.ProcessProject(80188), ChrW(TemplateProvider.ProcessProject(80192)))
                headerName = reader.clt(TemplateProvider.ProcessProject(80196), CType(TemplateProvider.ProcessProject(80200), IconToken.DirectoryFactory.TreeNodeSite))
                ' Reads a block whose length is the reader's ProcessProject value minus its
                ' current DeployPackage position.
                payload = reader.ProcessProject(CInt(reader.ProcessProject - reader.DeployPackage), CType(TemplateProvider.ProcessProject(80204), IconToken.DirectoryFactory.TreeNodeSite))
                ' The SHA-256 of the payload, turned into text by chx, must equal the stored
                ' header text. A mismatch throws, the Catch below records it, and the load fails.
                If String.Compare(ServerToken.chx(New System.Security.Cryptography.SHA256CryptoServiceProvider().ComputeHash(payload)), headerName, TemplateProvider.ProcessProject(80208) <> 0) = 0 Then
                    buffer = payload
                Else
                    Throw New Exception(ServerToken.DeployPackage(AspectResolver.ProcessProject(73067)))
                End If
            End If
            ' The first reader is closed before the buffer is replaced by the transforms.
            reader.ProcessProject(TemplateProvider.ProcessProject(80212) <> 0)
            reader = Nothing
            ' Two in-place passes. Each failure reports through the ByRef exception argument
            ' instead of throwing, and control falls to the failure exit below.
            If ServerToken.ProcessProject(buffer, buffer, TemplateProvider.ProcessProject(80216) <> 0, _exception) Then
                RaiseEvent LoadProgress(TemplateProvider.cga(80220))
                If ServerToken.ProcessProject(buffer, buffer, TemplateProvider.ProcessProject(80228) <> 0, _exception) Then
                    RaiseEvent LoadProgress(TemplateProvider.cga(80232))
                    reader = New IconToken.DirectoryFactory(buffer)
                    reader.DeployPackage = TemplateProvider.ProcessProject(80240)
                    ' Recovers the offset Save mixed into the count; it is subtracted further
                    ' down.
                    _dataSize = reader.ProcessProject(CType(TemplateProvider.ProcessProject(80244), IconToken.DirectoryFactory.TreeNodeSite))
                    packageName = reader.DeployPackage(TemplateProvider.ProcessProject(80248), CType(TemplateProvider.ProcessProject(80252), IconToken.DirectoryFactory.TreeNodeSite))
                    ' The version is passed to every GroupAttribute as its length and decides
                    ' whether items read a trailing marker byte. A name matching neither known
                    ' value keeps this default.
                    version = CUInt(TemplateProvider.ProcessProject(80256))
                    If String.Compare(packageName, ServerToken.DeployPackage(AspectResolver.ProcessProject(73132)), TemplateProvider.ProcessProject(80260) <> 0) = 0 Then
                        version = CUInt(TemplateProvider.ProcessProject(80264))
                    ElseIf String.Compare(packageName, ServerToken.DeployPackage(AspectResolver.ProcessProject(73149)), TemplateProvider.ProcessProject(80268) <> 0) = 0 Then
                        version = CUInt(TemplateProvider.ProcessProject(80272))
                        ' Save writes this second name and then appends the body as one block.
                        ' This branch reads that block, transforms it and reopens the reader on
                        ' the result. If the transform fails, reading continues on the outer
                        ' reader.
                        buffer = reader.ProcessProject(CInt(reader.ProcessProject - reader.DeployPackage), CType(TemplateProvider.ProcessProject(80276), IconToken.DirectoryFactory.TreeNodeSite))
                        If ServerToken.ProcessProject(buffer, buffer) Then
                            reader.ProcessProject(TemplateProvider.ProcessProject(80280) <> 0)
                            reader = New IconToken.DirectoryFactory(buffer)
                            reader.DeployPackage = TemplateProvider.ProcessProject(80284)
                        End If
                    End If
                    reader.DeployPackage += TemplateProvider.ProcessProject(80288)
                    ' The stored count minus the offset gives the loop bound.
                    count = CInt(reader.cly(CType(TemplateProvider.ProcessProject(80292), IconToken.DirectoryFactory.TreeNodeSite)) - _dataSize)
                    RaiseEvent LoadProgress(TemplateProvider.cga(80296))
                    ' Each GroupAttribute constructor consumes its own bytes from the shared
                    ' reader. A duplicate entry is still fully read before being skipped, which
                    ' keeps later entries aligned.
                    For i As Integer = TemplateProvider.ProcessProject(80304) To count Step TemplateProvider.ProcessProject(80412)
                        Dim entry As New GroupAttribute(reader, version)
                        If Not Exists(entry.Identifier) Then
                            _items.Add(entry.Identifier, entry)
                        End If
                        ' Ratio plus an offset. The first threshold in the chain that this value
                        ' reaches decides which fixed value is raised; if none is reached, no
                        ' event fires for this entry.
                        Dim progress As Double = ServerToken.ProcessProject(CLng(i), CLng(count)) + TemplateProvider.cga(80308)
                        If progress >= TemplateProvider.cga(80316) Then
                            RaiseEvent LoadProgress(TemplateProvider.cga(80324))
                        ElseIf progress >= TemplateProvider.cga(80332) Then
                            RaiseEvent LoadProgress(TemplateProvider.cga(80340))
                        ElseIf progress >= TemplateProvider.cga(80348) Then
                            RaiseEvent LoadProgress(TemplateProvider.cga(80356))
                        ElseIf progress >= TemplateProvider.cga(80364) Then
                            RaiseEvent LoadProgress(TemplateProvider.cga(80372))
                        ElseIf progress >= TemplateProvider.cga(80380) Then
                            RaiseEvent LoadProgress(TemplateProvider.cga(80388))
                        ElseIf progress >= TemplateProvider.cga(80396) Then
                            RaiseEvent LoadProgress(TemplateProvider.cga(80404))
                        End If
                        ServerToken.cis()
                    Next
                    reader.ProcessProject(TemplateProvider.ProcessProject(80416) <> 0)
                    ' Success path: the reader is closed, the flag is set and any error captured
                    ' along the way is cleared.
                    _isLoaded = TemplateProvider.ProcessProject(80420) <> 0
                    RaiseEvent LoadProgress(TemplateProvider.cga(80424))
                    _exception = Nothing
                    Return TemplateProvider.ProcessProject(80432) <> 0
                End If
            End If
        Catch e As Exception
            ' Catches hash mismatches and errors rethrown by GroupAttribute. Groups added before
            ' the failure stay in the dictionary.
            _exception = e
        End Try
        Try
            ' The reader may already be Nothing or closed here, so any error from this call is
            ' ignored.
            reader.ProcessProject(TemplateProvider.ProcessProject(80436) <> 0)
        Catch e As Exception
        End Try
        _isLoaded = TemplateProvider.ProcessProject(80440) <> 0
        RaiseEvent LoadProgress(TemplateProvider.cga(80444))
        Return TemplateProvider.ProcessProject(80452) <> 0
    End Function
    Public Function Save(ByVal fileName As String, Optional ByVal overwrite As Boolean = True) As Boolean
        ' The header writer gets the offset, the name and finally the transformed body block; the
        ' body writer gets the groups.
        Dim header As New IconToken.VectorDesigner
        header.DeployPackage = TemplateProvider.ProcessProject(80456)
        ' A new random offset for each save, so two saves of the same groups write different count
        ' bytes. The upper bound of Random.Next is exclusive.
        _dataSize = New Random().Next(TemplateProvider.ProcessProject(80460), TemplateProvider.ProcessProject(80464))
        Dim sizeWritten As Boolean = header.ProcessProject(_dataSize, CType(TemplateProvider.ProcessProject(80468), IconToken.VectorDesigner.SelectionSerializer))
        Dim nameWritten As Boolean = header.DeployPackage(ServerToken.DeployPackage(AspectResolver.ProcessProject(73149)), CType(TemplateProvider.ProcessProject(80472), IconToken.VectorDesigner.SelectionSerializer))
        ' Progress is reported as the done counter over this total, computed by
        ' ServerToken.ProcessProject.
        Dim total As Long = _items.Count + TemplateProvider.ProcessProject(80476)
        Dim done As Long = TemplateProvider.ProcessProject(80480)
        Dim writer As New IconToken.VectorDesigner
        Dim startWritten As Boolean = writer.ProcessProject(ServerToken.cit(TemplateProvider.ProcessProject(80484)), CType(TemplateProvider.ProcessProject(80488), IconToken.VectorDesigner.SelectionSerializer))
        ' Counts only loaded groups, because GroupAttribute.Serialize writes nothing for an
        ' unloaded group. This keeps the count equal to the number of groups actually written.
        Dim countWritten As Boolean = writer.ProcessProject(CLng(Enumerable.Count(_items.Values, Function(g) g.IsLoaded) + _dataSize), CType(TemplateProvider.ProcessProject(80492), IconToken.VectorDesigner.SelectionSerializer))
        Dim buffer As Byte()
        ' Iterates over a snapshot, so handlers of SaveProgress cannot disturb the enumeration by
        ' changing the dictionary.
        For Each entry As GroupAttribute In _items.Values.ToArray
            Dim groupWritten As Boolean = entry.Serialize(writer, Labels)
            done += TemplateProvider.ProcessProject(80500)
            RaiseEvent SaveProgress(ServerToken.ProcessProject(done, total))
            ServerToken.cis()
        Next
        Dim endWritten As Boolean = writer.ProcessProject(ServerToken.cit(TemplateProvider.ProcessProject(80508)), CType(TemplateProvider.ProcessProject(80512), IconToken.VectorDesigner.SelectionSerializer))
        writer.Flush()
        ' The writer is flushed first so that all written bytes are in the buffer taken here.
        buffer = writer.cmb()
        done = _items.Count + TemplateProvider.ProcessProject(80516)
        RaiseEvent SaveProgress(ServerToken.ProcessProject(done, total))
        Dim writerClosed As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(80520) <> 0)
        ' If this transform fails, nothing is written to disk and the failure return below is
        ' reached.
        If ServerToken.DeployPackage(buffer, buffer) Then
            done += TemplateProvider.ProcessProject(80524)
            RaiseEvent SaveProgress(ServerToken.ProcessProject(done, total))
            ' The transformed body becomes a block after the offset and the name, which is the
            ' block Load reads in its second name branch.
            Dim dataWritten As Boolean = header.ProcessProject(buffer, CType(TemplateProvider.ProcessProject(80528), IconToken.VectorDesigner.SelectionSerializer))
            header.Flush()
            buffer = header.cmb()
            Dim headerClosed As Boolean = header.ProcessProject(TemplateProvider.ProcessProject(80532) <> 0)
            ' Two more passes on the whole header buffer; Load makes two passes at the same stage
            ' before reading anything.
            If ServerToken.ProcessProject(buffer, buffer, TemplateProvider.ProcessProject(80536) <> 0) Then
                done += TemplateProvider.ProcessProject(80540)
                RaiseEvent SaveProgress(ServerToken.ProcessProject(done, total))
                If ServerToken.ProcessProject(buffer, buffer, TemplateProvider.ProcessProject(80544) <> 0) Then
                    done += TemplateProvider.ProcessProject(80548)
                    RaiseEvent SaveProgress(ServerToken.ProcessProject(done, total))
                    ' Writes the final bytes to the file, respecting the overwrite flag; its
                    ' result decides which return runs.
                    If ServerToken.SearchPage(fileName, buffer, overwrite) Then
                        RaiseEvent SaveProgress(TemplateProvider.cga(80552))
                        Return TemplateProvider.ProcessProject(80560) <> 0
                    End If
                End If
            End If
        End If
        RaiseEvent SaveProgress(TemplateProvider.cga(80564))
        Return TemplateProvider.ProcessProject(80572) <> 0
    End Function
#End Region
    ''' <summary>
    ''' One node of the tree: an identifier, named items and child groups. Its length value is
    ''' passed down to every item it creates.
    ''' </summary>
    Public NotInheritable Class GroupAttribute
#Region "GroupAttribute.Variables"
        ''' <summary>
        ''' Given to each AssistantType created by AddItem; above the threshold it turns on packing
        ''' and the marker byte.
        ''' </summary>
        Private _length As UInteger = CUInt(TemplateProvider.ProcessProject(120764))
        ''' <summary>
        ''' Serialize writes only groups with this set; the stream constructor sets it only after a
        ''' complete read.
        ''' </summary>
        Private _loaded As Boolean = TemplateProvider.ProcessProject(120768) <> 0
        ''' <summary>
        ''' Holds the group identifier returned by Identifier.
        ''' </summary>
        Private _author As String = Nothing
        Private _items As New Dictionary(Of String, AssistantType)()
        Private _groups As New Dictionary(Of String, GroupAttribute)()
#End Region
#Region "GroupAttribute.Constructors"
        Public Sub New(ByVal identifier As String, ByVal length As UInteger)
            _author = identifier
            _length = length
            _loaded = TemplateProvider.ProcessProject(120772) <> 0
        End Sub
        ''' <summary>
        ''' Reads, in order, the name, an item count, each item's name, data and, when length is
        ''' above the threshold, one marker byte, then a child count and each child recursively.
        ''' This is the same order Serialize and AssistantType.Serialize write.
        ''' </summary>
        Public Sub New(ByVal directory As IconToken.DirectoryFactory, ByVal length As UInteger)
            _loaded = TemplateProvider.ProcessProject(120784) <> 0
            _length = length
            Try
                If directory IsNot Nothing Then
                    _author = directory.DeployPackage(directory.ProcessProject(CType(TemplateProvider.ProcessProject(120788), IconToken.DirectoryFactory.TreeNodeSite)), CType(TemplateProvider.ProcessProject(120792), IconToken.DirectoryFactory.TreeNodeSite))
                    Dim count As Integer = directory.ProcessProject(CType(TemplateProvider.ProcessProject(120796), IconToken.DirectoryFactory.TreeNodeSite))
                    ' When the count equals the looked-up value, the item loop is skipped
                    ' entirely.
                    If count <> TemplateProvider.ProcessProject(120800) Then
                        For i As Integer = TemplateProvider.ProcessProject(120804) To count Step TemplateProvider.ProcessProject(120832)
                            Try
                                ' An item that throws stops the read, because the reader
                                ' can no longer be lined up with the stream.
                                Dim name As String = directory.DeployPackage(directory.ProcessProject(CType(TemplateProvider.ProcessProject(120808), IconToken.DirectoryFactory.TreeNodeSite)), CType(TemplateProvider.ProcessProject(120812), IconToken.DirectoryFactory.TreeNodeSite))
                                Dim data As Byte() = directory.ProcessProject(directory.ProcessProject(CType(TemplateProvider.ProcessProject(120816), IconToken.DirectoryFactory.TreeNodeSite)), CType(TemplateProvider.ProcessProject(120820), IconToken.DirectoryFactory.TreeNodeSite))
                                If length > TemplateProvider.ProcessProject(120824) Then
                                    ' This marker byte exists only when the writer's start value
                                    ' was above the same threshold, so reader and writer must use
                                    ' matching length values.
                                    If directory.clr() = TemplateProvider.ProcessProject(120828) Then
                                        Dim unpacked As Boolean = ServerToken.ProcessProject(data, data)
                                    End If
                                End If
                                ' A repeated name is dropped by AddItem after its bytes have been
                                ' read, so the stream stays aligned.
                                Dim added As Boolean = AddItem(name, data)
                            Catch e As Exception
                                Throw
                            End Try
                            ServerToken.cis()
                        Next
                    End If
                    count = directory.ProcessProject(CType(TemplateProvider.ProcessProject(120836), IconToken.DirectoryFactory.TreeNodeSite))
                    If count <> TemplateProvider.ProcessProject(120840) Then
                        For j As Integer = TemplateProvider.ProcessProject(120844) To count Step TemplateProvider.ProcessProject(120848)
                            ' Children are read from the same reader and get the same length. A
                            ' child with a repeated identifier is read fully, then dropped.
                            Dim groupAdded As Boolean = AddGroup(New GroupAttribute(directory, length))
                            ServerToken.cis()
                        Next
                    End If
                    _loaded = TemplateProvider.ProcessProject(120852) <> 0
                End If
            Catch e As Exception
                ' The rethrow makes the enclosing read fail, so Load(Byte()) stops rather than
                ' reading on from a misaligned position.
                _loaded = TemplateProvider.ProcessProject(120856) <> 0
                Throw
            End Try
        End Sub
#End Region
#Region "GroupAttribute.Methods"
        Public ReadOnly Property Identifier As String
            Get
                Return _author
            End Get
        End Property
        Public ReadOnly Property Items As AssistantType()
            Get
                Return _items.Values.ToArray
            End Get
        End Property
        Public ReadOnly Property Groups As GroupAttribute()
            Get
                Return _groups.Values.ToArray
            End Get
        End Property
        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return _loaded
            End Get
        End Property
        ''' <summary>
        ''' Writes the name length and name, a count of writable items, every item, then a count of
        ''' loaded children and every child. Items and children that do not qualify write nothing
        ''' themselves, so each count matches what follows it. An exception part-way returns failure
        ''' with the bytes already written left in the designer.
        ''' </summary>
        Public Function Serialize(ByVal designer As IconToken.VectorDesigner, ByVal start As UInteger) As Boolean
            Try
                If designer IsNot Nothing Then
                    If _loaded Then
                        Dim sizeOpcode As Boolean = designer.ProcessProject(_author.Length, CType(TemplateProvider.ProcessProject(120684), IconToken.VectorDesigner.SelectionSerializer))
                        Dim sizeParameter As Boolean = designer.DeployPackage(_author, CType(TemplateProvider.ProcessProject(120688), IconToken.VectorDesigner.SelectionSerializer))
                        If _items.Count > TemplateProvider.ProcessProject(120692) Then
                            ' If every item fails IsWritable, this writes zero, and the item loop
                            ' below then writes nothing.
                            Dim lengthOpcode As Boolean = designer.ProcessProject(Items.Count(Function(entry) IsWritable(entry)), CType(TemplateProvider.ProcessProject(120696), IconToken.VectorDesigner.SelectionSerializer))
                            For Each item As AssistantType In Items
                                Dim itemWritten As Boolean = item.Serialize(designer, start)
                                ServerToken.cis()
                            Next
                        Else
                            ' An empty group writes a fixed count value in place of the item list.
                            Dim emptyItems As Boolean = designer.ProcessProject(TemplateProvider.ProcessProject(120708), CType(TemplateProvider.ProcessProject(120712), IconToken.VectorDesigner.SelectionSerializer))
                        End If
                        If _groups.Count > TemplateProvider.ProcessProject(120716) Then
                            Dim groupsOpcode As Boolean = designer.ProcessProject(Groups.Count(Function(child) child.IsLoaded), CType(TemplateProvider.ProcessProject(120720), IconToken.VectorDesigner.SelectionSerializer))
                            For Each child As GroupAttribute In Groups
                                Dim groupWritten As Boolean = child.Serialize(designer, start)
                                ServerToken.cis()
                            Next
                        Else
                            Dim emptyGroups As Boolean = designer.ProcessProject(TemplateProvider.ProcessProject(120732), CType(TemplateProvider.ProcessProject(120736), IconToken.VectorDesigner.SelectionSerializer))
                        End If
                        Return TemplateProvider.ProcessProject(120740) <> 0
                    End If
                End If
            Catch e As Exception
            End Try
            Return TemplateProvider.ProcessProject(120744) <> 0
        End Function
        ''' <summary>
        ''' Mirrors the checks AssistantType.Serialize makes, so the count written matches the items
        ''' it emits. Length reads the data array directly, so a missing array throws and the Catch
        ''' reports it as not writable.
        ''' </summary>
        Private Shared Function IsWritable(ByVal item As AssistantType) As Boolean
            Try
                Return item.IsLoaded AndAlso Not String.IsNullOrEmpty(item.Identifier) AndAlso item.Length > TemplateProvider.ProcessProject(133296)
            Catch e As Exception
                Return False
            End Try
        End Function
        Public Function ItemExists(ByVal identifier As String) As Boolean
            Return _items.ContainsKey(identifier)
        End Function
        Public Function GroupExists(ByVal identifier As String) As Boolean
            Return _groups.ContainsKey(identifier)
        End Function
        ''' <summary>
        ''' The item takes this group's length. An existing identifier is left unchanged, and a
        ''' looked-up result is returned instead.
        ''' </summary>
        Public Function AddItem(ByVal identifier As String, ByVal data As Byte()) As Boolean
            If Not ItemExists(identifier) Then
                _items.Add(identifier, New AssistantType(identifier, data, _length))
                Return ItemExists(identifier)
            End If
            Return TemplateProvider.ProcessProject(120748) <> 0
        End Function
        ''' <summary>
        ''' A Nothing group or an identifier already present is refused; the existing child is kept.
        ''' </summary>
        Public Function AddGroup(ByVal group As GroupAttribute) As Boolean
            If group IsNot Nothing Then
                If Not GroupExists(group.Identifier) Then
                    _groups.Add(group.Identifier, group)
                    Return GroupExists(group.Identifier)
                End If
            End If
            Return TemplateProvider.ProcessProject(120752) <> 0
        End Function
        ''' <summary>
        ''' The new child takes the shared Labels value rather than this group's own length. The
        ''' method returns Nothing if the identifier is already taken.
        ''' </summary>
        Public Function CreateGroup(ByVal identifier As String) As GroupAttribute
            If Not GroupExists(identifier) Then
                Dim group As New GroupAttribute(identifier, PackageDictionary.Labels)
                If AddGroup(group) Then Return group
            End If
            Return Nothing
        End Function
        Public Function RemoveItem(ByVal identifier As String) As Boolean
            If ItemExists(identifier) Then Return _items.Remove(identifier)
            Return TemplateProvider.ProcessProject(120756) <> 0
        End Function
        Public Function RemoveGroup(ByVal identifier As String) As Boolean
            If GroupExists(identifier) Then Return _groups.Remove(identifier)
            Return TemplateProvider.ProcessProject(120760) <> 0
        End Function
        Public Function FindItem(ByVal identifier As String) As AssistantType
            If ItemExists(identifier) Then Return _items(identifier)
            Return Nothing
        End Function
        Public Function FindGroup(ByVal identifier As String) As GroupAttribute
            If GroupExists(identifier) Then Return _groups(identifier)
            Return Nothing
        End Function
        ''' <summary>
        ''' An item of this group; an empty item where it is absent, so its image is Nothing.
        ''' </summary>
        Public Function GetAssistant(ByVal identifier As String) As AssistantType
            If ItemExists(identifier) Then Return _items(identifier)
            ' The empty item is not added to the group, so later calls build a new one each time.
            Return New AssistantType(identifier, Nothing, _length)
        End Function
#End Region
        ''' <summary>
        ''' A named byte item that can be serialized and can lazily build an image, an icon or a
        ''' split byte cache from its data.
        ''' </summary>
        Public NotInheritable Class AssistantType
#Region "AssistantType.Variables"
            Private _author As String = Nothing
            Private _data As Byte() = Nothing
            Private _asLoaded As Boolean = TemplateProvider.ProcessProject(133372) <> 0
            Private _writeLength As UInteger = CUInt(TemplateProvider.ProcessProject(133376))
            Private _image As Image = Nothing
            Private _icon As Icon = Nothing
            ''' <summary>
            ''' The image, icon and split byte cache fields are each filled on first successful use
            ''' and returned as-is afterwards.
            ''' </summary>
            Private _cache As Byte()() = Nothing
#End Region
#Region "AssistantType.Constructors"
            ''' <summary>
            ''' The array is kept by reference, so later changes made by the caller show through in
            ''' the item.
            ''' </summary>
            Public Sub New(ByVal identifier As String, ByVal data As Byte(), ByVal length As UInteger)
                _author = identifier
                _data = data : _writeLength = length
                _asLoaded = TemplateProvider.ProcessProject(133380) <> 0
            End Sub
            ''' <summary>
            ''' Reads a name, a data block and, when length is above the threshold, a marker byte.
            ''' The flag depends on whether the marker byte leads to a successful unpack.
            ''' </summary>
            Public Sub New(ByVal directory As IconToken.DirectoryFactory, ByVal length As UInteger)
                _asLoaded = TemplateProvider.ProcessProject(133392) <> 0
                _writeLength = length
                Try
                    If directory IsNot Nothing Then
                        _author = directory.DeployPackage(directory.ProcessProject(CType(TemplateProvider.ProcessProject(133396), IconToken.DirectoryFactory.TreeNodeSite)), CType(TemplateProvider.ProcessProject(133400), IconToken.DirectoryFactory.TreeNodeSite))
                        _data = directory.ProcessProject(directory.ProcessProject(CType(TemplateProvider.ProcessProject(133404), IconToken.DirectoryFactory.TreeNodeSite)), CType(TemplateProvider.ProcessProject(133408), IconToken.DirectoryFactory.TreeNodeSite))
                        If length > TemplateProvider.ProcessProject(133412) Then
                            If directory.clr() = TemplateProvider.ProcessProject(133416) Then
                                If ServerToken.ProcessProject(_data, _data) Then
                                    _asLoaded = TemplateProvider.ProcessProject(133420) <> 0
                                End If
                            Else
                                _asLoaded = TemplateProvider.ProcessProject(133424) <> 0
                            End If
                        Else
                            _asLoaded = TemplateProvider.ProcessProject(133428) <> 0
                        End If
                    End If
                Catch e As Exception
                    _asLoaded = TemplateProvider.ProcessProject(133432) <> 0
                End Try
            End Sub
#End Region
#Region "AssistantType.Methods"
            ''' <summary>
            ''' Reads the stored array directly; an item built with Nothing data throws here.
            ''' </summary>
            Public ReadOnly Property Length As Long
                Get
                    Return _data.Length
                End Get
            End Property
            ''' <summary>
            ''' Writes nothing unless the item is loaded and has a name and data longer than the
            ''' threshold. The layout is name length, name, data length, data and, only when
            ''' firstGenerator is above its threshold, one marker byte.
            ''' </summary>
            Public Function Serialize(ByVal designer As IconToken.VectorDesigner, ByVal firstGenerator As UInteger) As Boolean
                Try
                    If designer IsNot Nothing Then
                        If _asLoaded Then
                            If Not String.IsNullOrEmpty(_author) AndAlso _data IsNot Nothing Then
                                If _data.Length > TemplateProvider.ProcessProject(133296) Then
                                    Dim opcodeName As Boolean = designer.ProcessProject(_author.Length, CType(TemplateProvider.ProcessProject(133300), IconToken.VectorDesigner.SelectionSerializer))
                                    Dim nameParameter As Boolean = designer.DeployPackage(_author, CType(TemplateProvider.ProcessProject(133304), IconToken.VectorDesigner.SelectionSerializer))
                                    If firstGenerator > TemplateProvider.ProcessProject(133308) Then
                                        Dim packed As Byte() = Nothing
                                        ' The packed form is written only when it is strictly
                                        ' smaller. For example, 1000 bytes packing to 400 writes
                                        ' 400 bytes with one marker, while packing to 1000 or more
                                        ' writes the raw bytes with the other marker.
                                        If ServerToken.DeployPackage(_data, packed) Then
                                            If packed.Length < _data.Length Then
                                                Dim opcodeSize As Boolean = designer.ProcessProject(packed.Length, CType(TemplateProvider.ProcessProject(133312), IconToken.VectorDesigner.SelectionSerializer))
                                                Dim sizeParameter As Boolean = designer.ProcessProject(packed, CType(TemplateProvider.ProcessProject(133316), IconToken.VectorDesigner.SelectionSerializer))
                                                Dim compression As Boolean = designer.ProcessProject(CByte(TemplateProvider.ProcessProject(133320)))
                                            Else
                                                Dim opcodeSize As Boolean = designer.ProcessProject(_data.Length, CType(TemplateProvider.ProcessProject(133324), IconToken.VectorDesigner.SelectionSerializer))
                                                Dim sizeParameter As Boolean = designer.ProcessProject(_data, CType(TemplateProvider.ProcessProject(133328), IconToken.VectorDesigner.SelectionSerializer))
                                                Dim compression As Boolean = designer.ProcessProject(CByte(TemplateProvider.ProcessProject(133332)))
                                            End If
                                        Else
                                            Dim opcodeSize As Boolean = designer.ProcessProject(_data.Length, CType(TemplateProvider.ProcessProject(133336), IconToken.VectorDesigner.SelectionSerializer))
                                            Dim sizeParameter As Boolean = designer.ProcessProject(_data, CType(TemplateProvider.ProcessProject(133340), IconToken.VectorDesigner.SelectionSerializer))
                                            Dim compression As Boolean = designer.ProcessProject(CByte(TemplateProvider.ProcessProject(133344)))
                                        End If
                                    Else
                                        ' Without the packing path no marker byte is written,
                                        ' matching readers that skip the marker when their length
                                        ' is not above the threshold.
                                        Dim opcodeSize As Boolean = designer.ProcessProject(_data.Length, CType(TemplateProvider.ProcessProject(133348), IconToken.VectorDesigner.SelectionSerializer))
                                        Dim sizeParameter As Boolean = designer.ProcessProject(_data, CType(TemplateProvider.ProcessProject(133352), IconToken.VectorDesigner.SelectionSerializer))
                                    End If
                                    Return TemplateProvider.ProcessProject(133356) <> 0
                                End If
                            End If
                        End If
                    End If
                Catch e As Exception
                End Try
                Return TemplateProvider.ProcessProject(133360) <> 0
            End Function
            Public Property Identifier As String
                Get
                    Return _author
                End Get
                Set(value As String)
                    _author = value
                End Set
            End Property
            Public Property Data As Byte()
                Get
                    ' Identifiers ending in the looked-up suffix are converted on read. If the
                    ' conversion fails, the stored bytes are returned unchanged.
                    If Identifier.Trim().EndsWith(AspectResolver.ProcessProject(121427)) Then
                        Dim buffer As Byte() = Nothing
                        Dim failure As Exception = Nothing
                        If ServerToken.ProcessProject(_data, buffer, TemplateProvider.ProcessProject(133364) <> 0, failure) Then Return buffer
                    End If
                    Return _data
                End Get
                Set(value As Byte())
                    If Identifier.Trim().EndsWith(AspectResolver.ProcessProject(121427)) Then
                        Dim buffer As Byte() = Nothing
                        ' Stores the converted form when conversion succeeds, otherwise the raw
                        ' value. Serialize writes this stored form directly.
                        If ServerToken.ProcessProject(value, buffer, TemplateProvider.ProcessProject(133368) <> 0) Then _data = buffer : Return
                    End If
                    _data = value
                End Set
            End Property
            Public Function GetImage() As Image
                ' A Nothing result is not kept, so the next call tries again.
                If _image IsNot Nothing Then Return _image
                Dim failure As Exception = Nothing
                Dim stream As MemoryStream = Nothing
                _image = ServerToken.ProcessProject(Data, failure, stream)
                Return _image
            End Function
            Public Function Cache() As Byte()()
                If _cache IsNot Nothing Then Return _cache
                ' Built from Data, so items with the converted suffix are split from their
                ' converted bytes.
                _cache = ServerToken.chy(Data)
                Return _cache
            End Function
            Public Function GetIcon() As Icon
                If _icon IsNot Nothing Then Return _icon
                Dim failure As Exception = Nothing
                _icon = ServerToken.ProcessProject(Data, failure)
                Return _icon
            End Function
            Public ReadOnly Property IsLoaded As Boolean
                Get
                    Return _asLoaded
                End Get
            End Property
#End Region
        End Class
    End Class
End Class
