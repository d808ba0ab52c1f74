Imports RedDeadRedemptionSaveEditor

' The save model section by section: a change made through a section survives save and reload, and a
' damaged, short or missing entry takes the path the section's code has for it.
Public Class SaveSectionTests

    ''' <summary>
    ''' The built save (SaveModelTests.BuildSave) with the data of some entries replaced.
    ''' </summary>
    Private Shared Function BuildWith(ByVal entries As Dictionary(Of Integer, Byte())) As Byte()
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(SaveModelTests.BuildSave())
        For Each pair As KeyValuePair(Of Integer, Byte()) In entries
            blocks(0).GetStack().Entries(pair.Key).Data = pair.Value
        Next
        Return SaveFile.Write(blocks)
    End Function

    Private Shared Function EntryOf(ByVal saved As Byte(), ByVal id As Integer) As Byte()
        Return SaveFile.Read(saved)(0).GetStack().Entries(id).Data
    End Function

    ''' <summary>
    ''' Bytes that differ from place to place, so a field read or written at the wrong place shows.
    ''' </summary>
    Private Shared Function Pattern(ByVal length As Integer) As Byte()
        Return Enumerable.Range(0, length).Select(Function(i) CByte((i * 7 + 3) Mod 251)).ToArray()
    End Function

    Private Shared Function BigEndian(ByVal ParamArray values As Integer()) As Byte()
        Return values.SelectMany(Function(value) BitConverter.GetBytes(value).Reverse()).ToArray()
    End Function

    ' --- Settings (PartitionConverter, entry 2) ---

    <Fact>
    Public Sub SettingsListItemsAndANestedRecordSurviveSaveAndLoad()
        Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        model.SaveGame.requestSites.AddRange({7, 8})
        model.SaveGame.bsz.lastCaption = 99
        Dim reopened As Emulator = SaveModelTests.Open(SaveModelTests.SaveBack(model))
        Assert.Equal({7, 8}, reopened.SaveGame.requestSites)
        Assert.Equal(99, reopened.SaveGame.bsz.lastCaption)
        Assert.Equal(SaveModelTests.SettingsLength + 16, EntryOf(SaveModelTests.SaveBack(reopened), 2).Length)
    End Sub

    ''' <summary>
    ''' Gives every list of a settings record one item, down three levels of nested records: a number for
    ''' a list of numbers or flags, a pair for a list of pairs, and a record read from zeros for a list of
    ''' records that read themselves. Lists of floats keep their length: their records read a fixed number.
    ''' </summary>
    Private Shared Sub Fill(ByVal record As Object, ByVal depth As Integer)
        If record Is Nothing OrElse depth > 3 Then Return
        For Each field As Reflection.FieldInfo In record.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            Dim fieldType As Type = field.FieldType
            If fieldType.IsGenericType AndAlso fieldType.GetGenericTypeDefinition() Is GetType(List(Of )) Then
                Dim list As Collections.IList = CType(field.GetValue(record), Collections.IList)
                If list Is Nothing Then Continue For
                Dim itemType As Type = fieldType.GetGenericArguments()(0)
                If itemType Is GetType(Integer) Then
                    list.Add(7)
                ElseIf itemType Is GetType(Integer()) Then
                    list.Add(New Integer() {7, 8})
                ElseIf itemType Is GetType(Boolean) Then
                    list.Add(True)
                ElseIf itemType.GetConstructor({GetType(IconToken.DirectoryFactory)}) IsNot Nothing Then
                    Dim item As Object = Activator.CreateInstance(itemType, New IconToken.DirectoryFactory(New Byte(65535) {}))
                    Fill(item, depth + 1)
                    list.Add(item)
                ElseIf itemType.GetConstructor({GetType(IconToken.DirectoryFactory), GetType(Integer)}) IsNot Nothing Then
                    Dim item As Object = Activator.CreateInstance(itemType, New IconToken.DirectoryFactory(New Byte(65535) {}), list.Count)
                    Fill(item, depth + 1)
                    list.Add(item)
                End If
            ElseIf fieldType.IsClass AndAlso fieldType.FullName.Contains("Emulator+PartitionConverter+") Then
                Fill(field.GetValue(record), depth + 1)
            End If
        Next
    End Sub

    <Fact>
    Public Sub EveryListOfTheSettingsWithAnItemReadsBackAsWritten()
        Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        Fill(model.SaveGame, 0)
        Dim saved As Byte() = SaveModelTests.SaveBack(model)
        Assert.True(EntryOf(saved, 2).Length > SaveModelTests.SettingsLength)
        Assert.Equal(saved, SaveModelTests.SaveBack(SaveModelTests.Open(saved)))
    End Sub

    <Fact>
    Public Sub AShortSettingsEntryReadsItsMissingFieldsAsTheReadersFallbackAndSavesTheWholeLayout()
        Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        model.SaveGame.dataList = 1234
        Dim full As Byte() = EntryOf(SaveModelTests.SaveBack(model), 2)
        Dim cut As Emulator = SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{2, full.Take(100).ToArray()}}))
        Assert.Equal(0, cut.SaveGame.dataList)
        Assert.Equal(SaveModelTests.SettingsLength, EntryOf(SaveModelTests.SaveBack(cut), 2).Length)
    End Sub

    ' --- Entries table (ContextCollection.AssistantConverter: ConditionQueue records of 56 bytes) ---

    <Fact>
    Public Sub AnEntryRecordIsWrittenAsItsReaderReadsIt()
        Dim record As Byte() = Pattern(56)
        Dim entry As New Emulator.ContextCollection.AssistantConverter.ConditionQueue(New IconToken.DirectoryFactory(record))
        Dim writer As New IconToken.VectorDesigner()
        entry.ProcessProject(writer, True, True)
        writer.Flush()
        Assert.Equal(record, writer.cmb())
    End Sub

    ' --- Settings table of the entries section (ContextCollection.AssistantConverter: com reads it, CloneTreeNode writes it) ---

    <Fact>
    Public Sub ASettingsTableChangeIsWrittenByTheTablesWriterWhereItsReaderReadsIt()
        Dim table As Byte() = Pattern(68 * 3)
        Dim model As Emulator = SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{4, table}}))
        Dim converter As Emulator.ContextCollection.AssistantConverter = model.Contexts.ProcessProject
        Assert.Equal(3, converter.bwu.Count)
        converter.bwu(1).wrapperMap = &HDEADBEEFUI
        converter.CloneTreeNode()
        ' A record: two UInt32, two UInt64, two UInt32, 16 bytes, the UInt32 changed here, 16 bytes.
        Dim expected As Byte() = CType(table.Clone(), Byte())
        BigEndian(&HDEADBEEF).CopyTo(expected, 68 + 48)
        Assert.Equal(expected, EntryOf(SaveModelTests.SaveBack(model), 4))
    End Sub

    ' --- Partitions (PartitionOptions, entry 9: records of 304 bytes) ---

    <Fact>
    Public Sub PartitionRecordsAreWrittenBackAsReadAndARenameSurvivesSaveAndLoad()
        Dim records As Byte() = Pattern(304 * 80)
        Dim model As Emulator = SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{9, records}}))
        Assert.Equal(80, model.Partitions.cmz().Length)
        Assert.Equal(records, EntryOf(SaveModelTests.SaveBack(model), 9))

        Assert.True(model.Partitions.ProcessProject(model.Partitions.cmz()(0), "camp"))
        Dim saved As Byte() = EntryOf(SaveModelTests.SaveBack(model), 9)
        ' A record's name is the 128 bytes after its 112-byte header: the text, then zeros.
        Dim name As Byte() = Text.Encoding.UTF8.GetBytes("camp").Concat(New Byte(123) {}).ToArray()
        Assert.Equal(records.Take(112).Concat(name).Concat(records.Skip(240)), saved)
        Assert.StartsWith("camp", SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{9, saved}})).Partitions.cmz()(0).ProcessProject())
    End Sub

    <Fact>
    Public Sub WithoutAPartitionEntryThereAreNoPartitionsAndSavingAddsNone()
        Dim built As Byte() = SaveModelTests.BuildSave(leaveOut:=9)
        Dim model As Emulator = SaveModelTests.Open(built)
        Assert.Empty(model.Partitions.cmz())
        Assert.Equal(built, SaveModelTests.SaveBack(model))
    End Sub

    ' --- Weapons (MenuLoader, entry 10: records of 64 bytes) ---

    <Fact>
    Public Sub WeaponFlagsSurviveSaveAndLoadAndTheRestOfTheRecordStays()
        Dim records As Byte() = Pattern(128)
        Dim model As Emulator = SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{10, records}}))
        Assert.Equal(2, model.Weapons.ProcessProject().Length)
        model.Weapons.ProcessProject()(1).bzb = 5UI
        model.Weapons.ProcessProject()(1).bzc(3) = &HDEADBEEFUI
        Dim saved As Byte() = EntryOf(SaveModelTests.SaveBack(model), 10)
        Dim expected As Byte() = CType(records.Clone(), Byte())
        BigEndian(5).CopyTo(expected, 64 + 28)
        BigEndian(&HDEADBEEF).CopyTo(expected, 64 + 32 + 12)
        Assert.Equal(expected, saved)
        Dim reopened As Emulator.MenuLoader.ProcessTree = SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{10, saved}})).Weapons.ProcessProject()(1)
        Assert.Equal(5UI, reopened.bzb)
        Assert.Equal(&HDEADBEEFUI, reopened.bzc(3))
    End Sub

    <Fact>
    Public Sub WithoutAWeaponEntryThereAreNoCategoriesAndSavingAddsNone()
        Dim built As Byte() = SaveModelTests.BuildSave(leaveOut:=10)
        Dim model As Emulator = SaveModelTests.Open(built)
        Assert.Empty(model.Weapons.ProcessProject())
        Assert.Equal(built, SaveModelTests.SaveBack(model))
    End Sub

    ' --- Compendium (StreamDictionary, entry 7: EmulatorContext records of 56 bytes) ---

    <Fact>
    Public Sub CompendiumRecordsAreWrittenBackAsReadAndMarkingAllSurvivesSaveAndLoad()
        Dim records As Byte() = New Byte(56 * 3 - 1) {}
        BigEndian(&H11, 0, 0, 0).CopyTo(records, 0)
        BigEndian(&H22, 0, 0, 0).CopyTo(records, 56)
        BigEndian(&H33, 0, 0, 0).CopyTo(records, 112)
        Dim model As Emulator = SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{7, records}}))
        Assert.Equal({&H11UI, &H22UI, &H33UI}, model.Compendium.GetEntries().Select(Function(entry) entry.Context.cpd()))
        Assert.Equal(records, EntryOf(SaveModelTests.SaveBack(model), 7))

        model.Compendium.ApplyAll(True)
        Dim reopened As Emulator = SaveModelTests.Open(SaveModelTests.SaveBack(model))
        Assert.All(reopened.Compendium.GetEntries(), Sub(entry)
                                                        Assert.True(entry.Context.IsFlagSet)
                                                        Assert.Equal(1UI, entry.Context.StoredCount)
                                                        Assert.Equal(CByte(1), entry.Context.PrimaryValue)
                                                    End Sub)
        Assert.Equal({&H11UI, &H22UI, &H33UI}, reopened.Compendium.GetEntries().Select(Function(entry) entry.Context.cpd()))
    End Sub

    ' --- Paths (PathSerializer, entry &H13) ---

    <Fact>
    Public Sub PathValuesAndListItemsSurviveSaveAndLoad()
        Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        model.Paths.firstGenerator = 5
        model.Paths.wrapperMap = -2
        model.Paths.bvi.lastCaption.Add(11)
        Dim reopened As Emulator = SaveModelTests.Open(SaveModelTests.SaveBack(model))
        Assert.Equal(5, reopened.Paths.firstGenerator)
        Assert.Equal(-2, reopened.Paths.wrapperMap)
        Assert.Equal({11}, reopened.Paths.bvi.lastCaption)
    End Sub

    <Fact>
    Public Sub AMissingPathEntryStopsLoadSaveWithTheLookupError()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, SaveModelTests.BuildSave(leaveOut:=&H13))
        Dim save As New SaveFile(file)
        Assert.True(save.Load())
        Assert.Throws(Of KeyNotFoundException)(Function() New Emulator(save).LoadSave(save.Blocks(0)))
    End Sub

    ' --- Store (StoreContext, entry &H14: a list of records) ---

    ''' <summary>
    ''' One record: count 1, then four values and an empty list count, each with its separator.
    ''' </summary>
    Private Shared ReadOnly StoreEntry As Byte() = BigEndian(1, 0, 3, 0, 4, 0, 5, 0, 6, 0, 0, 0)

    <Fact>
    Public Sub AStoreRecordChangeSurvivesSaveAndLoad()
        Dim model As Emulator = SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{&H14, StoreEntry}}))
        Assert.True(model.GetStoreContext().ProcessProject)
        model.GetStoreContext().bvn(0).firstOutput = 42
        model.GetStoreContext().bvn(0).cdo.Add(9)
        Dim reopened As Emulator.StoreContext.AddinInvoker = SaveModelTests.Open(SaveModelTests.SaveBack(model)).GetStoreContext().bvn.Single()
        Assert.Equal({3, 4, 42, 6}, {reopened.lastCaption, reopened.firstGenerator, reopened.firstOutput, reopened.propStoreAvailable})
        Assert.Equal({9}, reopened.cdo)
    End Sub

    <Fact>
    Public Sub AStoreEntryWithBytesAfterItsRecordsIsNotWrittenBack()
        Dim damaged As Byte() = StoreEntry.Concat({CByte(1)}).ToArray()
        Dim model As Emulator = SaveModelTests.Open(BuildWith(New Dictionary(Of Integer, Byte()) From {{&H14, damaged}}))
        Assert.False(model.GetStoreContext().ProcessProject)
        model.GetStoreContext().bvn(0).firstOutput = 42
        Assert.Equal(damaged, EntryOf(SaveModelTests.SaveBack(model), &H14))
    End Sub

End Class
