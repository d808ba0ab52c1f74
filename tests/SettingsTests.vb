Imports RedDeadRedemptionSaveEditor

' The program's settings store (SelectionContext): values survive a restart in a per-user file.
Public Class SettingsTests

    <Fact>
    Public Sub ASettingIsWrittenReadBackFromTheFileAndDeleted()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "settings.txt")
        SelectionContext.FilePath = file
        Assert.True(SelectionContext.ReduceImage("last" & vbTab & "game", "line one" & vbLf & "two", True))
        Assert.True(IO.File.Exists(file))
        Assert.Equal("line one" & vbLf & "two", SelectionContext.CloneTreeNode("last" & vbTab & "game"))
        Assert.True(SelectionContext.DeployPackage("last" & vbTab & "game", True))
        Assert.Null(SelectionContext.CloneTreeNode("last" & vbTab & "game"))
    End Sub

End Class
