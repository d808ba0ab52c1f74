Imports RedDeadRedemptionSaveEditor

' The save model: a save built in the container layout (README) loads with Emulator.LoadSave and is written back.
Public Class SaveModelTests

    ''' <summary>
    ''' A save in the README container layout: one block named "save" holding an entry per section
    ''' address LoadSave names (1 to &H16). Each entry holds the zero bytes its section's reader takes
    ''' (SectionLengths; none for the others), which every Int32 field, flag, count and float reads as 0.
    ''' </summary>
    Friend Shared Function BuildSave(Optional ByVal leaveOut As Integer = 0) As Byte()
        Using buffer As New MemoryStream(), output As New BinaryWriter(buffer)
            Dim ids As Integer() = Enumerable.Range(1, &H16).Where(Function(id) id <> leaveOut).ToArray()
            output.Write(1) : output.Write(CByte(0)) : output.Write(4) : output.Write(Text.Encoding.UTF8.GetBytes("save"))
            output.Write(ids.Length)
            For Each id As Integer In ids
                Dim data As Byte() = New Byte(If(SectionLengths.ContainsKey(id), SectionLengths(id), 0) - 1) {}
                output.Write(id) : output.Write(data.Length) : output.Write(data)
            Next
            Return buffer.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The bytes PartitionConverter's reader takes from a settings entry of zeros.
    ''' </summary>
    Friend Const SettingsLength As Integer = 2664

    ''' <summary>
    ''' The bytes each reading section takes from an entry of zeros: the settings (2), PathSerializer
    ''' (&H13: two TreeNodeFactory blocks of 64, a MethodProvider of 24, the list count and four values,
    ''' each with its separator) and StoreContext (&H14: an empty list, its count and separator).
    ''' </summary>
    Friend Shared ReadOnly SectionLengths As New Dictionary(Of Integer, Integer) From {{2, SettingsLength}, {&H13, 192}, {&H14, 8}}

    Friend Shared Function Open(ByVal data As Byte()) As Emulator
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, data)
        Dim save As New SaveFile(file)
        Assert.True(save.Load(), save.LastError)
        Dim model As New Emulator(save)
        Assert.True(model.LoadSave(save.Blocks(0)))
        Return model
    End Function

    Friend Shared Function SaveBack(ByVal model As Emulator) As Byte()
        model.Save()
        Assert.True(model.Container.Save(), model.Container.LastError)
        Return IO.File.ReadAllBytes(model.Container.Path)
    End Function

    <Fact>
    Public Sub TheContainerReadsAndWritesTheBuiltBytesExactly()
        Dim built As Byte() = BuildSave()
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(built)
        Assert.Equal(Enumerable.Range(1, &H16), blocks(0).GetStack().Entries.Keys.OrderBy(Function(id) id))
        Assert.Equal(built, SaveFile.Write(blocks))
    End Sub

    <Fact>
    Public Sub ABuiltSaveLoadsEverySectionAndSavedBackUnchangedGivesTheSameBytes()
        Dim built As Byte() = BuildSave()
        Dim model As Emulator = Open(built)
        Assert.True(model.SearchPage())
        Assert.NotNull(model.SaveGame)
        Assert.Equal(built, SaveBack(model))
    End Sub

    <Fact>
    Public Sub AChangeThroughTheSettingsSectionSurvivesSaveAndLoad()
        Dim model As Emulator = Open(BuildSave())
        model.SaveGame.dataList = 1234
        Dim saved As Byte() = SaveBack(model)
        Assert.Equal(1234, Open(saved).SaveGame.dataList)
    End Sub

    <Fact>
    Public Sub ADamagedContainerGivesLoadFalseAndItsMessage()
        Dim built As Byte() = BuildSave()
        Dim badLength As Byte() = CType(built.Clone(), Byte())
        BitConverter.GetBytes(Integer.MaxValue).CopyTo(badLength, 5)
        Dim missingEntry As Byte() = built.Take(built.Length - 8).ToArray()
        Dim repeatedId As Byte() = CType(built.Clone(), Byte())
        BitConverter.GetBytes(1).CopyTo(repeatedId, 25)
        For Each damaged As Byte() In {badLength, missingEntry, repeatedId, New Byte() {1, 0}}
            Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
            IO.File.WriteAllBytes(file, damaged)
            Dim save As New SaveFile(file)
            Assert.False(save.Load())
            Assert.False(String.IsNullOrEmpty(save.LastError))
            Assert.Empty(save.Blocks)
        Next
    End Sub

End Class
