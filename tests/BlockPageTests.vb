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

    ' The photos page lists every picture of the save, the last one too, and also when there are fewer than four.
    <Fact>
    Public Sub ThePhotosPageListsEveryPictureOfTheSave()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(EditorTests.WriteTemp(BuildPhotoSave(5)))
            Dim page As PcitureStream = EditorTests.FindPage(Of PcitureStream)(editor)
            Dim rows As ListViewItem() = page.BlocksListView.Items.Cast(Of ListViewItem)().ToArray()
            Assert.Equal({"photos_00000100", "photos_00000101", "photos_00000102", "photos_00000103", "photos_00000104"}, rows.Select(Function(r) r.Text).OrderBy(Function(t) t))
            Assert.All(rows, Sub(r) Assert.Equal(Picture(Convert.ToInt32(r.Text.Substring(7), 16) - &H100), CType(r.Tag, StoreHelper).Data))
            Assert.All(rows, Sub(r) Assert.Equal("7", r.SubItems(1).Text))
            editor.CloneTreeNode(EditorTests.WriteTemp(BuildPhotoSave(3)))
            Assert.Equal(3, EditorTests.FindPage(Of PcitureStream)(editor).BlocksListView.Items.Count)
        End Using
    End Sub

    ' What the export and replace buttons do without their file dialogs: a selection names its pictures in the
    ' buttons' tips, an export with nothing selected only sets the status back, and a replace with nothing selected asks
    ' for one photo.
    <Fact>
    Public Sub SelectedPhotosAreNamedInTheButtonTipsAndNothingSelectedIsNeitherExportedNorReplaced()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(EditorTests.WriteTemp(BuildPhotoSave(5)))
            Dim page As PcitureStream = EditorTests.FindPage(Of PcitureStream)(editor)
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
            Assert.Equal({"错误"}, Answering(DialogResult.OK, Sub() Click(page, "ReplaceButton_Click")))
            Assert.Equal("就绪", editor.StatusLabel.Text)
        End Using
    End Sub

    ' A photo replaced through its file dialog is in the saved file, and so is an edit made on another page
    ' before the replace (the editor reloads the container after it).
    <Fact>
    Public Sub AReplacedPhotoIsInTheSavedFileWithTheOtherPagesEdits()
        Dim file As String = EditorTests.WriteTemp(BuildPhotoSave(5))
        Dim replacement As Byte() = {&HFF, &HD8, 9, 9, 9}
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            CampValue(editor).Control_Hash.Value = 42
            Dim page As PcitureStream = EditorTests.FindPage(Of PcitureStream)(editor)
            Dim handle As IntPtr = page.BlocksListView.Handle
            page.BlocksListView.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = "photos_00000102").Selected = True
            Using answers As New RibbonTests.Answerer(EditorTests.WriteTemp(replacement))
                Click(page, "ReplaceButton_Click")
            End Using
            editor.GenerateConfig()
        End Using
        Dim saved As New SaveFile(file)
        Assert.True(saved.Load(), saved.LastError)
        Assert.Equal(replacement, saved.Blocks(1).GetStack().Entries(&H102).Data)
        Assert.Equal(Picture(3), saved.Blocks(1).GetStack().Entries(&H103).Data)
        Assert.Equal(42, SaveModelTests.Open(IO.File.ReadAllBytes(file)).ProcessProject().bsz.dataList)
    End Sub

    Private Shared Function CampValue(ByVal editor As RegistryQueue) As EditorOptions
        Return CType(EditorTests.FindPage(Of FunctionStream)(editor).AdvTree_ActiveCampStates.Nodes(2).HostedControl, EditorOptions)
    End Function

    ' The blocks page lists the blocks and the entries of the chosen one (id and length), and a search keeps the
    ' entries whose text holds it.
    <Fact>
    Public Sub TheBlocksPageListsBlocksAndEntriesAndASearchNarrowsThem()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR1)
            editor.CloneTreeNode(EditorTests.WriteTemp(BuildPhotoSave(5)))
            Dim page As NodeLoader = EditorTests.FindPage(Of NodeLoader)(editor)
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
            page.TextBox_Search.Text = "zz"
            deadline = DateTime.Now.AddSeconds(5)
            While page.LabelX1.Text <> "0" AndAlso DateTime.Now < deadline
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            Assert.Empty(page.AdvTree_Entries.Nodes)
            Assert.True(page.Label_Panel_Empty.Visible)
        End Using
    End Sub

    ' An entry replaced through the replace's warning and file dialog is in the saved file; in the first block
    ' (the one the save model reads) too, with the edits made on the pages before it.
    <Fact>
    Public Sub AReplacedEntryOfTheFirstBlockIsInTheSavedFileWithThePagesEdits()
        Dim file As String = EditorTests.WriteTemp(SaveModelTests.BuildSave())
        Dim replacement As Byte() = {0, 0, 0, 5, 0, 0, 0, 3}
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            CampValue(editor).Control_Hash.Value = 42
            Dim page As NodeLoader = EditorTests.FindPage(Of NodeLoader)(editor)
            page.AdvTree_Entries.SelectNode(page.AdvTree_Entries.Nodes.Cast(Of DevComponents.AdvTree.Node)().First(Function(n) CType(CType(n.Tag, Object())(1), Emulator.BitmapStack.StubFactory).Id = &HB), DevComponents.AdvTree.eTreeAction.Mouse)
            Using answers As New RibbonTests.Answerer(EditorTests.WriteTemp(replacement))
                Click(page, "Button_Replace_Click")
            End Using
            editor.GenerateConfig()
        End Using
        Dim saved As New SaveFile(file)
        Assert.True(saved.Load(), saved.LastError)
        Assert.Equal(replacement, saved.Blocks(0).GetStack().Entries(&HB).Data)
        Assert.Equal(42, SaveModelTests.Open(IO.File.ReadAllBytes(file)).ProcessProject().bsz.dataList)
    End Sub

    ' Declining the replace warning leaves the entry as it was.
    <Fact>
    Public Sub DecliningTheReplaceWarningChangesNothing()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR1)
            editor.CloneTreeNode(EditorTests.WriteTemp(BuildPhotoSave(5)))
            Dim page As NodeLoader = EditorTests.FindPage(Of NodeLoader)(editor)
            Click(page, "AdvTree_Blocks_NodeClick", New DevComponents.AdvTree.TreeNodeMouseEventArgs(page.AdvTree_Blocks.Nodes(1), MouseButtons.Left, 1, 0, 0))
            page.AdvTree_Entries.SelectNode(page.AdvTree_Entries.Nodes(0), DevComponents.AdvTree.eTreeAction.Mouse)
            Dim answered As List(Of String) = Answering(DialogResult.No, Sub() Click(page, "Button_Replace_Click"))
            Assert.Single(answered)
            Assert.Equal(Picture(0), editor.SaveFile.Blocks(1).GetStack().Entries(&H100).Data)
        End Using
    End Sub

    ' The bookmarks page lists the bookmark and checkpoint hash of its key first, then the records of the save's
    ' partition groups in group order, each with its hash in eight hex digits; the header counts the rows.
    <Fact>
    Public Sub TheBookmarksPageListsTheKeyHashesAndThePartitionRecords()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR1)
            editor.CloneTreeNode(EditorTests.WriteTemp(SaveModelTests.BuildSave()))
            Dim records As New Dictionary(Of UShort, Emulator.StoreLayout.SolutionScope)
            Dim groups As Integer() = {113821, 113804, 113889}
            For i As Integer = 0 To groups.Length - 1
                records.Add(CUShort(i), New Emulator.StoreLayout.SolutionScope() With {.GroupId = ServerToken.GetHash(Hidden(groups(i))), .bwy = CUInt(&HA0 + i), .bxa = {CByte(i Mod 2), 0, 0, 0}, .Prealloc = New Byte(15) {}, .HashGroupId = New Byte(15) {}, .NameData = New Byte(15) {}})
            Next
            editor.Save.Editor.SpNmDctnry.Add(7UI, records)
            Dim page As BookmarkScope = Nothing
            Assert.Single(Answering(DialogResult.Cancel, Sub() page = New BookmarkScope(editor, "key")))
            Assert.Equal({"00000000", "00000000", "000000A1", "000000A0", "000000A2"}, page.DataGridViewX1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)))
            Assert.Equal("5", page.DataGridViewX1.Columns(0).HeaderText)
        End Using
    End Sub

    ' An id applied to a profile goes into the map, the map is saved in its data file (a big-endian count, then per
    ' entry the key, a 16-bit length and the ASCII text, its bytes reversed as the big-endian writer writes arrays), and a
    ' new page reads it back: the same key is then known.
    <Fact>
    Public Sub TheProfileMapIsSavedInItsDataFileAndReadBack()
        Dim dataFile As String = AppDomain.CurrentDomain.BaseDirectory & Hidden(36138)
        IO.File.Delete(dataFile)
        Try
            Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR1)
                editor.CloneTreeNode(EditorTests.WriteTemp(SaveModelTests.BuildSave()))
                Dim page As New DriveLayout(editor)
                page.TextBoxX3.Text = "0000ABCD"
                page.TextBoxX2.Text = "snap1"
                Assert.Equal({Hidden(36403)}, Answering(DialogResult.OK, Sub() Click(page, "ButtonX4_Click")))
                Assert.Equal({Hidden(36191)}, Answering(DialogResult.OK, Sub() Click(page, "ButtonX2_Click")))
                Assert.Equal(New Byte() {0, 0, 0, 1, 0, 0, &HAB, &HCD, 0, 5, &H31, &H70, &H61, &H6E, &H73}, IO.File.ReadAllBytes(dataFile))
                Using again As New DriveLayout(editor)
                    again.TextBoxX3.Text = "ABCD"
                    again.TextBoxX2.Text = "snap2"
                    Assert.Equal({Hidden(36367)}, Answering(DialogResult.OK, Sub() Click(again, "ButtonX4_Click")))
                    Answering(DialogResult.OK, Sub() Click(again, "ButtonX2_Click"))
                End Using
                Assert.Equal(New Byte() {0, 0, 0, 1, 0, 0, &HAB, &HCD, 0, 5, &H32, &H70, &H61, &H6E, &H73}, IO.File.ReadAllBytes(dataFile))
            End Using
        Finally
            IO.File.Delete(dataFile)
        End Try
    End Sub

    ' Issue 22: the grid lists the profile entries of the save (records of 56 bytes in entry 4, the key at 24), and the
    ' editor's save commits a row's id to its entry: the id of Hidden(36211) clears the entry's flag, any other sets it.
    <Fact>
    Public Sub TheProfilesGridListsTheSavesEntriesAndTheSaveCommitsAnAppliedId()
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(SaveModelTests.BuildSave())
        Dim records As Byte() = New Byte(111) {}
        records(27) = &H11
        records(56 + 27) = &H22
        blocks(0).GetStack().Entries(4).Data = records
        Dim file As String = EditorTests.WriteTemp(SaveFile.Write(blocks))
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            Dim page As DriveLayout = EditorTests.FindPage(Of DriveLayout)(editor)
            Assert.Equal({Hidden(36161) & "00000011", Hidden(36161) & "00000022"}, page.DataGridViewX1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
            page.TextBoxX3.Text = "11"
            page.TextBoxX2.Text = Hidden(36211)
            Answering(DialogResult.OK, Sub() Click(page, "ButtonX4_Click"))
            editor.GenerateConfig()
            Assert.False(editor.Save.Contexts.ProcessProject.col(&H11UI).cdv)
            Assert.True(editor.Save.Contexts.ProcessProject.col(&H22UI).cdv)
        End Using
        Assert.Equal({&H11UI, &H22UI}, SaveModelTests.Open(IO.File.ReadAllBytes(file)).Contexts.ProcessProject.ProcessProject.Select(Function(entry) entry.firstOutput))
    End Sub

    ' Without a data file the export opens no dialog; a confirmed reload reads the file again, so an id applied but not
    ' saved is forgotten.
    <Fact>
    Public Sub WithoutADataFileTheExportDoesNothingAndAReloadForgetsAnIdNotSaved()
        Dim dataFile As String = AppDomain.CurrentDomain.BaseDirectory & Hidden(36138)
        IO.File.Delete(dataFile)
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR1)
            editor.CloneTreeNode(EditorTests.WriteTemp(SaveModelTests.BuildSave()))
            Using page As New DriveLayout(editor)
                Assert.Empty(Answering(DialogResult.OK, Sub() Click(page, "ButtonX3_Click")))
                page.TextBoxX3.Text = "12"
                page.TextBoxX2.Text = "snap"
                Assert.Equal({Hidden(36403)}, Answering(DialogResult.OK, Sub() Click(page, "ButtonX4_Click")))
                Assert.Equal({Hidden(36220), Hidden(36302)}, Answering(DialogResult.Yes, Sub() Click(page, "ButtonX1_Click")))
                Assert.Equal({Hidden(36403)}, Answering(DialogResult.OK, Sub() Click(page, "ButtonX4_Click")))
            End Using
        End Using
        Assert.False(IO.File.Exists(dataFile))
    End Sub

    ' Runs the body with the settings in a new file of their own, then gives the settings file back.
    Private Shared Sub WithNewSettings(ByVal body As Global.System.Action)
        Dim settings As String = SelectionContext.FilePath
        SelectionContext.FilePath = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "settings.txt")
        Try
            body()
        Finally
            SelectionContext.FilePath = settings
        End Try
    End Sub

    ' The saved-locations list's rows, without the grid's row for a new entry.
    Private Shared Function LocationRows(ByVal scope As MenuItemScope) As DataGridViewRow()
        Return scope.LocationsDataGridView.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToArray()
    End Function

    ' A pasted location short of fields is added with zeros for the rest after a warning; one with a field that is not
    ' a number is not added.
    <Fact>
    Public Sub APastedLocationShortOfFieldsIsAddedAfterAWarningAndOneNotANumberIsNot()
        WithNewSettings(Sub()
            Using scope As New MenuItemScope(0, 0, 0, 0)
                Clipboard.SetText("Short,7")
                Assert.Single(Answering(DialogResult.OK, Sub() Click(scope, "ButtonItem1_Click")))
                Clipboard.SetText("Bad,x,1,2,3")
                Assert.Empty(Answering(DialogResult.OK, Sub() Click(scope, "ButtonItem1_Click")))
                Dim rows As DataGridViewRow() = LocationRows(scope)
                Assert.Equal({"Short"}, rows.Select(Function(r) CStr(r.Cells(0).Value)))
                Assert.Equal({7.0, 0.0, 0.0, 0.0}, Enumerable.Range(1, 4).Select(Function(i) CDbl(rows(0).Cells(i).Value)))
            End Using
        End Sub)
    End Sub

    ' Pasted locations are listed, a confirmed delete removes the selected one, the current location is added with
    ' the values the list was made with, and closing the list's window stores the locations: a new list shows them.
    <Fact>
    Public Sub SavedLocationsArePastedDeletedAddedAndStoredWhenTheWindowCloses()
        WithNewSettings(Sub()
            Dim scope As New MenuItemScope(1.5F, 2.5F, 3.5F, 4.5F)
            Clipboard.SetText("Camp,10,20,30,40")
            Click(scope, "ButtonItem1_Click")
            Clipboard.SetText("Fort" & vbTab & "5" & vbTab & "6" & vbTab & "7" & vbTab & "8")
            Click(scope, "ButtonItem1_Click")
            Dim rows As DataGridViewRowCollection = scope.LocationsDataGridView.Rows
            Assert.Equal({"Camp", "Fort"}, LocationRows(scope).Select(Function(r) CStr(r.Cells(0).Value)))
            Assert.Equal({10.0, 20.0, 30.0, 40.0}, Enumerable.Range(1, 4).Select(Function(i) CDbl(rows(0).Cells(i).Value)))
            Dim handle As IntPtr = scope.LocationsDataGridView.Handle
            scope.LocationsDataGridView.ClearSelection()
            rows(1).Selected = True
            Assert.Single(Answering(DialogResult.Yes, Sub() Click(scope, "DeleteButton_Click")))
            Click(scope, "AddCurrentLocationButton_Click")
            Dim added As DataGridViewRow = LocationRows(scope).Last()
            Assert.Equal({1.5, 2.5, 3.5, 4.5}, Enumerable.Range(1, 4).Select(Function(i) CDbl(added.Cells(i).Value)))
            Assert.DoesNotContain("Fort", rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
            Dim window As Form = scope.ProcessProject()
            window.Show()
            window.Close()
            Assert.True(scope.IsDisposed)
            Using reloaded As New MenuItemScope(0, 0, 0, 0)
                Dim names As String() = LocationRows(reloaded).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
                Assert.Contains("Camp", names)
                Assert.DoesNotContain("Fort", names)
                Dim camp As DataGridViewRow = reloaded.LocationsDataGridView.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "Camp")
                Assert.Equal({10.0, 20.0, 30.0, 40.0}, Enumerable.Range(1, 4).Select(Function(i) CDbl(camp.Cells(i).Value)))
            End Using
        End Sub)
    End Sub

    ' A stored list of one location with no record separator after it is listed, and closing the window keeps it.
    <Fact>
    Public Sub ASingleStoredLocationIsListedAndKeptWhenTheWindowCloses()
        WithNewSettings(Sub()
            SelectionContext.ReduceImage(Hidden(17921), "Camp,10,20,30,40", True)
            Dim scope As New MenuItemScope(0, 0, 0, 0)
            Assert.Equal({"Camp"}, LocationRows(scope).Select(Function(r) CStr(r.Cells(0).Value)))
            Dim window As Form = scope.ProcessProject()
            window.Show()
            window.Close()
            Assert.StartsWith("Camp,10,20,30,40", SelectionContext.CloneTreeNode(Hidden(17921)))
        End Sub)
    End Sub

    ' A stored location whose X is not a number still lets the list open, with the location listed.
    <Fact>
    Public Sub AStoredLocationWithAnXThatIsNotANumberStillOpensTheList()
        WithNewSettings(Sub()
            SelectionContext.ReduceImage(Hidden(17921), "Camp,x,20|", True)
            Using scope As New MenuItemScope(0, 0, 0, 0)
                Assert.Equal({"Camp"}, LocationRows(scope).Select(Function(r) CStr(r.Cells(0).Value)))
            End Using
        End Sub)
    End Sub

    ' The current location added to the list is stored when the window closes.
    <Fact>
    Public Sub TheAddedCurrentLocationIsStoredWhenTheWindowCloses()
        WithNewSettings(Sub()
            Dim scope As New MenuItemScope(1.5F, 2.5F, 3.5F, 4.5F)
            Click(scope, "AddCurrentLocationButton_Click")
            Dim window As Form = scope.ProcessProject()
            window.Show()
            window.Close()
            Using reloaded As New MenuItemScope(0, 0, 0, 0)
                Dim rows As DataGridViewRow() = LocationRows(reloaded)
                Assert.Equal({1.5, 2.5, 3.5, 4.5}, Enumerable.Range(1, 4).Select(Function(i) CDbl(rows.Single().Cells(i).Value)))
            End Using
        End Sub)
    End Sub

    ' A profile entry tile switched on adds its entry to the save's profile entries, a value applied through it is the
    ' entry's value, the counter of its list counts the list's files the save holds, and switched off the entry is gone.
    <Fact>
    Public Sub AProfileEntryTileTogglesItsEntryAndItsListCountsIt()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR1), window As New Form()
            editor.CloneTreeNode(EditorTests.WriteTemp(SaveModelTests.BuildSave()))
            Dim key As UInteger = Jenkins.OneAtATime("data\photo.bin")
            Dim list As New XmlFileDictionary(editor, "Files", 2)
            window.Controls.Add(list)
            XmlFileLists.GetFiles(window).Add("photo", New WindowStack("\Data\Photo.bin"))
            XmlFileLists.GetFiles(window).Add("other", New WindowStack("\Data\Other.bin"))
            Dim tile As New OptionsDictionary(editor, "Photo", New WindowStack("0x" & key.ToString("X8")))
            list.Controls.Add(tile)
            tile.SetPresent(True)
            Assert.True(tile.IsEnabled())
            Assert.True(tile.Apply(3))
            Assert.Equal(3UI, editor.Profile.Entries.Find(key).Value)
            Assert.Equal(3UI, tile.GetValue())
            tile.UpdateImage()
            tile.RefreshParent()
            Assert.Equal("12", list.Label_Count.Text)
            tile.SetPresent(False)
            Assert.Null(editor.Profile.Entries.Find(key))
            Assert.False(tile.IsEnabled())
            Assert.False(tile.SetValue(1))
            tile.RefreshParent()
            Assert.Equal("02", list.Label_Count.Text)
        End Using
    End Sub

    ' The slot list offers twenty slots, the last the autosave, and Submit closes the dialog with OK.
    <Fact>
    Public Sub TheLastSaveSlotIsTheAutosaveAndSubmitAnswersOk()
        Using dialog As New TreeNodeManager()
            Assert.Equal(20, dialog.SaveSlotComboBox.Items.Count)
            dialog.SaveSlotComboBox.SelectedIndex = 19
            Assert.Equal("Slot 20 - (AutoSave)", dialog.SaveSlotComboBox.Text)
            Assert.Equal("SRDR30019", dialog.ckv())
            Click(dialog, "OKButtonX_Click")
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
        End Using
    End Sub

    ' The hash box takes hex digits of either case and backspace, and refuses any other key; Submit answers OK.
    <Fact>
    Public Sub TheHashEntryRefusesKeysThatAreNotHexAndSubmitAnswersOk()
        Using dialog As New StreamStream()
            Dim refused As Func(Of Char, Boolean) = Function(key)
                                                        Dim args As New KeyPressEventArgs(key)
                                                        dialog.GetType().GetMethod("TextBox_Hash_KeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dialog, New Object() {dialog.TextBox_Hash, args})
                                                        Return args.Handled
                                                    End Function
            Assert.All("0189abcdefABCDEF" & vbBack, Sub(key) Assert.False(refused(key), key))
            Assert.All("gGxz -.", Sub(key) Assert.True(refused(key), key))
            Click(dialog, "Button_Submit_Click")
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
        End Using
    End Sub

    ' The text window takes its caption, and the Submit button's text when one is given; Submit answers OK.
    <Fact>
    Public Sub TheTextWindowTakesItsCaptionAndButtonTextAndSubmitAnswersOk()
        Using window As New DriveTree(SystemIcons.Information, "Caption", "Apply")
            Assert.Equal("Caption", window.Text)
            Assert.Equal("Apply", window.Button_Submit.Text)
            Click(window, "Button_Submit_Click")
            Assert.Equal(DialogResult.OK, window.DialogResult)
        End Using
        Using window As New DriveTree(Nothing, "Caption")
            Assert.Equal(Hidden(15724), window.Button_Submit.Text)
        End Using
    End Sub

End Class
