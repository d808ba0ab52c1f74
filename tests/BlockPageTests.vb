Imports RedDeadRedemptionSaveEditor

' The photos, raw blocks, bookmarks, profile map and saved locations pages, the profile entry tiles and the
' small dialogs, created as the editor creates them and driven through the handlers a user triggers.
Public Class BlockPageTests

    ''' <summary>
    ''' A built save (SaveModelTests.BuildSave) with a second block "photos" holding count pictures: entry i
    ''' (id &H100 + i) is the JPEG marker FF D8 followed by i and four more bytes.
    ''' </summary>
    Friend Shared Function BuildPhotoSave(ByVal count As Integer) As Byte()
        Dim blocks As New List(Of Emulator.FileQueue)(SaveFile.Read(SaveModelTests.BuildSave()))
        Dim stack As New Emulator.BitmapStack()
        For i As Integer = 0 To count - 1
            stack.Entries.Add(&H100 + i, New Emulator.BitmapStack.StubFactory(stack, &H100 + i, Picture(i)))
        Next
        blocks.Add(New Emulator.FileQueue("photos", False, stack))
        Return SaveFile.Write(blocks.ToArray())
    End Function

    Friend Shared Function Picture(ByVal i As Integer) As Byte()
        Return New Byte() {&HFF, &HD8, CByte(i), 1, 2, 3, 4}
    End Function

    Private Shared Function WriteTemp(ByVal data As Byte()) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    ''' <summary>
    ''' The page of type T the editor created for the open save (the Data of its menu tile).
    ''' </summary>
    Private Shared Function FindPage(Of T As Control)(ByVal host As Control) As T
        For Each child As Control In host.Controls
            Dim tile As ResourceTree = TryCast(child, ResourceTree)
            If tile IsNot Nothing AndAlso TypeOf tile.Data Is T Then Return CType(tile.Data, T)
            Dim found As T = FindPage(Of T)(child)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Runs action while a timer answers every modal window the code opens (message boxes, the folder
    ''' dialog) with answer; gives the captions of the windows answered, in order.
    ''' </summary>
    Friend Shared Function Answering(ByVal answer As DialogResult, ByVal work As Global.System.Action) As List(Of String)
        Dim captions As New List(Of String)
        Using timer As New Timer() With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                           If window.Modal AndAlso window.DialogResult = DialogResult.None Then
                                               captions.Add(window.Text)
                                               window.DialogResult = answer
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            work()
        End Using
        Return captions
    End Function

    ''' <summary>
    ''' Calls the (private) handler a user's click runs.
    ''' </summary>
    Friend Shared Sub Click(ByVal target As Object, ByVal handler As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, New Object() {Nothing, If(args, EventArgs.Empty)})
    End Sub

    Private Shared Function Hidden(ByVal offset As Integer) As String
        Return ChrW(&HA4) & offset.ToString()
    End Function

    ' J46: the photos page lists the pictures of the save as its code says: not the last one, and none at all under four.
    <Fact>
    Public Sub ThePhotosPageListsThePicturesOfTheSaveButTheLastAndNoneUnderFour()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(WriteTemp(BuildPhotoSave(5)))
            Dim page As PcitureStream = FindPage(Of PcitureStream)(editor.Panel_Pages)
            Dim rows As ListViewItem() = page.BlocksListView.Items.Cast(Of ListViewItem)().ToArray()
            Assert.Equal({"photos_00000100", "photos_00000101", "photos_00000102", "photos_00000103"}, rows.Select(Function(r) r.Text).OrderBy(Function(t) t))
            Assert.All(rows, Sub(r) Assert.Equal(Picture(Convert.ToInt32(r.Text.Substring(7), 16) - &H100), CType(r.Tag, StoreHelper).Data))
            Assert.All(rows, Sub(r) Assert.Equal("7", r.SubItems(1).Text))
            editor.CloneTreeNode(WriteTemp(BuildPhotoSave(3)))
            Assert.Empty(FindPage(Of PcitureStream)(editor.Panel_Pages).BlocksListView.Items)
        End Using
    End Sub

    ' J46: what the export and replace buttons do without their file dialogs: a selection names its pictures in the
    ' buttons' tips, and an export with nothing selected only sets the status back.
    <Fact>
    Public Sub SelectedPhotosAreNamedInTheButtonTipsAndAnExportOfNothingOnlyResetsTheStatus()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(WriteTemp(BuildPhotoSave(5)))
            Dim page As PcitureStream = FindPage(Of PcitureStream)(editor.Panel_Pages)
            Dim first As ListViewItem = page.BlocksListView.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = "photos_00000100")
            Dim second As ListViewItem = page.BlocksListView.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = "photos_00000101")
            Dim handle As IntPtr = page.BlocksListView.Handle
            first.Selected = True
            Click(page, "BlocksListView_SelectedIndexChanged")
            Assert.Equal("导出 photos_00000100。", page.SuperTooltip.GetSuperTooltip(page.ExtractButton).BodyText)
            Assert.Equal("用文件替换 photos_00000100。", page.SuperTooltip.GetSuperTooltip(page.ReplaceButton).BodyText)
            second.Selected = True
            Click(page, "BlocksListView_SelectedIndexChanged")
            Dim names As String() = page.BlocksListView.SelectedItems.Cast(Of ListViewItem)().Select(Function(r) r.Text).ToArray()
            Assert.Equal("导出: " & names(0) & ", " & names(1) & "。", page.SuperTooltip.GetSuperTooltip(page.ExtractButton).BodyText)
            Assert.Equal("请选择一张照片进行替换。", page.SuperTooltip.GetSuperTooltip(page.ReplaceButton).BodyText)
            first.Selected = False
            second.Selected = False
            Click(page, "ExtractButton_Click")
            Assert.Equal("就绪", editor.StatusLabel.Text)
        End Using
    End Sub

    ' J46: the replace's steps after its file dialog: the new bytes go into the listed picture, the editor reloads the
    ' container, and the saved file holds them.
    <Fact>
    Public Sub AReplacedPhotoIsInTheSavedFile()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = WriteTemp(BuildPhotoSave(5))
            editor.CloneTreeNode(file)
            Dim page As PcitureStream = FindPage(Of PcitureStream)(editor.Panel_Pages)
            Dim row As ListViewItem = page.BlocksListView.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = "photos_00000102")
            Dim replacement As Byte() = {&HFF, &HD8, 9, 9, 9}
            CType(row.Tag, StoreHelper).Data = replacement
            editor.RefreshSave(editor.CurrentSave.Container)
            Assert.Equal(replacement, FindPage(Of PcitureStream)(editor.Panel_Pages).BlocksListView.Items.Cast(Of ListViewItem)().Select(Function(r) CType(r.Tag, StoreHelper)).First(Function(p) p.Name = "photos_00000102").Data)
            editor.GenerateConfig()
            Dim saved As New SaveFile(file)
            Assert.True(saved.Load(), saved.LastError)
            Assert.Equal(replacement, saved.Blocks(1).GetStack().Entries(&H102).Data)
            Assert.Equal(Picture(3), saved.Blocks(1).GetStack().Entries(&H103).Data)
        End Using
    End Sub

    ' J47: the blocks page lists the blocks and the entries of the chosen one (id and length), and a search keeps the
    ' entries whose text holds it.
    <Fact>
    Public Sub TheBlocksPageListsBlocksAndEntriesAndASearchNarrowsThem()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(WriteTemp(BuildPhotoSave(5)))
            Dim page As NodeLoader = FindPage(Of NodeLoader)(editor.Panel_Pages)
            Assert.Equal({"save", "photos"}, page.AdvTree_Blocks.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) n.Text))
            Assert.Equal(&H16, page.AdvTree_Entries.Nodes.Count)
            Click(page, "AdvTree_Blocks_NodeClick", New DevComponents.AdvTree.TreeNodeMouseEventArgs(page.AdvTree_Blocks.Nodes(1), MouseButtons.Left, 1, 0, 0))
            Assert.Equal({"000002567", "000002577", "000002587", "000002597", "000002607"}, page.AdvTree_Entries.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) n.Text))
            Assert.Equal("5", page.LabelX1.Text)
            page.TextBox_Search.Text = "00000258"
            Dim deadline As DateTime = DateTime.Now.AddSeconds(5)
            While page.LabelX1.Text <> "1" AndAlso DateTime.Now < deadline
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            Assert.Equal({"000002587"}, page.AdvTree_Entries.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) n.Text))
        End Using
    End Sub

    ' J47: the replace's steps after its warning and file dialog, on the entry the user selected: the saved file holds
    ' the new bytes.
    <Fact>
    Public Sub AReplacedEntryIsInTheSavedFile()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = WriteTemp(BuildPhotoSave(5))
            editor.CloneTreeNode(file)
            Dim page As NodeLoader = FindPage(Of NodeLoader)(editor.Panel_Pages)
            Click(page, "AdvTree_Blocks_NodeClick", New DevComponents.AdvTree.TreeNodeMouseEventArgs(page.AdvTree_Blocks.Nodes(1), MouseButtons.Left, 1, 0, 0))
            page.AdvTree_Entries.SelectNode(page.AdvTree_Entries.Nodes(1), DevComponents.AdvTree.eTreeAction.Mouse)
            Dim tag As Object() = CType(page.AdvTree_Entries.SelectedNode.Tag, Object())
            Dim stack As Emulator.BitmapStack = CType(tag(0), Emulator.BitmapStack)
            Dim entry As Emulator.BitmapStack.StubFactory = CType(tag(1), Emulator.BitmapStack.StubFactory)
            Dim replacement As Byte() = {1, 2, 3}
            editor.SaveFile.SetModified()
            entry.GetParent().Unpack(True)
            entry.Data = replacement
            Assert.True(stack.Rebuild())
            editor.GenerateConfig()
            Dim saved As New SaveFile(file)
            Assert.True(saved.Load(), saved.LastError)
            Assert.Equal(replacement, saved.Blocks(1).GetStack().Entries(&H101).Data)
        End Using
    End Sub

    ' J47: declining the replace warning leaves the entry as it was.
    <Fact>
    Public Sub DecliningTheReplaceWarningChangesNothing()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(WriteTemp(BuildPhotoSave(5)))
            Dim page As NodeLoader = FindPage(Of NodeLoader)(editor.Panel_Pages)
            Click(page, "AdvTree_Blocks_NodeClick", New DevComponents.AdvTree.TreeNodeMouseEventArgs(page.AdvTree_Blocks.Nodes(1), MouseButtons.Left, 1, 0, 0))
            page.AdvTree_Entries.SelectNode(page.AdvTree_Entries.Nodes(0), DevComponents.AdvTree.eTreeAction.Mouse)
            Dim answered As List(Of String) = Answering(DialogResult.No, Sub() Click(page, "Button_Replace_Click"))
            Assert.Single(answered)
            Assert.Equal(Picture(0), editor.SaveFile.Blocks(1).GetStack().Entries(&H100).Data)
        End Using
    End Sub

    <Fact>
    Public Sub Explore()
        Dim msgs As New List(Of String)
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(WriteTemp(BuildPhotoSave(5)))
            Try
                Dim page As PcitureStream = FindPage(Of PcitureStream)(editor.Panel_Pages)
                Dim h As IntPtr = page.BlocksListView.Handle
                page.BlocksListView.Items(0).Selected = True
                msgs.Add("sel " & page.BlocksListView.SelectedItems.Count & " " & page.BlocksListView.Items(0).Selected & " " & page.BlocksListView.IsHandleCreated)
                Click(page, "BlocksListView_SelectedIndexChanged")
                msgs.Add("tip " & (page.SuperTooltip.GetSuperTooltip(page.ExtractButton) Is Nothing))
            Catch ex As Exception
                msgs.Add(ex.ToString())
            End Try
            Try
                Dim bm As BookmarkScope = Nothing
                msgs.Add(String.Join(";", Answering(DialogResult.Cancel, Sub() bm = New BookmarkScope(editor, "x"))))
                msgs.Add("bm rows " & bm.DataGridViewX1.Rows.Count)
            Catch ex As Exception
                msgs.Add(ex.ToString())
            End Try
        End Using
        IO.File.WriteAllText("/tmp/explore.txt", String.Join(vbLf, msgs))
    End Sub

End Class
