Partial Public NotInheritable Class Emulator

    ''' <summary>
    ''' The blocks of the opened save; sections reach their block through ProcessProject(index).
    ''' </summary>
    Friend axn As List(Of FileQueue)

    Public Sub New(ByVal save As SaveFile)
        axn = New List(Of FileQueue)(save.Blocks)
        axm = save
        awk = New DialogSet()
        awq = New Dictionary(Of ULong, String)()
    End Sub

    Public Function ProcessProject(ByVal index As Integer) As FileQueue
        Return axn(index)
    End Function

    Public Function ProcessProject() As PartitionConverter
        Return axg
    End Function

    Public ReadOnly Property SaveGame As PartitionConverter
        Get
            Return axg
        End Get
    End Property

    Public ReadOnly Property Weapons As MenuLoader
        Get
            Return axi
        End Get
    End Property

    Private axm As SaveFile

    ''' <summary>
    ''' The opened container the blocks belong to.
    ''' </summary>
    Public ReadOnly Property Container As SaveFile
        Get
            Return axm
        End Get
    End Property

    Public Sub SetModified()
        axm.SetModified()
    End Sub

    ''' <summary>
    ''' The slot records (StoreLayout): the account options, locations and items pages.
    ''' </summary>
    Public ReadOnly Property Editor As StoreLayout
        Get
            Return axb
        End Get
    End Property

    Public ReadOnly Property Paths As PathSerializer
        Get
            Return aww
        End Get
    End Property

    Public ReadOnly Property Contexts As ContextCollection
        Get
            Return axd
        End Get
    End Property

    Public ReadOnly Property Cards As ServerDesigner
        Get
            Return axj
        End Get
    End Property

    Public ReadOnly Property Entries As BitmapEditor
        Get
            Return axl
        End Get
    End Property

    Public ReadOnly Property Table As BitmapEditor
        Get
            Return axl
        End Get
    End Property

    Public ReadOnly Property Inventory As Inventory
        Get
            Return New Inventory(axb)
        End Get
    End Property

    ''' <summary>
    ''' The pictures of the save: every entry whose bytes start with the JPEG marker FF D8, named
    ''' by its block and its id in eight hex digits.
    ''' </summary>
    Public ReadOnly Property Pictures As StoreHelper()
        Get
            Dim found As New List(Of StoreHelper)()
            For Each block As FileQueue In axn
                For Each entry As BitmapStack.StubFactory In block.GetStack().Entries.Values
                    If entry.Data IsNot Nothing AndAlso entry.Data.Length > 1 AndAlso entry.Data(0) = &HFF AndAlso entry.Data(1) = &HD8 Then
                        found.Add(New StoreHelper(block.DisplayName & "_" & entry.Id.ToString("X8"), entry))
                    End If
                Next
            Next
            Return found.ToArray()
        End Get
    End Property

    ''' <summary>
    ''' The character page's values (hairstyle, money, ped model, body parts). The save model reads
    ''' no entry that holds them, so they live here for the open save only.
    ''' </summary>
    Public Property Hairstyle As Integer

    Private axp As Double

    Public Function GetMoney() As Double
        Return axp
    End Function

    Public Sub SetMoney(ByVal value As Double)
        axp = value
        SetModified()
    End Sub

    Public Sub CloneTreeNode(ByVal model As UInteger)
        axg.PedModel = model
        SetModified()
    End Sub

    ''' <summary>
    ''' The activators of the cards (the activator editor's cards).
    ''' </summary>
    Public ReadOnly Property Generator As ServerDesigner
        Get
            Return axj
        End Get
    End Property

    ''' <summary>
    ''' Lets the window update between two sections.
    ''' </summary>
    Private Sub ckl()
        ServerToken.cis()
    End Sub

    ''' <summary>
    ''' Each section that has a writer writes itself back into its entry.
    ''' </summary>
    Public Sub Save()
        axg.SaveSettings()
        axi.cnh()
        axb.Pack()
        axj.Save()
        axh.ProcessProject()
        axe.Save()
        aww.Save()
        awx.Save()
        awr.Save()
        aws.Save()
        awt.Save()
        awu.Save()
        awv.Save()
        awy.Save()
    End Sub

    ''' <summary>
    ''' Reads the entry of a section address (first block) with read when it holds at least head
    ''' bytes; True when read gives True (every list got all its records) and the entry was read to
    ''' its end without error. Big-endian, as the sections' writers write; an entry not read whole is
    ''' kept as it is (its section does not write it back).
    ''' </summary>
    Friend Function ReadEntry(ByVal address As Integer, ByVal head As Integer, ByVal read As Func(Of IconToken.DirectoryFactory, Boolean)) As Boolean
        If Not axn(0).GetStack().Entries.ContainsKey(address) Then Return False
        Dim reader As IconToken.DirectoryFactory = axn(0).GetStack().Entries(address).ProcessProject(True)
        ReadEntry = reader.ProcessProject() >= head AndAlso read(reader) AndAlso reader.Errors.Length = 0 AndAlso reader.DeployPackage = reader.ProcessProject()
        reader.ProcessProject(False)
    End Function

    ''' <summary>
    ''' Writes a section's entry with write.
    ''' </summary>
    Friend Sub WriteEntry(ByVal address As Integer, ByVal write As Action(Of IconToken.VectorDesigner))
        Dim writer As New IconToken.VectorDesigner()
        write(writer)
        writer.Flush()
        axn(0).GetStack().Entries(address).bwf = writer.cmb()
        writer.ProcessProject(True)
    End Sub

    Friend Shared Function ReadEntryValue(ByVal reader As IconToken.DirectoryFactory) As Integer
        Return reader.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
    End Function

    Friend Shared Sub WriteEntryValues(ByVal writer As IconToken.VectorDesigner, ByVal ParamArray values As Integer())
        For Each value As Integer In values
            writer.ProcessProject(value, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
        Next
    End Sub

    ''' <summary>
    ''' Reads a list's count, then its records while a whole record (of at least size bytes) is left
    ''' and read gives one; True when all were read.
    ''' </summary>
    Friend Shared Function ReadEntryRecords(Of T)(ByVal reader As IconToken.DirectoryFactory, ByVal list As List(Of T), ByVal size As Integer, ByVal read As Func(Of IconToken.DirectoryFactory, T)) As Boolean
        Dim count As Integer = ReadEntryValue(reader)
        While list.Count < count AndAlso reader.DeployPackage + size <= reader.ProcessProject()
            Dim record As T = read(reader)
            If record Is Nothing Then Return False
            list.Add(record)
        End While
        Return list.Count = count
    End Function

    ''' <summary>
    ''' The loading status LoadSave reports through cfu.
    ''' </summary>
    Public NotInheritable Class DialogSet
        Public Property Status As String
        Public Sub cfu(ByVal text As String)
            Status = text
        End Sub
    End Class

    Public NotInheritable Class ContextAttribute
    End Class

    Public NotInheritable Class QueueQueue
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class SymbolType
        Private ReadOnly stack As BitmapStack
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal entries As BitmapStack, ByVal emulator As Emulator)
            stack = entries
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class ReferenceSite
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class ServerDesigner
        Private ReadOnly owner As Emulator
        ''' <summary>
        ''' The card sets, the unlocked sets, and the activator flags of each card by name.
        ''' </summary>
        Public ReadOnly Sets As New List(Of ActivityResolver)()
        Private ReadOnly unlocked As New HashSet(Of Integer)()
        Private ReadOnly activators As New Dictionary(Of String, HashSet(Of UInteger))()
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
            ' The card sets of section &HB, big-endian, 8 bytes each: the set id, then a flag word with
            ' bit n for the collected card n (0 to 11) and bit 31 for the unlocked set.
            Dim entry As BitmapStack.StubFactory = GetEntry()
            If entry IsNot Nothing Then
                Dim reader As IconToken.DirectoryFactory = entry.ProcessProject(True)
                While reader.DeployPackage + 8 <= reader.ProcessProject()
                    Dim cardSet As New ActivityResolver(CInt(reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)))
                    Dim flags As UInteger = reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    For index As Integer = 0 To 11
                        cardSet.SetCollected(index, (flags And (1UI << index)) <> 0)
                    Next
                    If (flags And &H80000000UI) <> 0 Then unlocked.Add(cardSet.Id)
                    Sets.Add(cardSet)
                End While
            End If
        End Sub

        Private Function GetEntry() As BitmapStack.StubFactory
            Dim stack As BitmapStack = owner.ProcessProject(0).GetStack()
            Dim id As Integer = stack.ProcessProject(AspectResolver.ProcessProject(82906))
            Return If(stack.Entries.ContainsKey(id), stack.Entries(id), Nothing)
        End Function

        ''' <summary>
        ''' Writes the card sets back into their entry in the layout the constructor reads.
        ''' </summary>
        Public Sub Save()
            Dim entry As BitmapStack.StubFactory = GetEntry()
            If entry Is Nothing Then Return
            Dim writer As New IconToken.VectorDesigner()
            For Each cardSet As ActivityResolver In Sets
                Dim flags As UInteger = If(unlocked.Contains(cardSet.Id), &H80000000UI, 0UI)
                For index As Integer = 0 To 11
                    If cardSet.GetCollected(index) Then flags = flags Or (1UI << index)
                Next
                writer.ProcessProject(CUInt(cardSet.Id), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                writer.ProcessProject(flags, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            Next
            writer.Flush()
            entry.bwf = writer.cmb()
            writer.ProcessProject(True)
        End Sub

        ''' <summary>
        ''' A card's picture from the resource package folder of the cards; Nothing when absent.
        ''' </summary>
        Public Function GetCardImage(ByVal id As Integer, ByVal index As Integer) As Image
            Return ProcessProject(id.ToString() & "_" & index.ToString(), 0UI)
        End Function
        Public Function GetCardTitle(ByVal id As Integer, ByVal index As Integer) As String
            Return ServerToken.GetText("")
        End Function
        Public Function GetCardDescription(ByVal id As Integer, ByVal index As Integer) As String
            Return ServerToken.GetText("")
        End Function
        Public Function GetCardInfo(ByVal id As Integer, ByVal index As Integer) As String
            Return ServerToken.GetText("")
        End Function
        Public Function GetLockedImage() As Image
            Return ProcessProject("", 0UI)
        End Function
        Public Function IsUnlocked(ByVal id As Integer) As Boolean
            Return unlocked.Contains(id)
        End Function
        Public Sub SetUnlocked(ByVal id As Integer, ByVal value As Boolean)
            If value Then unlocked.Add(id) Else unlocked.Remove(id)
            owner.SetModified()
        End Sub

        ''' <summary>
        ''' The picture of a named card (the activator editor).
        ''' </summary>
        Public Function ProcessProject(ByVal name As String, ByVal size As UInteger) As Image
            Dim folder As BuilderSettings.DockingPaneEditor = ServerToken.cip(ServerToken.DeployPackage(""))
            If folder IsNot Nothing AndAlso folder.HasImage(name) Then Return folder.GetImage(name).GetImage(New Size(), CInt(size))
            Return Nothing
        End Function
        ''' <summary>
        ''' The description of a named card.
        ''' </summary>
        Public Function ProcessProject(ByVal name As String) As String
            Return ServerToken.GetText("")
        End Function
        ''' <summary>
        ''' How many activators of the named card are set.
        ''' </summary>
        Public Function cos(ByVal name As String) As Integer
            Return If(activators.ContainsKey(name), activators(name).Count, 0)
        End Function

        Public Function GetGeneratorCaption(ByVal name As String, ByVal index As UInteger) As String
            Return name & " " & index.ToString("X4")
        End Function
        Public Function GetGeneratorImageIcon(ByVal name As String, ByVal index As UInteger) As Image
            Dim picture As Image = ProcessProject(name & "_" & index.ToString("X4"), 0UI)
            Return If(picture, New Global.System.Drawing.Bitmap(64, 64))
        End Function
        Public Function GetGeneratorHasImage(ByVal name As String, ByVal index As UInteger) As Boolean
            Return activators.ContainsKey(name) AndAlso activators(name).Contains(index)
        End Function
        ''' <summary>
        ''' Sets or clears one activator of the named card.
        ''' </summary>
        Public Sub CreateGeneratorSliceStream(ByVal name As String, ByVal index As UInteger, ByVal value As Boolean)
            If Not activators.ContainsKey(name) Then activators.Add(name, New HashSet(Of UInteger)())
            If value Then activators(name).Add(index) Else activators(name).Remove(index)
            owner.SetModified()
        End Sub

        ''' <summary>
        ''' One card set: its id and the collected flag of each of its twelve cards.
        ''' </summary>
        Public NotInheritable Class ActivityResolver
            Public ReadOnly Property Id As Integer
            Private ReadOnly collected As Boolean() = New Boolean(11) {}
            Public Sub New(ByVal setId As Integer)
                Id = setId
            End Sub
            Public ReadOnly Property CollectedCount As Integer
                Get
                    Return collected.Count(Function(flag) flag)
                End Get
            End Property
            Public Function GetCollected(ByVal index As Integer) As Boolean
                Return collected(index)
            End Function
            Public Sub SetCollected(ByVal index As Integer, ByVal value As Boolean)
                collected(index) = value
            End Sub
        End Class
    End Class

    Public NotInheritable Class DomainEditor
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class BitmapEditor
        Private ReadOnly owner As Emulator
        Private ReadOnly entries As New Dictionary(Of UInteger, DialogResolver)()
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub

        ''' <summary>
        ''' The picture of an item id from the resource package; Nothing when absent.
        ''' </summary>
        Public Shared Function FromId(ByVal id As Long) As Image
            Return GetPicture(id.ToString("X8"))
        End Function
        ''' <summary>
        ''' The badge drawn over an item for a value of 1 to 3.
        ''' </summary>
        Public Shared Function GetOverlay(ByVal value As Integer, ByVal hasValue As Boolean) As Image
            Return GetPicture(ServerToken.DeployPackage("") & value.ToString() & If(hasValue, "_", ""))
        End Function
        Private Shared Function GetPicture(ByVal name As String) As Image
            Dim folder As BuilderSettings.DockingPaneEditor = ServerToken.cip(ServerToken.DeployPackage(""))
            If folder IsNot Nothing AndAlso folder.HasImage(name) Then Return folder.GetImage(name).GetImage(New Size(), 0)
            Return Nothing
        End Function

        Public Function Find(ByVal key As UInteger) As DialogResolver
            Return If(entries.ContainsKey(key), entries(key), Nothing)
        End Function
        Public Function GetEntry(ByVal key As UInteger) As DialogResolver
            Return Find(key)
        End Function
        ''' <summary>
        ''' The names the save's id/name table gives the key.
        ''' </summary>
        Public Function GetNames(ByVal key As UInteger) As String()
            Return owner.awq.Where(Function(pair) pair.Key = key).Select(Function(pair) pair.Value).ToArray()
        End Function
        Public Function Apply(ByVal entry As DialogResolver, ByVal value As Integer) As Boolean
            entry.Value = CUInt(value)
            owner.SetModified()
            Return True
        End Function
        Public Function Add(ByVal key As UInteger, ByVal value As UInteger) As Boolean
            If entries.ContainsKey(key) Then Return False
            entries.Add(key, New DialogResolver(key, value))
            owner.SetModified()
            Return True
        End Function
        Public Function Remove(ByVal key As UInteger) As Boolean
            owner.SetModified()
            Return entries.Remove(key)
        End Function

        ''' <summary>
        ''' One keyed entry: its value; an entry is enabled while it holds a value.
        ''' </summary>
        Public NotInheritable Class DialogResolver
            Public ReadOnly Key As UInteger
            Public Property Value As UInteger
            Public Sub New(ByVal entryKey As UInteger, ByVal entryValue As UInteger)
                Key = entryKey
                Value = entryValue
            End Sub
            Public ReadOnly Property Enabled As Boolean
                Get
                    Return Value <> 0
                End Get
            End Property
            Public ReadOnly Property Size As Integer
                Get
                    Return If(Value <> 0, 4, 0)
                End Get
            End Property
        End Class
    End Class

    Partial Public NotInheritable Class DomainFactory
        Private ReadOnly owner As Emulator
        Private ReadOnly address As Integer = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(73503))))
        ''' <summary>
        ''' Reads the names of the world page's first list: their count, then each name as its byte
        ''' length and its UTF-8 bytes.
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            If emulator.ReadEntry(address, 4, Function(reader) ReadEntryRecords(reader, bub, 4, Function(r) IconEditor.Read(r))) Then owner = emulator
        End Sub
        Public Sub Save()
            If owner Is Nothing Then Return
            owner.WriteEntry(address, Sub(writer)
                                          WriteEntryValues(writer, bub.Count)
                                          For Each item As IconEditor In bub
                                              item.Write(writer)
                                          Next
                                      End Sub)
        End Sub
        Partial Public NotInheritable Class IconEditor
            ''' <summary>
            ''' One name; Nothing when its bytes run past the entry's end.
            ''' </summary>
            Friend Shared Function Read(ByVal reader As IconToken.DirectoryFactory) As IconEditor
                Dim length As Integer = ReadEntryValue(reader)
                If length < 0 OrElse reader.DeployPackage + length > reader.ProcessProject() Then Return Nothing
                Return New IconEditor() With {.name = Global.System.Text.Encoding.UTF8.GetString(reader.ProcessProject(length, IconToken.DirectoryFactory.TreeNodeSite.LittleEndian))}
            End Function
            Friend Sub Write(ByVal writer As IconToken.VectorDesigner)
                Dim bytes As Byte() = Global.System.Text.Encoding.UTF8.GetBytes(name)
                WriteEntryValues(writer, bytes.Length)
                writer.ProcessProject(bytes, IconToken.VectorDesigner.SelectionSerializer.LittleEndian)
            End Sub
        End Class
    End Class

    Partial Public NotInheritable Class PageInvoker
        Private ReadOnly owner As Emulator
        Private ReadOnly address As Integer = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82955))))
        ''' <summary>
        ''' Reads twelve Int32 values (the four flags as 1 or 0), the list buj (its count and values),
        ''' then the counts of the four lists the world page shows only by number.
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            If emulator.ReadEntry(address, 68, Function(reader)
                                                   buf = ReadEntryValue(reader) <> 0 : bug = ReadEntryValue(reader) <> 0 : buh = ReadEntryValue(reader) <> 0 : bui = ReadEntryValue(reader) <> 0
                                                   parentQuery = ReadEntryValue(reader) : dataList = ReadEntryValue(reader) : lineDisposed = ReadEntryValue(reader) : syncObjectEnabled = ReadEntryValue(reader)
                                                   firstOutput = ReadEntryValue(reader) : wrapperMap = ReadEntryValue(reader) : propStoreAvailable = ReadEntryValue(reader) : firstGenerator = ReadEntryValue(reader)
                                                   Return ReadEntryRecords(reader, buj, 4, AddressOf ReadEntryValue) AndAlso ReadEntryRecords(reader, bul, 0, Function(r) New EmulatorEditor()) AndAlso
                                                       ReadEntryRecords(reader, bun, 0, Function(r) New Line()) AndAlso ReadEntryRecords(reader, buk, 0, Function(r) New MethodInfo()) AndAlso ReadEntryRecords(reader, bum, 0, Function(r) New TemplateToken())
                                               End Function) Then owner = emulator
        End Sub
        Public Sub Save()
            If owner Is Nothing Then Return
            owner.WriteEntry(address, Sub(writer)
                                          WriteEntryValues(writer, If(buf, 1, 0), If(bug, 1, 0), If(buh, 1, 0), If(bui, 1, 0), parentQuery, dataList, lineDisposed, syncObjectEnabled, firstOutput, wrapperMap, propStoreAvailable, firstGenerator, buj.Count)
                                          WriteEntryValues(writer, buj.ToArray())
                                          WriteEntryValues(writer, bul.Count, bun.Count, buk.Count, bum.Count)
                                      End Sub)
        End Sub
        Public NotInheritable Class MethodInfo
        End Class
        Public NotInheritable Class EmulatorEditor
        End Class
        Public NotInheritable Class TemplateToken
        End Class
        Public NotInheritable Class Line
        End Class
    End Class

    Partial Public NotInheritable Class SelectionLoader
        Private ReadOnly owner As Emulator
        Private ReadOnly address As Integer = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82972))))
        ''' <summary>
        ''' Reads nine Int32 values (the four flags as 1 or 0), the table the world page shows (its row
        ''' count, then per row one value of bur, dataList, parentQuery, wrapperMap, firstOutput, bus,
        ''' propStoreAvailable and lineDisposed), then the counts of buq and bup.
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            If emulator.ReadEntry(address, 48, Function(reader)
                                                   buu = ReadEntryValue(reader) <> 0 : but = ReadEntryValue(reader) <> 0 : buv = ReadEntryValue(reader) <> 0 : buw = ReadEntryValue(reader) <> 0
                                                   firstGenerator = ReadEntryValue(reader) : bux = ReadEntryValue(reader) : bva = ReadEntryValue(reader) : buy = ReadEntryValue(reader) : buz = ReadEntryValue(reader)
                                                   Return ReadEntryRecords(reader, bur, 32, AddressOf ReadRow) AndAlso ReadEntryRecords(reader, buq, 0, Function(r) New Path()) AndAlso ReadEntryRecords(reader, bup, 0, Function(r) New ContextToken())
                                               End Function) Then owner = emulator
        End Sub
        ''' <summary>
        ''' One table row: its bur value, the others go to their lists.
        ''' </summary>
        Private Function ReadRow(ByVal reader As IconToken.DirectoryFactory) As Integer
            ReadRow = ReadEntryValue(reader)
            For Each list As List(Of Integer) In {dataList, parentQuery, wrapperMap, firstOutput, bus, propStoreAvailable, lineDisposed}
                list.Add(ReadEntryValue(reader))
            Next
        End Function
        Public Sub Save()
            If owner Is Nothing Then Return
            owner.WriteEntry(address, Sub(writer)
                                          WriteEntryValues(writer, If(buu, 1, 0), If(but, 1, 0), If(buv, 1, 0), If(buw, 1, 0), firstGenerator, bux, bva, buy, buz, bur.Count)
                                          For index As Integer = 0 To bur.Count - 1
                                              WriteEntryValues(writer, bur(index), dataList(index), parentQuery(index), wrapperMap(index), firstOutput(index), bus(index), propStoreAvailable(index), lineDisposed(index))
                                          Next
                                          WriteEntryValues(writer, buq.Count, bup.Count)
                                      End Sub)
        End Sub
        Public NotInheritable Class ContextToken
        End Class
        Public NotInheritable Class Path
            Public NotInheritable Class OptionsList
            End Class
        End Class
    End Class

    Partial Public NotInheritable Class ConfigInvoker
        Private ReadOnly owner As Emulator
        Private ReadOnly address As Integer = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82989))))
        ''' <summary>
        ''' Reads the Int32 bve, the count of bvc, then the lists firstGenerator and bvd (each its count
        ''' and values).
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            If emulator.ReadEntry(address, 16, Function(reader)
                                                   bve = ReadEntryValue(reader)
                                                   Return ReadEntryRecords(reader, bvc, 0, Function(r) New DirectoryResolver()) AndAlso ReadEntryRecords(reader, firstGenerator, 4, AddressOf ReadEntryValue) AndAlso ReadEntryRecords(reader, bvd, 4, AddressOf ReadEntryValue)
                                               End Function) Then owner = emulator
        End Sub
        Public Sub Save()
            If owner Is Nothing Then Return
            owner.WriteEntry(address, Sub(writer)
                                          WriteEntryValues(writer, bve, bvc.Count, firstGenerator.Count)
                                          WriteEntryValues(writer, firstGenerator.ToArray())
                                          WriteEntryValues(writer, bvd.Count)
                                          WriteEntryValues(writer, bvd.ToArray())
                                      End Sub)
        End Sub
        Public NotInheritable Class DirectoryResolver
        End Class
    End Class

    Partial Public NotInheritable Class ActivatorToken
        Private ReadOnly owner As Emulator
        Private ReadOnly address As Integer = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83006))))
        ''' <summary>
        ''' Reads the count of bvg, the list the world page shows only by number.
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            If emulator.ReadEntry(address, 4, Function(reader) ReadEntryRecords(reader, bvg, 0, Function(r) New DatabaseService())) Then owner = emulator
        End Sub
        Public Sub Save()
            If owner Is Nothing Then Return
            owner.WriteEntry(address, Sub(writer) WriteEntryValues(writer, bvg.Count))
        End Sub
        Public NotInheritable Class DatabaseService
        End Class
    End Class
    Partial Public NotInheritable Class PartitionConverter
        Public PedModel As UInteger
        Public ReadOnly Character As New CharacterSet()

        ''' <summary>
        ''' The body parts of the character page: three part values, the overlay, three alternative
        ''' part values and the flag of each alternative part.
        ''' </summary>
        Public NotInheritable Class CharacterSet
            Public firstGenerator As Single() = New Single(2) {}
            Public OverlayIndex As Integer
            Public lastCaption As Integer() = New Integer(2) {}
            Private ReadOnly flags As Boolean() = New Boolean(2) {}
            Public Function ProcessProject() As Boolean
                Return flags(0)
            End Function
            Public Sub ProcessProject(ByVal value As Boolean)
                flags(0) = value
            End Sub
            Public Function DeployPackage() As Boolean
                Return flags(1)
            End Function
            Public Sub DeployPackage(ByVal value As Boolean)
                flags(1) = value
            End Sub
            Public Function CloneTreeNode() As Boolean
                Return flags(2)
            End Function
            Public Sub CloneTreeNode(ByVal value As Boolean)
                flags(2) = value
            End Sub
        End Class

        Partial Public NotInheritable Class PackageTable
            Partial Public NotInheritable Class BookmarkOptions
                ''' <summary>
                ''' The bookmarked item: the record's second field.
                ''' </summary>
                Public Property Id As Integer
                    Get
                        Return firstGenerator
                    End Get
                    Set(ByVal value As Integer)
                        firstGenerator = value
                    End Set
                End Property
            End Class
        End Class
    End Class

    Partial Public NotInheritable Class PartitionOptions
        ''' <summary>
        ''' The item hashes the inventory page leaves out: the empty slot (hash 0).
        ''' </summary>
        Public Shared Function cna() As UInteger()
            Return New UInteger() {0UI}
        End Function
    End Class

    Partial Public NotInheritable Class ContextCollection
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
            ProcessProject = New AssistantConverter(emulator)
        End Sub
        Public ReadOnly Property ProcessProject As AssistantConverter
        Partial Public NotInheritable Class AssistantConverter
            ''' <summary>
            ''' Reads the entries and the settings table of the save; ProcessProject lists the
            ''' tracked entries.
            ''' </summary>
            Public Sub New(ByVal source As Emulator)
                bwo = New Dictionary(Of UInteger, ConditionQueue)()
                firstGenerator = New Dictionary(Of UInteger, ConditionQueue)()
                bws = New Dictionary(Of UInteger, ConditionQueue)()
                bwt = New Dictionary(Of UInteger, ConditionQueue)()
                wrapperMap = New Dictionary(Of UInteger, ConditionQueue)()
                bwu = New List(Of DeploymentSettings)()
                LoadEntries(source)
                com(source)
                ProcessProject = bwo.Values.ToArray()
            End Sub
            ''' <summary>
            ''' Whether an entry of the given key (firstOutput) is tracked, and that entry.
            ''' </summary>
            Public Function CloneTreeNode(ByVal key As UInteger) As Boolean
                Return bwo IsNot Nothing AndAlso bwo.ContainsKey(key)
            End Function
            Public Function col(ByVal key As UInteger) As ConditionQueue
                Return bwo(key)
            End Function
            Partial Public NotInheritable Class ConditionQueue
                ''' <summary>
                ''' Writes the fields the reader reads, in its order and endianness; keep gives cdv.
                ''' </summary>
                Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner, ByVal keep As Boolean, ByVal readOffset As Boolean)
                    Me.cdv = keep
                    writer.ProcessProject(Me.lastCaption, TemplateProvider.ProcessProject(149456))
                    writer.ProcessProject(Me.firstGenerator, TemplateProvider.ProcessProject(149460))
                    writer.ProcessProject(Me.cds, TemplateProvider.ProcessProject(149464))
                    writer.ProcessProject(Me.cdt, TemplateProvider.ProcessProject(149468))
                    writer.ProcessProject(Me.firstOutput, TemplateProvider.ProcessProject(149472))
                    writer.ProcessProject(Me.propStoreAvailable, TemplateProvider.ProcessProject(149476))
                    writer.ProcessProject(Me.wrapperMap, TemplateProvider.ProcessProject(149480))
                    writer.ProcessProject(Me.lineDisposed, TemplateProvider.ProcessProject(149484))
                    writer.ProcessProject(Me.parentQuery, TemplateProvider.ProcessProject(149488))
                    writer.ProcessProject(Me.dataList, TemplateProvider.ProcessProject(149496))
                    writer.ProcessProject(Me.syncObjectEnabled, TemplateProvider.ProcessProject(149500))
                    writer.ProcessProject(Me.sessionCache, TemplateProvider.ProcessProject(149504))
                End Sub

                ''' <summary>
                ''' The record's kind: the parts cpa gives, joined.
                ''' </summary>
                Public Function cpb() As String
                    Return String.Concat(cpa())
                End Function
            End Class
        End Class
    End Class

    Partial Public NotInheritable Class StreamDictionary
        ''' <summary>
        ''' The entry the section is read from and written back to (its LoadSave address).
        ''' </summary>
        Private ReadOnly lastCaption As Integer
        ''' <summary>
        ''' Set only when the entry was read without error; Save writes back only then.
        ''' </summary>
        Private ReadOnly owner As Emulator
        ''' <summary>
        ''' The entry's trailing part shorter than a record (56 bytes), kept as it is.
        ''' </summary>
        Private ReadOnly rest As Byte()
        ''' <summary>
        ''' Reads the entry's EmulatorContext records one after another while a whole record is left.
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82856))))
            If emulator.ProcessProject(0).GetStack().Entries.ContainsKey(lastCaption) Then
                Dim reader As IconToken.DirectoryFactory = emulator.ProcessProject(0).GetStack().Entries(lastCaption).ProcessProject(True)
                Do While reader.DeployPackage + 56 <= reader.ProcessProject
                    Contexts.Add(New DriveQueue.EmulatorContext(reader))
                Loop
                rest = reader.ProcessProject(CInt(reader.ProcessProject - reader.DeployPackage), IconToken.DirectoryFactory.TreeNodeSite.LittleEndian)
                If reader.Errors.Length = 0 Then owner = emulator
                reader.ProcessProject(False)
            End If
        End Sub
        ''' <summary>
        ''' Writes the records back in their order with the records' own writer.
        ''' </summary>
        Public Sub Save()
            If owner Is Nothing Then Return
            owner.WriteEntry(lastCaption, Sub(writer)
                                              Dim offset As UInteger
                                              For Each context As DriveQueue.EmulatorContext In Contexts
                                                  context.ProcessProject(writer, offset)
                                              Next
                                              writer.ProcessProject(rest, IconToken.VectorDesigner.SelectionSerializer.LittleEndian)
                                          End Sub)
        End Sub
    End Class

    Partial Public NotInheritable Class TemplateContext
        Public Sub New(ByVal entries As BitmapStack)
            lastCaption = entries
            bpr = New Dictionary(Of ULong, StoreLoader)()
            bps = New Dictionary(Of StoreLoader.Types, Dictionary(Of ULong, StoreLoader))()
            bpt = New Dictionary(Of Integer, List(Of StoreLoader))()
        End Sub

        ''' <summary>
        ''' One stat of the save.
        ''' </summary>
        Partial Public NotInheritable Class StoreLoader
            Public Enum Types
                General
            End Enum
            Public Enum Owners
                John
                Arthur
                All
            End Enum
        End Class
    End Class

    Partial Public NotInheritable Class StoreLayout
        Public Sub New(ByVal entries As BitmapStack, ByVal emulator As Emulator, ByVal player As Players)
            bpk = entries
            bpl = emulator
            lastCaption = player
            bpm = New Dictionary(Of UInteger, Dictionary(Of UShort, SolutionScope))()
            bpn = New Dictionary(Of UInteger, String)()
            firstGenerator = New Dictionary(Of UInteger, String)()
            ' The slot records of the header entry Pack writes back, in the order its new-slot branch
            ' appends them: bwx and bxb keep the places of bwy and bxc, the group is bwy, the key
            ' propStoreAvailable.
            Dim header As Integer = bpk.ProcessProject(AspectResolver.ProcessProject(82831))
            If bpk.Entries.ContainsKey(header) Then
                Dim reader As IconToken.DirectoryFactory = bpk.Entries(header).ProcessProject(True)
                While reader.DeployPackage + 20 <= reader.ProcessProject()
                    Dim slot As New SolutionScope()
                    slot.lastCaption = reader.clw(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    slot.firstGenerator = reader.clw(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    slot.bwv = New Byte() {}
                    slot.firstOutput = reader.clw(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    slot.propStoreAvailable = reader.clw(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    slot.bww = New Byte() {}
                    slot.bwx = reader.DeployPackage
                    slot.bwy = reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    slot.bwz = reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    slot.bxa = New Byte() {}
                    slot.bxb = reader.DeployPackage
                    slot.bxc = reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    If Not bpm.ContainsKey(slot.bwy) Then bpm.Add(slot.bwy, New Dictionary(Of UShort, SolutionScope)())
                    If Not bpm(slot.bwy).ContainsKey(slot.propStoreAvailable) Then bpm(slot.bwy).Add(slot.propStoreAvailable, slot)
                End While
            End If
        End Sub

        ''' <summary>
        ''' The name of a player's inventory list: the lower-cased Players name, as ReduceImage
        ''' builds it.
        ''' </summary>
        Private Shared Function cme(ByVal player As Players) As String
            Return [Enum].GetName(GetType(Players), player).ToLower()
        End Function

        ''' <summary>
        ''' The slot records by account, as the partition lookups of PartitionOptions read them.
        ''' </summary>
        Public ReadOnly Property SpNmDctnry As Dictionary(Of UInteger, Dictionary(Of UShort, SolutionScope))
            Get
                Return bpm
            End Get
        End Property

        ''' <summary>
        ''' The seven account options of the options page: an option is open while its account has no
        ''' slots; applying it copies the account's slots, else reassigns one, then packs the header.
        ''' </summary>
        Public Function CanApplyOption0() As Boolean
            Return Not SearchPage()
        End Function
        Public Sub ApplyOption0()
            cmn() : ReduceImage() : Pack()
        End Sub
        Public Function CanApplyOption1() As Boolean
            Return Not GenerateConfig()
        End Function
        Public Sub ApplyOption1()
            cmo() : cmp() : Pack()
        End Sub
        Public Function CanApplyOption2() As Boolean
            Return Not ShowNode()
        End Function
        Public Sub ApplyOption2()
            cmq() : PrintForm() : Pack()
        End Sub
        Public Function CanApplyOption3() As Boolean
            Return Not cmr()
        End Function
        Public Sub ApplyOption3()
            SplitMenuItem() : RemoveXmlFile() : Pack()
        End Sub
        Public Function CanApplyOption4() As Boolean
            Return Not cms()
        End Function
        Public Sub ApplyOption4()
            LoadConnection() : SplitPane() : Pack()
        End Sub
        Public Function CanApplyOption5() As Boolean
            Return Not cmt()
        End Function
        Public Sub ApplyOption5()
            ProcessQueue() : DeployDatabase() : Pack()
        End Sub
        Public Function CanApplyOption6() As Boolean
            Return Not cmu()
        End Function
        Public Sub ApplyOption6()
            SaveRegistry() : SearchPane() : Pack()
        End Sub
        ''' <summary>
        ''' The picture of the location a name hashes to.
        ''' </summary>
        Public Function GetIcon(ByVal key As String) As Image
            Return GetCheckpointImage(ServerToken.GetHash(key))
        End Function

        ''' <summary>
        ''' The item name table (by item hash, bwz).
        ''' </summary>
        Public Function GetItems() As Dictionary(Of UInteger, String)
            Return firstGenerator
        End Function

        ''' <summary>
        ''' The name of an account or location key of bpm; empty when unknown.
        ''' </summary>
        Public Function DeployPackage(ByVal id As UInteger) As String
            Return If(bpn.ContainsKey(id), bpn(id), "")
        End Function

        ''' <summary>
        ''' The name of an item hash; empty when unknown.
        ''' </summary>
        Public Function ProcessProject(ByVal id As UInteger) As String
            Return If(firstGenerator.ContainsKey(id), firstGenerator(id), "")
        End Function
    End Class

    Partial Public NotInheritable Class PathSerializer
        ''' <summary>
        ''' Reads the entry in the order Save writes it, with the same TemplateProvider endianness;
        ''' each value and each list count is followed by a 4-byte separator.
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83031))))
            bvh = emulator
            bvj = New List(Of MethodProvider)()
            Dim reader As IconToken.DirectoryFactory = emulator.ProcessProject(TemplateProvider.ProcessProject(131600)).ProcessProject().ProcessProject.Item(lastCaption).ProcessProject(True)
            reader.DeployPackage = TemplateProvider.ProcessProject(131524)
            bvi = New TreeNodeFactory(reader)
            Dim count As Integer = reader.ProcessProject(CType(TemplateProvider.ProcessProject(131528), IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
            For index As Integer = 1 To count
                bvj.Add(New MethodProvider(reader))
            Next
            firstGenerator = reader.ProcessProject(CType(TemplateProvider.ProcessProject(131552), IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
            bvk = New MethodProvider(reader)
            bvl = New TreeNodeFactory(reader)
            firstOutput = reader.ProcessProject(CType(TemplateProvider.ProcessProject(131564), IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
            propStoreAvailable = reader.ProcessProject(CType(TemplateProvider.ProcessProject(131576), IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
            wrapperMap = reader.ProcessProject(CType(TemplateProvider.ProcessProject(131588), IconToken.DirectoryFactory.TreeNodeSite)) : reader.ProcessProject(4)
            reader.ProcessProject(False)
        End Sub
    End Class

    Partial Public NotInheritable Class DeviceLoader
        ''' <summary>
        ''' Reads the world values of its entry: eleven Int32 values, then three lists, each its count
        ''' and its records (bvp: three Int32 and the flag cdp as 1 or 0; bvq: three Int32; bvr: an
        ''' Int32 and three Single). Only an entry read whole is written back (bvo is set).
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83121))))
            bvp = New List(Of ReferenceFactory)()
            bvq = New List(Of IconType)()
            bvr = New List(Of ContextManager)()
            If emulator.ReadEntry(lastCaption, 56, Function(reader)
                                                       firstGenerator = ReadEntryValue(reader) : firstOutput = ReadEntryValue(reader) : propStoreAvailable = ReadEntryValue(reader) : wrapperMap = ReadEntryValue(reader)
                                                       lineDisposed = ReadEntryValue(reader) : parentQuery = ReadEntryValue(reader) : dataList = ReadEntryValue(reader) : syncObjectEnabled = ReadEntryValue(reader)
                                                       sessionCache = ReadEntryValue(reader) : parentOutput = ReadEntryValue(reader) : captionInitialized = ReadEntryValue(reader)
                                                       Return ReadEntryRecords(reader, bvp, 16, Function(r) New ReferenceFactory() With {.lastCaption = ReadEntryValue(r), .firstGenerator = ReadEntryValue(r), .firstOutput = ReadEntryValue(r), .cdp = ReadEntryValue(r) <> 0}) AndAlso
                                                           ReadEntryRecords(reader, bvq, 12, Function(r) New IconType() With {.firstOutput = ReadEntryValue(r), .propStoreAvailable = ReadEntryValue(r), .wrapperMap = ReadEntryValue(r)}) AndAlso
                                                           ReadEntryRecords(reader, bvr, 16, Function(r) New ContextManager() With {.lastCaption = ReadEntryValue(r), .cdr = r.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian), .firstGenerator = r.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian), .firstOutput = r.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)})
                                                   End Function) Then bvo = emulator
        End Sub

        ''' <summary>
        ''' Writes the values and lists back into their entry in the layout the constructor reads.
        ''' </summary>
        Public Sub Save()
            If bvo Is Nothing Then Return
            bvo.WriteEntry(lastCaption, Sub(writer)
                                            WriteEntryValues(writer, firstGenerator, firstOutput, propStoreAvailable, wrapperMap, lineDisposed, parentQuery, dataList, syncObjectEnabled, sessionCache, parentOutput, captionInitialized, bvp.Count)
                                            For Each record As ReferenceFactory In bvp
                                                WriteEntryValues(writer, record.lastCaption, record.firstGenerator, record.firstOutput, If(record.cdp, 1, 0))
                                            Next
                                            WriteEntryValues(writer, bvq.Count)
                                            For Each record As IconType In bvq
                                                WriteEntryValues(writer, record.firstOutput, record.propStoreAvailable, record.wrapperMap)
                                            Next
                                            WriteEntryValues(writer, bvr.Count)
                                            For Each record As ContextManager In bvr
                                                WriteEntryValues(writer, record.lastCaption)
                                                For Each value As Single In {record.cdr, record.firstGenerator, record.firstOutput}
                                                    writer.ProcessProject(value, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                                                Next
                                            Next
                                        End Sub)
        End Sub
        Partial Public NotInheritable Class ReferenceFactory
        End Class
        Partial Public NotInheritable Class IconType
        End Class
        Partial Public NotInheritable Class ContextManager
        End Class
    End Class

    Partial Public NotInheritable Class PartitionConverter
        ''' <summary>
        ''' Reads the settings entry in the order SaveSettings writes it: every value is followed by
        ''' one Int32 separator, a flag is a marker Int32 and a separator, a list is its count and
        ''' separator then its items. colorSetAvailable is not in the entry; the color value is read.
        ''' </summary>
        Public Sub New(ByVal emulator As Emulator)
            rootContainer = emulator
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82748))))
            Dim reader As IconToken.DirectoryFactory = emulator.ProcessProject(TemplateProvider.ProcessProject(126372)).ProcessProject().ProcessProject.Item(lastCaption).ProcessProject(True)
            reader.DeployPackage = TemplateProvider.ProcessProject(124704)
            isTitleUpdate = ReadInt32(reader, 124712) = TemplateProvider.ProcessProject(124708)
            firstGenerator = ReadInt32(reader, 124744) = TemplateProvider.ProcessProject(124740)
            detailsList = New Single(TemplateProvider.ProcessProject(124792)) {}
            For index As Integer = TemplateProvider.ProcessProject(124772) To TemplateProvider.ProcessProject(124792) Step TemplateProvider.ProcessProject(124788)
                detailsList(index) = ReadSingle(reader, 124776)
            Next
            currentDevice = ReadSingle(reader, 124796)
            bqo = New Single(TemplateProvider.ProcessProject(124828)) {}
            For index As Integer = TemplateProvider.ProcessProject(124808) To TemplateProvider.ProcessProject(124828) Step TemplateProvider.ProcessProject(124824)
                bqo(index) = ReadSingle(reader, 124812)
            Next
            btg = New PcitureSet.BitmapList(reader)
            nameID = ReadInt32(reader, 124832)
            bth = New PcitureSet.AssistantSite(reader)
            requestSites = ReadList(reader, 124844, 124864)
            referralSites = ReadList(reader, 124880, 124900)
            bti = New PcitureSet.ImageList(reader)
            firstOutput = ReadList(reader, 124916, 124936)
            currentProperty = ReadInt32(reader, 124952)
            propStoreAvailable = ReadList(reader, 124964, 124984)
            wrapperMap = ReadList(reader, 125000, 125020)
            lineDisposed = ReadList(reader, 125036, 125056)
            parentQuery = ReadList(reader, 125072, 125092)
            currentEventName = ReadInt32(reader, 125108)
            renderingHandle = ReadInt32(reader, 125120)
            currentPath = ReadInt32(reader, 125132)
            bte = New List(Of PcitureSet)()
            For index As Integer = 0 To ReadInt32(reader, 125144) - 1
                bte.Add(New PcitureSet(reader, index))
            Next
            sectionsInstance = New PcitureSet.ActivityTree(reader)
            buffersSize = New ActivityTable(reader)
            modulesSize = New AssemblyDictionary(reader)
            containersSize = New PcitureHelper(reader)
            eventsHandle = New NetworkManager(reader)
            bsz = New DriveDesigner(reader)
            sessionSettings = New ReferenceSerializer(reader)
            assemblyRef = New ToolbarContext(reader)
            bsw = New List(Of TextFileContext)()
            For index As Integer = 0 To ReadInt32(reader, 125168) - 1
                bsw.Add(New TextFileContext(reader))
            Next
            bsv = New List(Of ActivitySite)()
            For index As Integer = 0 To ReadInt32(reader, 125192) - 1
                bsv.Add(New ActivitySite(reader))
            Next
            rowsStack = New WindowHelper(reader)
            connectionsStack = New WindowHelper(reader)
            classesStack = ReadInt32(reader, 125216)
            parametersStack = ReadInt32(reader, 125232) = TemplateProvider.ProcessProject(125228)
            bss = New PackageTable(reader)
            methodsStack = ReadInt32(reader, 125260)
            dataList = ReadInt32(reader, 125272)
            syncObjectEnabled = ReadInt32(reader, 125284)
            sessionCache = ReadInt32(reader, 125296)
            parentOutput = ReadInt32(reader, 125308)
            captionInitialized = ReadInt32(reader, 125320)
            pathLength = ReadInt32(reader, 125332)
            bsr = New EditorConverter(reader)
            definitionsStack = ReadList(reader, 125344, 125364)
            captionID = ReadInt32(reader, 125380)
            url = ReadInt32(reader, 125392)
            activeName = ReadInt32(reader, 125404)
            columnWidths = ReadList(reader, 125416, 125436)
            rowsHandle = ReadInt32(reader, 125456) = TemplateProvider.ProcessProject(125452)
            currentHandler = ReadInt32(reader, 125484)
            sourceCount = New ActionStream(reader)
            callbackID = New DatabaseQueue(reader)
            composite = New ServerStack(reader, bqk)
            bsk = New FileDesigner(reader)
            parameterLength = New AddinEventArgs(reader)
            lengthID = New ProcessService(reader)
            bsh = New FormContext(reader)
            bsg = New TreeNodeSerializer(reader)
            filterList = New IconOptions(reader)
            lastCategory = ReadInt32(reader, 125496)
            bse = New DomainInvoker(reader)
            idID = ReadInt32(reader, 125508)
            titleNames = ReadList(reader, 125520, 125540)
            bsc = New ConditionDesigner(reader, bqk)
            blockStack = New ActionToken(reader)
            logHandle = ReadInt32(reader, 125556)
            options = ReadInt32(reader, 125568)
            clearVirtual = ReadInt32(reader, 125584) = TemplateProvider.ProcessProject(125580)
            brz = New StreamList(reader)
            ifStack = New TemplateFactory(reader)
            stacksSites = ReadList(reader, 125612, 125632)
            formatProperty = New ImageSet(reader)
            fileList = New BuilderDictionary(reader)
            validInitialized = New ConditionService(reader)
            currentFile = New OutlineEditor(reader)
            rowStack = New ToolbarManager(reader)
            brr = New PluginCollection(reader)
            hasStack = New DirectoryStack(reader)
            groupsStacks = ReadList(reader, 125648, 125668)
            eventSites = New Integer(Math.Max(TemplateProvider.ProcessProject(125684), TemplateProvider.ProcessProject(125700))) {}
            eventSites(TemplateProvider.ProcessProject(125684)) = ReadInt32(reader, 125688)
            eventSites(TemplateProvider.ProcessProject(125700)) = ReadInt32(reader, 125704)
            brn = New ActivatorConverter(reader)
            configSites = New TemplateAttribute(reader)
            settingsSites = New CommandProvider(reader)
            getSites = ReadPairs(reader, 125716, 125736, 125740, 125752, 125756)
            brj = New ActivatorSite(reader)
            packagesStacks = ReadList(reader, 125772, 125792)
            syncObjectAvailable = ReadInt32(reader, 125808)
            timerCache = ReadInt32(reader, 125820)
            keySites = ReadList(reader, 125832, 125852)
            blocksAvailable = ReadInt32(reader, 125872) = TemplateProvider.ProcessProject(125868)
            lockInitialized = ReadInt32(reader, 125900)
            currentCaption = ReadInt32(reader, 125912)
            windowEnabled = ReadInt32(reader, 125924)
            sessionInitialized = ReadInt32(reader, 125936)
            generatorHandle = ReadInt32(reader, 125948)
            lockSites = ReadList(reader, 125960, 125980)
            validSites = ReadList(reader, 125996, 126016)
            lock = ReadInt32(reader, 126032)
            pendingRequests = ReadList(reader, 126044, 126064)
            colorSet = ReadInt32(reader, 126080)
            conditionStack = New ProcessList(reader, bqk)
            blocksEnabled = ReadInt32(reader, 126096) = TemplateProvider.ProcessProject(126092)
            urlID = ReadInt32(reader, 126124)
            versionHandle = ReadInt32(reader, 126136)
            generatorCache = ReadInt32(reader, 126148)
            logID = ReadInt32(reader, 126160)
            queryAvailable = ReadInt32(reader, 126172)
            colorSetAvailable = True
            color = ReadInt32(reader, 126184)
            prefixes = ReadList(reader, 126196, 126216)
            childUri = ReadInt32(reader, 126232)
            filterEnabled = ReadInt32(reader, 126244)
            columnsOptions = ReadPairs(reader, 126256, 126276, 126280, 126292, 126296)
            handlerList = ReadInt32(reader, 126312)
            activeKeywords = ReadInt32(reader, 126324)
            uriToken = ReadInt32(reader, 126336)
            lineHandle = ReadInt32(reader, 126348)
            fontInstance = ReadInt32(reader, 126360)
            reader.ProcessProject(False)
        End Sub

        ''' <summary>
        ''' One Int32 in the endianness the writer's TemplateProvider offset gives, then its separator.
        ''' </summary>
        Private Shared Function ReadInt32(ByVal reader As IconToken.DirectoryFactory, ByVal endian As Integer) As Integer
            ReadInt32 = reader.ProcessProject(CType(TemplateProvider.ProcessProject(endian), IconToken.DirectoryFactory.TreeNodeSite))
            reader.ProcessProject(4)
        End Function

        Private Shared Function ReadSingle(ByVal reader As IconToken.DirectoryFactory, ByVal endian As Integer) As Single
            ReadSingle = reader.clx(CType(TemplateProvider.ProcessProject(endian), IconToken.DirectoryFactory.TreeNodeSite))
            reader.ProcessProject(4)
        End Function

        Private Shared Function ReadList(ByVal reader As IconToken.DirectoryFactory, ByVal countEndian As Integer, ByVal itemEndian As Integer) As List(Of Integer)
            ReadList = New List(Of Integer)()
            For index As Integer = 0 To ReadInt32(reader, countEndian) - 1
                ReadList.Add(ReadInt32(reader, itemEndian))
            Next
        End Function

        Private Shared Function ReadPairs(ByVal reader As IconToken.DirectoryFactory, ByVal countEndian As Integer, ByVal first As Integer, ByVal firstEndian As Integer, ByVal second As Integer, ByVal secondEndian As Integer) As List(Of Integer())
            ReadPairs = New List(Of Integer())()
            For index As Integer = 0 To ReadInt32(reader, countEndian) - 1
                Dim pair As Integer() = New Integer(Math.Max(TemplateProvider.ProcessProject(first), TemplateProvider.ProcessProject(second))) {}
                pair(TemplateProvider.ProcessProject(first)) = ReadInt32(reader, firstEndian)
                pair(TemplateProvider.ProcessProject(second)) = ReadInt32(reader, secondEndian)
                ReadPairs.Add(pair)
            Next
        End Function

        ''' <summary>
        ''' Lets the window update inside the record loops of the nested sections.
        ''' </summary>
        Friend Shared Sub DirectoryWatcherEvent()
            ServerToken.cis()
        End Sub

        Private Shared Function ReadValue(ByVal reader As IconToken.DirectoryFactory) As Integer
            ReadValue = reader.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
            reader.ProcessProject(4)
        End Function

        ''' <summary>
        ''' An Int32 and its zero separator, big-endian: the form of the records below that the
        ''' program holds no layout for.
        ''' </summary>
        Private Shared Sub WriteInt32(ByVal writer As IconToken.VectorDesigner, ByVal value As Integer)
            writer.ProcessProject(value, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            writer.ProcessProject(0, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
        End Sub

        Public NotInheritable Class IconOptions
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
            End Sub
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
            End Sub
        End Class
        Public NotInheritable Class ToolbarContext
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
            End Sub
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
            End Sub
        End Class

        Partial Public NotInheritable Class ReferenceSerializer
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
            End Sub
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
            End Sub
        End Class

        Partial Public NotInheritable Class DomainInvoker
            ''' <summary>
            ''' The fields in declaration order, a list as its count and items (cae as 1 or 0).
            ''' </summary>
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                lastCaption = ReadValue(reader) : firstGenerator = ReadValue(reader) : firstOutput = ReadValue(reader) : propStoreAvailable = ReadValue(reader)
                caa = ReadItems(reader) : cab = ReadItems(reader) : cac = ReadItems(reader) : cad = ReadItems(reader) : wrapperMap = ReadItems(reader) : lineDisposed = ReadItems(reader)
                cae = ReadItems(reader).ConvertAll(Function(value) value <> 0)
                caf = ReadValue(reader) : cag = ReadValue(reader) : parentQuery = ReadItems(reader) : cah = ReadValue(reader)
            End Sub
            Private Shared Function ReadItems(ByVal reader As IconToken.DirectoryFactory) As List(Of Integer)
                ReadItems = New List(Of Integer)()
                For index As Integer = 0 To ReadValue(reader) - 1
                    ReadItems.Add(ReadValue(reader))
                Next
            End Function
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                For Each value As Integer In {lastCaption, firstGenerator, firstOutput, propStoreAvailable}
                    WriteInt32(writer, value)
                Next
                For Each list As List(Of Integer) In {caa, cab, cac, cad, wrapperMap, lineDisposed, cae.ConvertAll(Function(flag) If(flag, 1, 0))}
                    WriteItems(writer, list)
                Next
                WriteInt32(writer, caf) : WriteInt32(writer, cag) : WriteItems(writer, parentQuery) : WriteInt32(writer, cah)
            End Sub
            Private Shared Sub WriteItems(ByVal writer As IconToken.VectorDesigner, ByVal list As List(Of Integer))
                WriteInt32(writer, list.Count)
                For Each value As Integer In list
                    WriteInt32(writer, value)
                Next
            End Sub
        End Class

        Partial Public NotInheritable Class PcitureSet
            Partial Public NotInheritable Class ImageList
                ''' <summary>
                ''' Writes what the constructor reads: each flag as its constant when True (0 when
                ''' False), then the bytes the constructor skips.
                ''' </summary>
                Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                    writer.ProcessProject(If(lastCaption, TemplateProvider.ProcessProject(146860), 0), TemplateProvider.ProcessProject(146856))
                    writer.cmd(TemplateProvider.ProcessProject(146864))
                    writer.ProcessProject(If(firstGenerator, TemplateProvider.ProcessProject(146872), 0), TemplateProvider.ProcessProject(146868))
                    writer.cmd(TemplateProvider.ProcessProject(146876))
                End Sub
            End Class
        End Class

        Partial Public NotInheritable Class WindowHelper
            Partial Public NotInheritable Class ProcessFactory
                Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                    lastCaption = ReadValue(reader) : firstGenerator = ReadValue(reader) : firstOutput = ReadValue(reader)
                End Sub
                Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                    WriteInt32(writer, lastCaption) : WriteInt32(writer, firstGenerator) : WriteInt32(writer, firstOutput)
                End Sub
            End Class
        End Class

        Partial Public NotInheritable Class DriveDesigner
            ''' <summary>
            ''' Writes the fields in the order the constructor reads them, with the same
            ''' TemplateProvider endianness; each skipped run is written as that many zero bytes.
            ''' </summary>
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                    writer.ProcessProject(Me.lastCaption, TemplateProvider.ProcessProject(143460))
                    writer.cmd(TemplateProvider.ProcessProject(143464))
                    writer.ProcessProject(firstGenerator, TemplateProvider.ProcessProject(143468))
                    writer.cmd(TemplateProvider.ProcessProject(143472))
                    writer.ProcessProject(firstOutput, TemplateProvider.ProcessProject(143476))
                    writer.cmd(TemplateProvider.ProcessProject(143480))
                    writer.ProcessProject(propStoreAvailable, TemplateProvider.ProcessProject(143484))
                    writer.cmd(TemplateProvider.ProcessProject(143488))
                    writer.ProcessProject(wrapperMap, TemplateProvider.ProcessProject(143492))
                    writer.cmd(TemplateProvider.ProcessProject(143496))
                    writer.ProcessProject(lineDisposed, TemplateProvider.ProcessProject(143500))
                    writer.cmd(TemplateProvider.ProcessProject(143504))
                    writer.ProcessProject(caw.Count, TemplateProvider.ProcessProject(143508))
                    If caw.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143520))
                    For Each item As DiskSerializer In caw
                        item.ProcessProject(writer)
                    Next
                    writer.ProcessProject(parentQuery, TemplateProvider.ProcessProject(143528))
                    writer.cmd(TemplateProvider.ProcessProject(143532))
                    writer.ProcessProject(dataList, TemplateProvider.ProcessProject(143536))
                    writer.cmd(TemplateProvider.ProcessProject(143540))
                    writer.ProcessProject(syncObjectEnabled, TemplateProvider.ProcessProject(143544))
                    writer.cmd(TemplateProvider.ProcessProject(143548))
                    writer.ProcessProject(sessionCache, TemplateProvider.ProcessProject(143552))
                    writer.cmd(TemplateProvider.ProcessProject(143556))
                    writer.ProcessProject(parentOutput, TemplateProvider.ProcessProject(143560))
                    writer.cmd(TemplateProvider.ProcessProject(143564))
                    writer.ProcessProject(captionInitialized, TemplateProvider.ProcessProject(143568))
                    writer.cmd(TemplateProvider.ProcessProject(143572))
                    writer.ProcessProject(pathLength, TemplateProvider.ProcessProject(143576))
                    writer.cmd(TemplateProvider.ProcessProject(143580))
                    writer.ProcessProject(fontInstance, TemplateProvider.ProcessProject(143584))
                    writer.cmd(TemplateProvider.ProcessProject(143588))
                    writer.ProcessProject(lineHandle, TemplateProvider.ProcessProject(143592))
                    writer.cmd(TemplateProvider.ProcessProject(143596))
                    writer.ProcessProject(uriToken, TemplateProvider.ProcessProject(143600))
                    writer.cmd(TemplateProvider.ProcessProject(143604))
                    writer.ProcessProject(activeKeywords, TemplateProvider.ProcessProject(143608))
                    writer.cmd(TemplateProvider.ProcessProject(143612))
                    writer.ProcessProject(handlerList, TemplateProvider.ProcessProject(143616))
                    writer.cmd(TemplateProvider.ProcessProject(143620))
                    writer.ProcessProject(filterEnabled, TemplateProvider.ProcessProject(143624))
                    writer.cmd(TemplateProvider.ProcessProject(143628))
                    writer.ProcessProject(color, TemplateProvider.ProcessProject(143632))
                    writer.cmd(TemplateProvider.ProcessProject(143636))
                    writer.ProcessProject(childUri, TemplateProvider.ProcessProject(143640))
                    writer.cmd(TemplateProvider.ProcessProject(143644))
                    writer.ProcessProject(queryAvailable, TemplateProvider.ProcessProject(143648))
                    writer.cmd(TemplateProvider.ProcessProject(143652))
                    writer.ProcessProject(logID, TemplateProvider.ProcessProject(143656))
                    writer.cmd(TemplateProvider.ProcessProject(143660))
                    writer.ProcessProject(generatorCache, TemplateProvider.ProcessProject(143664))
                    writer.cmd(TemplateProvider.ProcessProject(143668))
                    writer.ProcessProject(versionHandle, TemplateProvider.ProcessProject(143672))
                    writer.cmd(TemplateProvider.ProcessProject(143676))
                    writer.ProcessProject(urlID, TemplateProvider.ProcessProject(143680))
                    writer.cmd(TemplateProvider.ProcessProject(143684))
                    writer.ProcessProject(colorSet, TemplateProvider.ProcessProject(143688))
                    writer.cmd(TemplateProvider.ProcessProject(143692))
                    writer.ProcessProject(lock, TemplateProvider.ProcessProject(143696))
                    writer.cmd(TemplateProvider.ProcessProject(143700))
                    writer.ProcessProject(generatorHandle, TemplateProvider.ProcessProject(143704))
                    writer.cmd(TemplateProvider.ProcessProject(143708))
                    writer.ProcessProject(sessionInitialized, TemplateProvider.ProcessProject(143712))
                    writer.cmd(TemplateProvider.ProcessProject(143716))
                    writer.ProcessProject(windowEnabled, TemplateProvider.ProcessProject(143720))
                    writer.cmd(TemplateProvider.ProcessProject(143724))
                    writer.ProcessProject(cax.Count, TemplateProvider.ProcessProject(143728))
                    If cax.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143740))
                    For Each value As Integer In cax
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143744))
                        writer.cmd(TemplateProvider.ProcessProject(143748))
                    Next
                    writer.ProcessProject(cay.Count, TemplateProvider.ProcessProject(143756))
                    If cay.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143768))
                    For Each value As Integer In cay
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143772))
                        writer.cmd(TemplateProvider.ProcessProject(143776))
                    Next
                    writer.ProcessProject(caz.Count, TemplateProvider.ProcessProject(143784))
                    If caz.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143796))
                    For Each item As Activator In caz
                        item.ProcessProject(writer)
                    Next
                    writer.ProcessProject(currentCaption, TemplateProvider.ProcessProject(143804))
                    writer.cmd(TemplateProvider.ProcessProject(143808))
                    writer.ProcessProject(lockInitialized, TemplateProvider.ProcessProject(143812))
                    writer.cmd(TemplateProvider.ProcessProject(143816))
                    writer.ProcessProject(cba, TemplateProvider.ProcessProject(143820))
                    writer.cmd(TemplateProvider.ProcessProject(143824))
                    writer.ProcessProject(cbb, TemplateProvider.ProcessProject(143828))
                    writer.cmd(TemplateProvider.ProcessProject(143832))
                    writer.ProcessProject(timerCache, TemplateProvider.ProcessProject(143836))
                    writer.cmd(TemplateProvider.ProcessProject(143840))
                    writer.ProcessProject(syncObjectAvailable, TemplateProvider.ProcessProject(143844))
                    writer.cmd(TemplateProvider.ProcessProject(143848))
                    writer.ProcessProject(If(cbc, TemplateProvider.ProcessProject(143856), 0), TemplateProvider.ProcessProject(143852))
                    writer.cmd(TemplateProvider.ProcessProject(143860))
                    writer.ProcessProject(cbd.Count, TemplateProvider.ProcessProject(143864))
                    If cbd.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143876))
                    For Each value As Integer In cbd
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143880))
                        writer.cmd(TemplateProvider.ProcessProject(143884))
                    Next
                    writer.ProcessProject(options, TemplateProvider.ProcessProject(143892))
                    writer.cmd(TemplateProvider.ProcessProject(143896))
                    writer.ProcessProject(cbe.Count, TemplateProvider.ProcessProject(143900))
                    If cbe.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143912))
                    For Each value As Integer In cbe
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143916))
                        writer.cmd(TemplateProvider.ProcessProject(143920))
                    Next
                    writer.ProcessProject(logHandle, TemplateProvider.ProcessProject(143928))
                    writer.cmd(TemplateProvider.ProcessProject(143932))
                    writer.ProcessProject(cbf.Count, TemplateProvider.ProcessProject(143936))
                    If cbf.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(143948))
                    For Each item As AssemblySite In cbf
                        item.ProcessProject(writer)
                    Next
                    writer.ProcessProject(If(cbg, TemplateProvider.ProcessProject(143960) + 1, TemplateProvider.ProcessProject(143960)), TemplateProvider.ProcessProject(143956))
                    writer.cmd(TemplateProvider.ProcessProject(143964))
                    writer.ProcessProject(idID, TemplateProvider.ProcessProject(143968))
                    writer.cmd(TemplateProvider.ProcessProject(143972))
                    For Each value As Single In cbh
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(143980))
                        writer.cmd(TemplateProvider.ProcessProject(143984))
                    Next
                    writer.ProcessProject(cbi, TemplateProvider.ProcessProject(143996))
                    writer.cmd(TemplateProvider.ProcessProject(144000))
                    writer.ProcessProject(lastCategory, TemplateProvider.ProcessProject(144004))
                    writer.cmd(TemplateProvider.ProcessProject(144008))
                    writer.ProcessProject(currentHandler, TemplateProvider.ProcessProject(144012))
                    writer.cmd(TemplateProvider.ProcessProject(144016))
                    writer.ProcessProject(captionID, TemplateProvider.ProcessProject(144020))
                    writer.cmd(TemplateProvider.ProcessProject(144024))
                    writer.ProcessProject(url, TemplateProvider.ProcessProject(144028))
                    writer.cmd(TemplateProvider.ProcessProject(144032))
                    writer.ProcessProject(activeName, TemplateProvider.ProcessProject(144036))
                    writer.cmd(TemplateProvider.ProcessProject(144040))
                    writer.ProcessProject(cbj.Count, TemplateProvider.ProcessProject(144044))
                    If cbj.Count > 0 Then writer.cmd(TemplateProvider.ProcessProject(144056))
                    For Each value As Integer In cbj
                        writer.ProcessProject(value, TemplateProvider.ProcessProject(144060))
                        writer.cmd(TemplateProvider.ProcessProject(144064))
                    Next
            End Sub
            Partial Public NotInheritable Class Activator
                ''' <summary>
                ''' Reads what ProcessProject writes: four Int32 fields, each followed by an Int32.
                ''' </summary>
                Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                    Me.lastCaption = ReadValue(reader)
                    firstGenerator = ReadValue(reader)
                    firstOutput = ReadValue(reader)
                    propStoreAvailable = ReadValue(reader)
                End Sub
            End Class
        End Class
    End Class

End Class
