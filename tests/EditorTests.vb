Imports RedDeadRedemptionSaveEditor

' The editor window (RegistryQueue), created behind a launcher that is never shown: open, save, reopen.
Public Class EditorTests

    Friend Shared Function WriteTemp(ByVal data As Byte()) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    Private Shared Function IsError(ByVal editor As RegistryQueue) As Boolean
        Return editor.StatusLabel.ForeColor = Drawing.Color.Firebrick
    End Function

    <Fact>
    Public Sub OpensABuiltSaveWithItsPagesSavesItAndTheSavedFileLoadsWithTheSameValues()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = WriteTemp(SaveModelTests.BuildSave())
            editor.CloneTreeNode(file)
            Assert.False(IsError(editor), editor.StatusLabel.Text)
            Assert.NotNull(editor.Save)
            Assert.NotEmpty(editor.Panel_Host.Controls.Cast(Of Control)())
            editor.Save.SaveGame.dataList = 77
            ' The last tile of the page menu saves.
            Dim tiles As List(Of ResourceTree) = CType(GetType(RegistryQueue).GetField("pageTiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(editor), List(Of ResourceTree))
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tiles.Last().NameLabel, New Object() {EventArgs.Empty})
            Assert.False(IsError(editor), editor.StatusLabel.Text)
            Assert.Equal(77, SaveModelTests.Open(IO.File.ReadAllBytes(file)).SaveGame.dataList)
        End Using
    End Sub

    <Fact>
    Public Sub AFileThatIsNotASaveShowsTheErrorStatus()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(WriteTemp(Text.Encoding.UTF8.GetBytes("not a save")))
            Assert.True(IsError(editor))
            Assert.Null(editor.Save)
            editor.CloneTreeNode(WriteTemp(SaveModelTests.BuildSave(leaveOut:=2)))
            Assert.True(IsError(editor))
            Assert.Null(editor.Save)
        End Using
    End Sub

    <Fact>
    Public Sub ASecondOpenReplacesTheFirst()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim first As String = WriteTemp(SaveModelTests.BuildSave())
            Dim second As String = WriteTemp(SaveModelTests.BuildSave())
            editor.CloneTreeNode(first)
            Dim firstModel As Emulator = editor.Save
            Dim pageCount As Integer = editor.Panel_Pages.Controls.Count
            editor.CloneTreeNode(second)
            Assert.NotSame(firstModel, editor.Save)
            Assert.Equal(second, editor.SaveFile.Path)
            Assert.Equal(pageCount, editor.Panel_Pages.Controls.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheSecondKindOfFileOpensInItsHeaderPageAndABrokenOneIsRefused()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.DeployPackage(StubTests.BuildContainer("<Game><Level>3</Level></Game>", "Hi", "Desc", &H5337404EUI))
            Dim header As PageService = Find(Of PageService)(editor.Panel_Host)
            Assert.Equal("Hi", header.TextBox_TITLE.Text)
            Assert.Equal("Desc", header.TextBox_Description.Text)
            editor.DeployPackage(StubTests.BuildContainer("<Game/>", "Hi", "", 0UI))
            Assert.True(IsError(editor))
        End Using
    End Sub

    <Fact>
    Public Sub LineAttributesWithNoDataFolderListNothing()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), window As New LineAttribute(editor)
            Assert.Empty(window.AdvTree1.Nodes)
        End Using
    End Sub

    ''' <summary>
    ''' The first control of type T under root.
    ''' </summary>
    Friend Shared Function Find(Of T As Control)(ByVal root As Control) As T
        For Each child As Control In root.Controls
            Dim found As T = If(TryCast(child, T), Find(Of T)(child))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The page of type T the editor created for the open save, shown or not.
    ''' </summary>
    Friend Shared Function FindPage(Of T As Control)(ByVal editor As RegistryQueue) As T
        Dim pages As List(Of Control) = CType(GetType(RegistryQueue).GetField("pages", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(editor), List(Of Control))
        Return pages.OfType(Of T)().Single()
    End Function

End Class
