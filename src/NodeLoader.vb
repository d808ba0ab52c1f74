' Shows the blocks of the editor's save file in one tree and the entries of the selected block in
' a second tree, and lets the user search, export and replace entry data. Construction loads the
' blocks and selects the first one. Each block click goes through LoadEntries, which builds entry
' nodes once per block and keeps them in BlockEntries, so later clicks and the search filter reuse
' the same Node objects. Typing starts SearchTimer, whose ticks call FilterEntries once typing
' pauses. DeployPackage disposes every node and then this instance, so it must be the last call
' made on it.
Imports DevComponents.AdvTree

Public NotInheritable Class NodeLoader

    ''' <summary>
    ''' Editor passed to the constructor; it supplies the save file and receives status updates,
    ''' commits and refreshes from the handlers.
    ''' </summary>
    Private MainEditor As RegistryQueue = Nothing
    ''' <summary>
    ''' Entry nodes cached per block, filled by LoadEntries and read by FilterEntries. A block is
    ''' added only when it yields at least one entry, so a block with no entries is read again on
    ''' each visit.
    ''' </summary>
    Private BlockEntries As New Dictionary(Of Emulator.FileQueue, List(Of Node))
    ''' <summary>
    ''' Block whose entries were last loaded; FilterEntries searches only this block's cached nodes.
    ''' It stays Nothing until the first LoadEntries call.
    ''' </summary>
    Private CurrentBlock As Emulator.FileQueue = Nothing
    ''' <summary>
    ''' Set once the user answers Yes to the replace warning, so the warning appears at most once
    ''' per instance.
    ''' </summary>
    Private ReplaceWarned As Boolean = False
    ''' <summary>
    ''' Copied from the designer node Node1 before that node is disposed, then given to every entry
    ''' node.
    ''' </summary>
    Private EntryImage As Image = Nothing
    ''' <summary>
    ''' True from the first keystroke until the timer runs the filter; keeps TextChanged from
    ''' starting a timer that is already running.
    ''' </summary>
    Private SearchPending As Boolean = False
    ''' <summary>
    ''' Counts timer ticks since the last keystroke; TextChanged resets it to zero, and the filter
    ''' runs on the first tick that finds it at one or more.
    ''' </summary>
    Private SearchTicks As Integer = 0

    ''' <summary>
    ''' Order matters here: the designer fields exist only after InitializeComponent, and
    ''' Node1.Image must be read before Node1.Dispose.
    ''' </summary>
    Public Sub New(ByVal Caption As RegistryQueue)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        MainEditor = Caption

        'Add any initialization after the InitializeComponent() call
        EntryImage = Node1.Image

        ' Both trees and the cache start empty before the real blocks are loaded.
        AdvTree_Blocks.Nodes.Clear()
        AdvTree_Entries.Nodes.Clear()
        BlockEntries.Clear()
        Node1.Dispose()

        ' Fills the block tree and, when there is at least one block, selects the first one and
        ' shows its entries; the Boolean result is not used here.
        LoadBlocks(Caption.SaveFile.Blocks)

        ' Stays hidden until FilterEntries finds no matches, or no cached entries for the current
        ' block.
        Label_Panel_Empty.Visible = False
    End Sub

    ''' <summary>
    ''' Returns True only when Items holds at least one block. Nothing, an empty array or an
    ''' exception while building the nodes returns False and leaves the block tree cleared.
    ''' </summary>
    Private Function LoadBlocks(ByVal Items As Emulator.FileQueue()) As Boolean
        AdvTree_Blocks.Nodes.Clear()
        AdvTree_Blocks.Refresh()
        AdvTree_Blocks.Invalidate()
        AdvTree_Blocks.Update()
        ' Lets the cleared tree repaint before the loop; DoEvents also runs any queued user input
        ' at this point.
        Application.DoEvents()

        Try
            If Items IsNot Nothing Then
                If Items.Count > 0 Then
                    Dim BlockNodes As New List(Of Node)()
                    For i As Integer = 0 To Items.Count - 1
                        Dim BlockNode As New Node()
                        ' The Tag holds the block's FileQueue, which NodeClick casts back to load
                        ' that block's entries.
                        BlockNode.Tag = Items(i)
                        If Items(i).IsFolder Then
                            BlockNode.Text = ""
                        Else
                            BlockNode.Text = Items(i).DisplayName
                        End If
                        BlockNodes.Add(BlockNode)
                        Application.DoEvents()
                    Next

                    AdvTree_Blocks.Nodes.Clear()
                    AdvTree_Blocks.Nodes.AddRange(BlockNodes.ToArray())
                    AdvTree_Blocks.Refresh()
                    AdvTree_Blocks.Invalidate()
                    AdvTree_Blocks.Update()
                    Application.DoEvents()

                    ' Selecting and loading each have their own empty Catch, so a failure in
                    ' either still lets the function return True.
                    Try
                        AdvTree_Blocks.SelectNode(BlockNodes(0), eTreeAction.Code)
                    Catch ex As Exception
                    End Try

                    Try
                        LoadEntries(CType(BlockNodes(0).Tag, Emulator.FileQueue))
                    Catch ex As Exception
                    End Try

                    Return True
                End If
            End If
        Catch ex As Exception
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Shows the entries of Item, building their nodes on the first visit and reusing the cached
    ''' nodes afterwards. Returns True when it finishes, and both paths set LabelX1 to the number of
    ''' nodes shown.
    ''' </summary>
    Private Function LoadEntries(ByVal Item As Emulator.FileQueue) As Boolean
        ' Set first, so FilterEntries works on this block even if building the entries fails
        ' later.
        CurrentBlock = Item

        AdvTree_Entries.Nodes.Clear()
        AdvTree_Entries.Refresh()
        AdvTree_Entries.Invalidate()
        AdvTree_Entries.Update()
        Application.DoEvents()

        Dim Count As Integer
        ' Cached path: the same Node objects are put back, so search results and selection work on
        ' one set of nodes per block.
        If BlockEntries.ContainsKey(Item) Then
            AdvTree_Entries.Nodes.AddRange(BlockEntries(Item).ToArray())
            AdvTree_Entries.Refresh()
            AdvTree_Entries.Invalidate()
            AdvTree_Entries.Update()
            Count = AdvTree_Entries.Nodes.Count
            LabelX1.Text = Count.ToString() & ""
            Application.DoEvents()
            Return True
        Else
            ' First visit: one node per item in Stack.Entries, in the order it enumerates them.
            Dim EntryNodes As New List(Of Node)()
            If Item IsNot Nothing Then
                Dim Stack As Emulator.BitmapStack = Item.GetStack()
                If Stack IsNot Nothing Then
                    For Each Entry As KeyValuePair(Of Integer, Emulator.BitmapStack.StubFactory) In Stack.Entries
                        Dim EntryNode As New Node()
                        EntryNode.Image = EntryImage
                        ' Tag layout is a two-element array, index 0 the owning stack and index 1
                        ' the entry; the extract and replace handlers read these indexes.
                        EntryNode.Tag = New Object() {Stack, Entry.Value}
                        ' The id text is left-padded with zeros to at least eight characters (a
                        ' three-character id text gets five leading zeros), then the data length
                        ' in bytes is appended.
                        EntryNode.Text = "" & Entry.Value.Id.ToString("").PadLeft(8, "0"c)
                        EntryNode.Text &= "" & CStr(Entry.Value.Data.Length)
                        EntryNodes.Add(EntryNode)
                        Application.DoEvents()
                    Next
                End If
            End If

            AdvTree_Entries.Nodes.Clear()
            ' Only non-empty results are cached; for a block with no entries the tree stays empty
            ' and LabelX1 shows 0.
            If EntryNodes.Count > 0 Then
                BlockEntries.Add(Item, EntryNodes)
                AdvTree_Entries.Nodes.AddRange(EntryNodes.ToArray())
            End If
            AdvTree_Entries.Refresh()
            AdvTree_Entries.Invalidate()
            AdvTree_Entries.Update()
            Count = AdvTree_Entries.Nodes.Count
            LabelX1.Text = Count.ToString() & ""
            Application.DoEvents()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Copies the block nodes out, clears both trees, disposes every block node and every cached
    ''' entry node, then disposes this instance. An error disposing one node is ignored, so the
    ''' remaining nodes are still released.
    ''' </summary>
    Public Sub DeployPackage()
        Dim BlockNodes As New List(Of Node)()

        ' Copied into a list so the nodes are disposed after the tree's collection is cleared, not
        ' while it is being enumerated.
        For Each BlockNode As Node In AdvTree_Blocks.Nodes
            BlockNodes.Add(BlockNode)
            Application.DoEvents()
        Next

        AdvTree_Blocks.Nodes.Clear()
        AdvTree_Entries.Nodes.Clear()

        For Each BlockNode As Node In BlockNodes
            Try
                BlockNode.Dispose()
            Catch
            End Try
            Application.DoEvents()
        Next
        BlockNodes.Clear()

        For Each Pair As KeyValuePair(Of Emulator.FileQueue, List(Of Node)) In BlockEntries
            For Each EntryNode As Node In Pair.Value
                Try
                    EntryNode.Dispose()
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next
            Application.DoEvents()
        Next

        BlockEntries.Clear()
        ' Must come last; nothing on this instance should be used after this call.
        Me.Dispose()
    End Sub

    Private Sub AdvTree_Blocks_NodeClick(ByVal sender As Object, ByVal e As TreeNodeMouseEventArgs) Handles AdvTree_Blocks.NodeClick
        Try
            ' The Tag is the FileQueue stored by LoadBlocks; any failure while loading is
            ' swallowed.
            LoadEntries(CType(e.Node.Tag, Emulator.FileQueue))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the entry tree from the current block's cached nodes, keeping those whose text
    ''' contains the search text. With no current block or no cached list, the tree is emptied and
    ''' the empty label shown. LabelX1 always ends with the count shown.
    ''' </summary>
    Private Sub FilterEntries()
        Dim Matches As List(Of Node)
        If CurrentBlock IsNot Nothing AndAlso BlockEntries.ContainsKey(CurrentBlock) Then
            AdvTree_Entries.Nodes.Clear()
            Matches = New List(Of Node)()

            For Each EntryNode As Node In BlockEntries(CurrentBlock)
                ' Both sides are lowered, so the test is a case-insensitive substring match; an
                ' empty search box keeps every node.
                If Replace(EntryNode.Text.ToLower(), "", "").Contains(TextBox_Search.Text.ToLower()) Then
                    Matches.Add(EntryNode)
                End If
                Application.DoEvents()
            Next

            AdvTree_Entries.Nodes.Clear()
            AdvTree_Entries.Refresh()

            ' The empty label is shown exactly when no node matches, and the tree gets the matches
            ' only when there is at least one.
            If Matches.Count = 0 Then
                Label_Panel_Empty.Visible = True
                Label_Panel_Empty.Text = ""
            Else
                Label_Panel_Empty.Visible = False
            End If

            If Matches.Count > 0 Then
                AdvTree_Entries.Nodes.AddRange(Matches.ToArray())
                AdvTree_Entries.Refresh()
            End If
        Else
            AdvTree_Entries.Nodes.Clear()
            AdvTree_Entries.Refresh()
            Label_Panel_Empty.Text = ""
            Label_Panel_Empty.Visible = True
        End If

        Dim Count As Integer = AdvTree_Entries.Nodes.Count
        LabelX1.Text = Count.ToString() & ""
    End Sub

    ''' <summary>
    ''' A tick that finds SearchTicks at zero only counts. The next tick without a keystroke in
    ''' between stops the timer and filters, so with an interval of T the filter runs between T and
    ''' 2T after the last keystroke.
    ''' </summary>
    Private Sub SearchTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTimer.Tick
        If SearchTicks >= 1 Then
            SearchPending = False
            SearchTimer.Stop()
            FilterEntries()
        End If
        ' Also runs after a filter; TextChanged sets it back to zero before the timer is started
        ' again.
        SearchTicks += 1
    End Sub

    Private Sub TextBox_Search_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Search.TextChanged
        ' Each keystroke restarts the count. The timer starts only when none is pending, so a
        ' burst of typing leads to one filter run.
        SearchTicks = 0
        If Not SearchPending Then
            SearchPending = True
            SearchTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' Writes entry data to disk. One selected entry goes to a file chosen in a save dialog;
    ''' several go into a chosen folder, each file named by its padded id. Any exception re-enables
    ''' both trees and shows its message, and the status returns to Ready at the end.
    ''' </summary>
    Private Sub Button_Extract_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Extract.Click
        Dim Entry As Emulator.BitmapStack.StubFactory
        Dim SaveDialog As SaveFileDialog
        Dim FolderDialog As FolderBrowserDialog
        Dim Extracted As Integer
        Dim ExtractedFiles, FailedFiles As String

        Try
            If AdvTree_Entries.SelectedNodes IsNot Nothing Then
                If AdvTree_Entries.SelectedNodes.Count = 1 Then
                    ' TryCast leaves Entry as Nothing for a Tag without an entry at index 1, and
                    ' then nothing is written.
                    Entry = TryCast(CType(AdvTree_Entries.SelectedNodes(0).Tag, Object())(1), Emulator.BitmapStack.StubFactory)
                    If Entry IsNot Nothing Then
                        SaveDialog = New SaveFileDialog()
                        SaveDialog.Title = ""
                        SaveDialog.FileName = "" & Entry.Id.ToString("").PadLeft(8, "0"c) & ""
                        If SaveDialog.ShowDialog() = DialogResult.OK Then
                            ' The status and message appear only when WriteFile returns True; a
                            ' False result shows nothing.
                            If ServerToken.WriteFile(SaveDialog.FileName, Entry.Data, False) Then
                                MainEditor.SetStatus("" & Entry.Id.ToString("").PadLeft(8, "0"c) & "", RegistryQueue.RegistryService.Success, IconProvider.AssistantInvoker.Information)
                                MessageBox.Show("" & Entry.Id.ToString("").PadLeft(8, "0"c) & "", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                ElseIf AdvTree_Entries.SelectedNodes.Count > 1 Then
                    FolderDialog = New FolderBrowserDialog()
                    If FolderDialog.ShowDialog() = DialogResult.OK Then
                        Extracted = 0
                        ExtractedFiles = ""
                        FailedFiles = ""

                        ' Both trees are disabled while writing, so the DoEvents calls in the loop
                        ' cannot change the selection or the shown block mid-export.
                        AdvTree_Blocks.Enabled = False
                        AdvTree_Entries.Enabled = False

                        ' ExtractedFiles and FailedFiles collect padded ids for the report, and
                        ' Extracted counts the successes.
                        For Each EntryNode As Node In AdvTree_Entries.SelectedNodes
                            Dim SelectedEntry As Emulator.BitmapStack.StubFactory = Nothing
                            Try
                                SelectedEntry = TryCast(CType(EntryNode.Tag, Object())(1), Emulator.BitmapStack.StubFactory)
                                If SelectedEntry IsNot Nothing Then
                                    Dim FilePath As String = FolderDialog.SelectedPath & "\" & "" & SelectedEntry.Id.ToString("").PadLeft(8, "0"c) & ""
                                    ' An entry counts as extracted only if WriteFile returns True
                                    ' and the file then exists. If WriteFile returns False or
                                    ' throws, the entry is listed as failed and the loop continues.
                                    If ServerToken.WriteFile(FilePath, SelectedEntry.Data, False) Then
                                        If My.Computer.FileSystem.FileExists(FilePath) Then
                                            ExtractedFiles = ExtractedFiles & "" & "" & SelectedEntry.Id.ToString("").PadLeft(8, "0"c) & ""
                                            Extracted += 1
                                        Else
                                            FailedFiles = FailedFiles & "" & "" & SelectedEntry.Id.ToString("").PadLeft(8, "0"c) & ""
                                        End If
                                    Else
                                        FailedFiles = FailedFiles & "" & "" & SelectedEntry.Id.ToString("").PadLeft(8, "0"c) & ""
                                    End If
                                End If
                            Catch ex As Exception
                                ' If the Tag cast itself throws, SelectedEntry is still Nothing,
                                ' and that node is left out of both lists.
                                If SelectedEntry IsNot Nothing Then
                                    FailedFiles = FailedFiles & "" & "" & SelectedEntry.Id.ToString("").PadLeft(8, "0"c) & ""
                                End If
                            End Try
                            Application.DoEvents()
                        Next

                        If Not String.IsNullOrEmpty(ExtractedFiles) Then
                            ExtractedFiles = "" & ExtractedFiles
                        End If
                        If Not String.IsNullOrEmpty(FailedFiles) Then
                            FailedFiles = "" & "" & FailedFiles
                        End If

                        ' The report lists successes then failures, and the status gets the
                        ' success count. The trees are re-enabled only after the report dialog
                        ' closes.
                        Dim Report As New PcitureProvider(MainEditor.FindForm().Icon, "", ExtractedFiles & FailedFiles)
                        MainEditor.SetStatus(Extracted.ToString() & "", RegistryQueue.RegistryService.Success, IconProvider.AssistantInvoker.Information)
                        Report.ShowDialog()
                        Report.Dispose()

                        AdvTree_Blocks.Enabled = True
                        AdvTree_Entries.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception
            ' Restores the trees if the export stopped part-way, because the normal re-enable
            ' lines are skipped after an exception.
            AdvTree_Blocks.Enabled = True
            AdvTree_Entries.Enabled = True
            MessageBox.Show("" & "" & "" & "" & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Runs after both success and failure.
        MainEditor.SetStatus("", RegistryQueue.RegistryService.Ready, IconProvider.AssistantInvoker.None)
    End Sub

    ''' <summary>
    ''' Replaces one entry's data with the bytes of a chosen file and rebuilds its stack. A No to
    ''' the one-time warning returns before the final SetStatus, so the status is left as it was.
    ''' </summary>
    Private Sub Button_Replace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Replace.Click
        Try
            If AdvTree_Entries.SelectedNodes IsNot Nothing Then
                If AdvTree_Entries.SelectedNodes.Count = 1 Then
                    ' Index 0 of the Tag is the stack to rebuild, and index 1 is the entry whose
                    ' data changes.
                    Dim Stack As Emulator.BitmapStack = TryCast(CType(AdvTree_Entries.SelectedNode.Tag, Object())(0), Emulator.BitmapStack)
                    Dim Entry As Emulator.BitmapStack.StubFactory = TryCast(CType(AdvTree_Entries.SelectedNode.Tag, Object())(1), Emulator.BitmapStack.StubFactory)
                    If Entry IsNot Nothing AndAlso Stack IsNot Nothing Then
                        ' Asked only until the user first answers Yes; after that it is skipped
                        ' for the rest of this instance's life.
                        If Not ReplaceWarned Then
                            If MessageBox.Show("", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                                Return
                            End If
                            ReplaceWarned = True
                        End If

                        Dim OpenDialog As New OpenFileDialog()
                        OpenDialog.Title = ""
                        OpenDialog.FileName = "" & Entry.Id.ToString("").PadLeft(8, "0"c) & ""
                        If OpenDialog.ShowDialog() = DialogResult.OK Then
                            Dim Data As Byte() = Nothing
                            ' Data starts as Nothing. Nothing changes unless ReadFile returns
                            ' True, so a cancelled dialog or a False result leaves the entry
                            ' untouched.
                            If ServerToken.ReadFile(OpenDialog.FileName, Data, 0) Then
                                ' The save is marked modified before the entry changes, and it
                                ' stays marked even if Rebuild returns False. The parent is
                                ' unpacked before Data is replaced and the stack is rebuilt; keep
                                ' this order. The pages' edits go into the save first, and the save
                                ' model reads the save again after the replace.
                                MainEditor.CommitPages()
                                MainEditor.SaveFile.SetModified()
                                Entry.GetParent().Unpack(True)
                                Entry.Data = Data
                                ' The refresh and success messages need Rebuild to return True; a
                                ' False result shows nothing, while Entry.Data already holds the
                                ' new bytes.
                                If Stack.Rebuild() Then
                                    MainEditor.RefreshSave(MainEditor.SaveFile, False)
                                    MainEditor.SetStatus("" & Entry.Id.ToString("").PadLeft(8, "0"c) & "", RegistryQueue.RegistryService.Success, IconProvider.AssistantInvoker.Information)
                                    MessageBox.Show("" & Entry.Id.ToString("").PadLeft(8, "0"c) & "", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            End If
                        End If
                    End If
                ElseIf AdvTree_Entries.SelectedNodes.Count > 1 Then
                    ' Replacing works on one entry at a time; with several selected, only a
                    ' message is shown.
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("" & "" & "" & "" & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Also reached after a failed read, a cancelled dialog or an exception, but not after the
        ' No answer above.
        MainEditor.SetStatus("", RegistryQueue.RegistryService.Ready, IconProvider.AssistantInvoker.None)
    End Sub

End Class
