Imports RedDeadRedemptionSaveEditor

' ServerToken: the program's helpers the obfuscated files call for hex, hashes, files and resource folders.
Public Class HelperTests

    <Fact>
    Public Sub HexGoesBothWaysAndNamesHashOneAtATime()
        Assert.Equal("00FF10", ServerToken.chx(New Byte() {0, 255, 16}))
        Assert.Equal(New Byte() {0, 255, 16}, ServerToken.cih("00ff10"))
        Assert.Equal(&HCA2E9442UI, ServerToken.GetHash("a"))
        Assert.Equal(&HED131F5BUI, ServerToken.GetHash("abc"))
    End Sub

    <Fact>
    Public Sub AFileIsWrittenReadBackAndDeleted()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Assert.True(ServerToken.WriteFile(path, New Byte() {1, 2, 3}, True))
        Assert.False(ServerToken.WriteFile(path, New Byte() {9}, False))
        Dim data As Byte() = Nothing
        Assert.True(ServerToken.ReadFile(path, data, 0))
        Assert.Equal(New Byte() {1, 2, 3}, data)
        Assert.True(ServerToken.cir(path))
        Assert.False(IO.File.Exists(path))
    End Sub

    <Fact>
    Public Sub AnAbsentResourceFolderIsEmptyAndItsPicturesAreBlank()
        Dim folder As BuilderSettings.DockingPaneEditor = ServerToken.cip(AspectResolver.ProcessProject(18786))
        Assert.NotNull(folder)
        Assert.Empty(folder.Images)
        Dim picture As Image = folder.clo(AspectResolver.ProcessProject(82608)).GetImage()
        Assert.Equal(New Size(16, 16), picture.Size)
    End Sub

End Class
