Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The settings container's ribbon (DriveStream): each tab runs its action of the header page (PageService)
' on a container the editor opened, and the modal windows the action opens are answered.
Public Class RibbonTests

    ''' <summary>
    ''' Answers the modal windows while an action runs: a file dialog takes the next path and OK, a
    ''' message box is closed and its text kept.
    ''' </summary>
    Friend NotInheritable Class Answerer
        Implements IDisposable
        Private ReadOnly files As Queue(Of String)
        Private ReadOnly answered As New HashSet(Of Form)
        Friend ReadOnly Messages As New List(Of String)
        Private WithEvents Clock As New Timer() With {.Interval = 50}

        Sub New(ParamArray paths As String())
            files = New Queue(Of String)(paths)
            Clock.Start()
        End Sub

        Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
            Return owner.GetType().BaseType.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.FlattenHierarchy)?.GetValue(owner)
        End Function

        Private Sub Answer(sender As Object, e As EventArgs) Handles Clock.Tick
            For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If Not window.Visible OrElse Not answered.Add(window) Then Continue For
                Dim dialog As FileDialog = TryCast(window.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(window), FileDialog)
                If dialog IsNot Nothing Then
                    GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog).Text = files.Dequeue()
                    CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Button).PerformClick()
                ElseIf window.GetType().Name = "MessageBoxForm" Then
                    Messages.Add(CStr(window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window)))
                    window.Close()
                Else
                    answered.Remove(window)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Clock.Dispose()
        End Sub
    End Class

    Private Shared Function Picture(ByVal width As Integer, ByVal height As Integer) As Byte()
        Using image As New Drawing.Bitmap(width, height), buffer As New MemoryStream()
            image.Save(buffer, Imaging.ImageFormat.Png)
            Return buffer.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Clicks the ribbon tab at index, as the user does.
    ''' </summary>
    Private Shared Sub ClickTab(ByVal editor As RegistryQueue, ByVal index As Integer)
        Dim ribbon As DriveStream = EditorTests.Find(Of DriveStream)(editor)
        Dim tabs As List(Of ResourceTree) = CType(GetType(DriveStream).GetField("Tabs", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ribbon), List(Of ResourceTree))
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tabs(index).NameLabel, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function Open(ByVal editor As RegistryQueue) As String
        Dim file As String = StubTests.BuildContainer("<Game><Level>3</Level></Game><ImageWidth>0</ImageWidth>", "Hi", "Desc", &H5337404EUI, Picture(2, 2))
        editor.DeployPackage(file)
        Return file
    End Function

    Private Shared Function Reload(ByVal file As String) As Stub
        Dim err As Exception = Nothing
        Dim container As New Stub(file, err)
        Assert.True(container.IsLoaded, err?.Message)
        Return container
    End Function

    <Fact>
    Public Sub SaveWritesTheEditedTitleAndSettingIntoTheOpenFile()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer()
            Dim file As String = Open(editor)
            Dim header As PageService = EditorTests.Find(Of PageService)(editor)
            header.TextBox_TITLE.Text = "Changed"
            header.AdvTree_Settings.Nodes(0).Nodes(0).Nodes(0).Text = "9"
            ClickTab(editor, 0)
            Assert.Equal({"Save completed"}, answers.Messages)
            Dim saved As Stub = Reload(file)
            Assert.Equal("Changed", saved.Title)
            Assert.Equal("9", saved.Nodes("Game").GetChildren()(0).GetChildren()(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub SaveOfAContainerWhoseThumbnailIsNoPictureKeepsItsWidth()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer()
            Dim file As String = StubTests.BuildContainer("<ImageWidth>5</ImageWidth>", "Hi", "Desc", &H5337404EUI)
            editor.DeployPackage(file)
            ClickTab(editor, 0)
            Assert.Equal({"Save completed"}, answers.Messages)
            Assert.Equal("5", Reload(file).Nodes("ImageWidth").GetChildren()(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsWritesANewFileAndLeavesTheOpenOne()
        Dim target As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer(target)
            Dim file As String = Open(editor)
            EditorTests.Find(Of PageService)(editor).TextBox_Description.Text = "Other"
            ClickTab(editor, 1)
            Assert.Equal("Other", Reload(target).Description)
            Assert.Equal("Desc", Reload(file).Description)
        End Using
    End Sub

    <Fact>
    Public Sub ExportImageWritesTheThumbnailBytes()
        Dim target As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer(target)
            Open(editor)
            ClickTab(editor, 2)
            Assert.Equal(Picture(2, 2), IO.File.ReadAllBytes(target))
        End Using
    End Sub

    <Fact>
    Public Sub AnImportedPictureIsSavedWithItsWidthAndAFileThatIsNotAPictureIsRefused()
        Dim notAPicture As String = Path.GetTempFileName()
        IO.File.WriteAllText(notAPicture, "text")
        Dim imageFile As String = Path.GetTempFileName()
        IO.File.WriteAllBytes(imageFile, Picture(3, 1))
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer(notAPicture, imageFile)
            Dim file As String = Open(editor)
            ClickTab(editor, 3)
            Assert.Empty(answers.Messages)
            Assert.Equal(2, EditorTests.Find(Of PageService)(editor).PictureBox_Main.BackgroundImage.Width)
            ClickTab(editor, 3)
            ClickTab(editor, 0)
            Dim saved As Stub = Reload(file)
            Assert.Equal(Picture(3, 1), saved.Data)
            Assert.Equal("3", saved.Nodes("ImageWidth").GetChildren()(0).Value)
        End Using
    End Sub

End Class
