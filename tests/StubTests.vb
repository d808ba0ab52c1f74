Imports System.Text
Imports RedDeadRedemptionSaveEditor

' The second kind of file: the settings container (Stub.vb). All numbers are big-endian, and byte blocks
' are kept in the reader's big-endian order (reversed), as Load reads them.
Public Class StubTests

    Private Shared Sub U32(ByVal w As BinaryWriter, ByVal value As UInteger)
        Dim b As Byte() = BitConverter.GetBytes(value)
        Array.Reverse(b)
        w.Write(b)
    End Sub

    Private Shared Sub Block(ByVal w As BinaryWriter, ByVal bytes As Byte())
        Dim copy As Byte() = CType(bytes.Clone(), Byte())
        Array.Reverse(copy)
        U32(w, 0UI)
        U32(w, CUInt(copy.Length))
        w.Write(copy)
    End Sub

    Friend Shared Function BuildContainer(ByVal xml As String, ByVal title As String, ByVal description As String, ByVal endMarker As UInteger, Optional ByVal data As Byte() = Nothing) As String
        data = If(data, New Byte() {1, 2, 3, 4})
        Dim path As String = IO.Path.GetTempFileName()
        Using w As New BinaryWriter(File.Create(path))
            w.Write(New Byte(&H2E7) {})
            U32(w, &H5454AABBUI)
            w.Write(New Byte(&H13) {})
            w.Write(New Byte(&H3F) {})
            For i As Integer = 1 To 5
                U32(w, 0UI)
            Next
            U32(w, CUInt(data.Length + 4))
            U32(w, CUInt(data.Length))
            w.Write(data.Reverse().ToArray())
            w.Write(New Byte(3) {})
            Block(w, Encoding.UTF8.GetBytes(xml))
            Block(w, Encoding.UTF8.GetBytes(title.PadRight(&H80, ChrW(0))))
            Block(w, Encoding.UTF8.GetBytes(description.PadRight(&H80, ChrW(0))))
            U32(w, endMarker)
        End Using
        Return path
    End Function

    <Fact>
    Public Sub LoadReadsTitleDescriptionDataAndSettings()
        Dim path As String = BuildContainer("<Game><Level>3</Level><Name>Abc</Name></Game>", "Hi", "Desc", &H5337404EUI)
        Dim err As Exception = Nothing
        Dim file As New Stub(path, err)
        Assert.Null(err)
        Assert.True(file.IsLoaded)
        Assert.Equal("Hi", file.Title)
        Assert.Equal("Desc", file.Description)
        Assert.Equal(New Byte() {1, 2, 3, 4}, file.Data)
        Dim game As Stub.DataNode = file.Nodes("Game")
        Assert.Equal(New String() {"Level", "Name"}, game.GetChildren().Select(Function(n) n.Name).ToArray())
        Assert.Equal("Abc", game.GetChildren()(1).Value)
    End Sub

    <Fact>
    Public Sub AWrongEndMarkerIsRefused()
        Dim err As Exception = Nothing
        Dim file As New Stub(BuildContainer("<Game/>", "Hi", "", &H12345678UI), err)
        Assert.False(file.IsLoaded)
        Assert.Contains("Invalid", err.Message)
    End Sub

    <Fact>
    Public Sub ARepeatedTopLevelNameLeavesNoSettings()
        Dim err As Exception = Nothing
        Dim file As New Stub(BuildContainer("<A>1</A><A>2</A>", "Hi", "", &H5337404EUI), err)
        Assert.True(file.IsLoaded)
        Assert.Empty(file.Nodes)
        Assert.NotNull(err)
    End Sub

    <Fact>
    Public Sub ASavedFileLoadsAgainWithTheChangedValues()
        Dim err As Exception = Nothing
        Dim file As New Stub(BuildContainer("<Game><Level>3</Level><Name>Abc</Name></Game>", "Hi", "Desc", &H5337404EUI), err)
        file.Nodes("Game").GetChildren()(0).GetChildren()(0).Value = "99"
        file.Title = "New title"
        Dim saved As String = IO.Path.GetTempFileName()
        Assert.True(file.Save(saved))
        Dim bytes As Byte() = IO.File.ReadAllBytes(saved)
        Assert.Equal(New Byte() {&H53, &H37, &H40, &H4E}, bytes.Skip(bytes.Length - 4).ToArray())
        Dim again As New Stub(saved, err)
        Assert.True(again.IsLoaded)
        Assert.Equal("New title", again.Title)
        Assert.Equal("99", again.Nodes("Game").GetChildren()(0).Value)
        Assert.Equal("Abc", again.Nodes("Game").GetChildren()(1).Value)
    End Sub

End Class
