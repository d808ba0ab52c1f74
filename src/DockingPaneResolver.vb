' Shows the owner's editor entries as a sorted tree with a name column, a generator column and an
' editable number column, and writes edits back to the underlying entry objects. PopulateTree
' builds one Node per shown entry, keys it in _nodes and fills the tree from _nodes, so the tree
' order is the dictionary's key order. FilterTree only hides or shows those same Node objects and
' never rebuilds them. The edit handler and the replace button change an entry or a stored name
' and then call PopulateTree with the old key so the row can be selected again. _owner must be set
' before the first PopulateTree, because PopulateTree reads entries through it.
Imports DevComponents.AdvTree

Public NotInheritable Class DockingPaneResolver
    Dim _owner As RegistryQueue = Nothing
    ''' <summary>
    ''' Key is generator text, a separator, file text, another separator and the entry key, so rows
    ''' sort by generator first, then by file name.
    ''' </summary>
    Dim _nodes As New SortedDictionary(Of String, Node)
    ''' <summary>
    ''' Set by TextChanged and cleared by the timer, so that repeated typing starts SearchTimer only
    ''' once.
    ''' </summary>
    Dim _searchPending As Boolean = False
    ''' <summary>
    ''' Counts timer ticks since the last keystroke; TextChanged resets it to zero.
    ''' </summary>
    Dim _searchTicks As Integer = 0

    Public Sub New(ByVal owner As RegistryQueue)
        InitializeComponent()
        ResourceCollection.ProcessProject(AdvTree_Inventory, True)
        AdvTree_Inventory.BackgroundImage = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(15118))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(25413))).ProcessProject(New Size(), 0)
        AdvTree_Inventory.BackgroundImageLayout = ImageLayout.Stretch
        Label_Panel_Empty.Font = ServerToken.CloneTreeNode(9.0F)
        TextBox_Search.Font = ServerToken.CloneTreeNode(9.0F)
        ' Must come before PopulateTree, which reads the entries through _owner.
        _owner = owner
        PopulateTree()
    End Sub

    Private Sub PopulateTree(Optional ByVal selectKey As String = Nothing)
        AdvTree_Inventory.Nodes.Clear()
        AdvTree_Inventory.Refresh()

        ' Cells are disposed from index 2 down to 0 and then the node itself, each in its own Try,
        ' so one failing dispose does not stop the rest.
        For Each entry As KeyValuePair(Of String, Node) In _nodes
            Try
                entry.Value.Cells(2).Dispose()
            Catch ex As Exception
            End Try
            Try
                entry.Value.Cells(1).Dispose()
            Catch ex As Exception
            End Try
            Try
                entry.Value.Cells(0).Dispose()
            Catch ex As Exception
            End Try
            Try
                entry.Value.Dispose()
            Catch ex As Exception
            End Try

            ServerToken.cis()
        Next

        ' Cleared only after every old node is disposed, so the loop above can still reach them.
        _nodes.Clear()

        '-------------------------------------------------------------------------------------------
        ' Create list of already included files
        Dim names As Dictionary(Of UInteger, String) = SymbolEventArgs.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(38892)))
        Dim generators As Dictionary(Of UInteger, String) = SymbolEventArgs.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(38933)))
        Dim report As String = ""

        ' Entries whose bwz is in this list still go into the report but get no tree row.
        Dim excluded() As UInteger = Emulator.PartitionOptions.cna()

        For Each fileGroup As KeyValuePair(Of UInteger, Dictionary(Of UShort, Emulator.StoreLayout.SolutionScope)) In _owner.ProcessProject.Editor.bpm
            If fileGroup.Key.ToString(AspectResolver.ProcessProject(11142)) = AspectResolver.ProcessProject(38982) Then
                report = report & fileGroup.Key.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c) & AspectResolver.ProcessProject(26695) & _owner.ProcessProject.Editor.DeployPackage(fileGroup.Key) & AspectResolver.ProcessProject(2522)
            ElseIf Emulator.StoreLayout.cmi().Contains(fileGroup.Key) Then
                report = report & fileGroup.Key.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c) & AspectResolver.ProcessProject(26695) & _owner.ProcessProject.Editor.DeployPackage(fileGroup.Key) & AspectResolver.ProcessProject(2522)
            Else
                For Each entry As KeyValuePair(Of UShort, Emulator.StoreLayout.SolutionScope) In fileGroup.Value
                    report = report & _owner.ProcessProject.Editor.ProcessProject(entry.Value.bwz) & AspectResolver.ProcessProject(26702) & fileGroup.Key.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c) & AspectResolver.ProcessProject(26695) & _owner.ProcessProject.Editor.DeployPackage(fileGroup.Key) & AspectResolver.ProcessProject(26702) & entry.Key.ToString(AspectResolver.ProcessProject(11142)).PadLeft(4, "0"c) & AspectResolver.ProcessProject(2522)

                    ' An excluded entry is skipped, and a file group can end up adding no row at
                    ' all.
                    If Not excluded.Contains(entry.Value.bwz) Then
                        Dim fileNode As New Node()
                        fileNode.Tag = entry.Value
                        fileNode.Text = _owner.ProcessProject.Editor.DeployPackage(entry.Value.bwy)
                        ' With no name from the editor, the text becomes a prefix plus bwy
                        ' formatted and zero-padded to 8 characters, and a stored name from the
                        ' names dictionary replaces it if one exists.
                        If String.IsNullOrEmpty(fileNode.Text) Then
                            fileNode.Text = AspectResolver.ProcessProject(36161) & entry.Value.bwy.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c)
                            If names.ContainsKey(entry.Value.bwy) Then
                                fileNode.Text = names(entry.Value.bwy)
                            End If
                        Else
                            fileNode.Text = fileNode.Text.Replace(AspectResolver.ProcessProject(3868), AspectResolver.ProcessProject(1586))
                            ' Only fallback names stay editable; an edit to one is saved to the
                            ' names store in the AfterCellEdit handler.
                            fileNode.Editable = False
                        End If

                        Dim generatorCell As New Cell()
                        generatorCell.Editable = False
                        generatorCell.Text = _owner.ProcessProject.Editor.ProcessProject(entry.Value.bwz)
                        ' The generator cell is editable only in the middle branch, where it gets
                        ' bwz padded to 8 characters, or a stored generator name in its place.
                        If Not generatorCell.Text.Contains(AspectResolver.ProcessProject(34918)) Then
                            If generatorCell.Text.Contains(AspectResolver.ProcessProject(30013)) Then
                                With generatorCell
                                    .Text = .Text & AspectResolver.ProcessProject(38999) & entry.Value.bwz.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c) & AspectResolver.ProcessProject(32109)
                                End With
                                If generators.ContainsKey(entry.Value.bwz) Then
                                    generatorCell.Text = generators(entry.Value.bwz)
                                End If
                                generatorCell.Editable = True
                            ElseIf Not generatorCell.Text.Contains(AspectResolver.ProcessProject(1530)) Then
                                With generatorCell
                                    .Text = .Text & AspectResolver.ProcessProject(39010)
                                End With
                            End If
                        End If

                        Dim valueCell As New Cell()
                        valueCell.Editable = True
                        valueCell.EditorType = eCellEditorType.NumericInteger
                        valueCell.Text = entry.Value.bxc.ToString()

                        ' The same key is kept on generatorCell.Tag, so edit handlers can read it
                        ' from Cells(1) to reselect the row after a rebuild.
                        Dim nodeKey As String = generatorCell.Text & AspectResolver.ProcessProject(3868) & fileNode.Text & AspectResolver.ProcessProject(3868) & entry.Key.ToString()
                        generatorCell.Tag = nodeKey
                        ' Added after the node's own first cell, these become Cells(1) and
                        ' Cells(2), which is how AfterCellEdit and the buttons find them.
                        fileNode.Cells.Add(generatorCell)
                        fileNode.Cells.Add(valueCell)
                        ' A second entry giving the same generator text, file text and entry key
                        ' would make Add throw and stop the rebuild.
                        _nodes.Add(nodeKey, fileNode)
                        ServerToken.cis()
                    End If
                Next
                ServerToken.cis()
            End If
        Next

        '-------------------------------------------------------------------------------------------
        ' Sort treeview after processing
        AdvTree_Inventory.Nodes.Clear()
        AdvTree_Inventory.Refresh()

        ' Values come out in key order, so the tree needs no sorting of its own.
        AdvTree_Inventory.Nodes.AddRange(_nodes.Values.ToArray())

        AdvTree_Inventory.Refresh()

        '-------------------------------------------------------------------------------------------
        ' Select the requested node again
        If Not String.IsNullOrEmpty(selectKey) Then
            ' If the key no longer exists, for instance after a name change altered the key,
            ' nothing is selected.
            If _nodes.ContainsKey(selectKey) Then
                AdvTree_Inventory.Refresh()
                _nodes(selectKey).EnsureVisible()
                AdvTree_Inventory.SelectNode(_nodes(selectKey), eTreeAction.Code)
            End If
        End If
    End Sub

    Public Sub DeployPackage()

    End Sub

    ''' <summary>
    ''' Disposes every node and then the control itself; nothing else in the class should be called
    ''' after this.
    ''' </summary>
    Public Sub CloneTreeNode()
        AdvTree_Inventory.Nodes.Clear()

        For Each entry As KeyValuePair(Of String, Node) In _nodes
            Try
                entry.Value.Cells(2).Dispose()
            Catch ex As Exception
            End Try
            Try
                entry.Value.Cells(1).Dispose()
            Catch ex As Exception
            End Try
            Try
                entry.Value.Cells(0).Dispose()
            Catch ex As Exception
            End Try
            Try
                entry.Value.Dispose()
            Catch ex As Exception
            End Try

            ServerToken.cis()
        Next

        Me.Dispose()
    End Sub

    Private Sub FilterTree()
        If _nodes IsNot Nothing Then
            If _nodes.Count > 0 Then
                AdvTree_Inventory.Nodes.Clear()

                Dim matches As New List(Of Node)
                For Each entry As KeyValuePair(Of String, Node) In _nodes
                    ' The key holds generator, file name and entry key, so the search matches any
                    ' of them, case-insensitively, with the same replacement used on file names
                    ' when rows are built.
                    If entry.Key.ToLower().Replace(AspectResolver.ProcessProject(3868), AspectResolver.ProcessProject(1586)).Contains(TextBox_Search.Text.ToLower()) Then
                        matches.Add(entry.Value)
                    End If
                    ServerToken.cis()
                Next

                AdvTree_Inventory.Nodes.Clear()
                AdvTree_Inventory.Refresh()

                ' When nothing matches, the tree stays empty and the empty-panel label is shown.
                If matches.Count = 0 Then
                    Label_Panel_Empty.Visible = True
                    Label_Panel_Empty.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(25372))
                Else
                    Label_Panel_Empty.Visible = False
                End If

                If matches.Count > 0 Then
                    AdvTree_Inventory.Nodes.AddRange(matches.ToArray())
                    AdvTree_Inventory.Refresh()
                End If
            Else
                AdvTree_Inventory.Nodes.Clear()
                AdvTree_Inventory.Refresh()
                Label_Panel_Empty.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(25372))
                Label_Panel_Empty.Visible = True
            End If
        Else
            AdvTree_Inventory.Nodes.Clear()
            AdvTree_Inventory.Refresh()
            Label_Panel_Empty.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(25372))
            Label_Panel_Empty.Visible = True
        End If
    End Sub

    Private Sub SearchTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles SearchTimer.Tick
        ' The filter runs on the third tick after the last keystroke: ticks one and two raise the
        ' counter from 0 to 2, and tick three sees 2.
        If _searchTicks >= 2 Then
            _searchPending = False
            SearchTimer.Stop()

            FilterTree()
        End If

        _searchTicks += 1
    End Sub

    Private Sub TextBox_Search_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_Search.TextChanged
        ' Each keystroke pushes the filter back by resetting the count while the timer keeps
        ' running.
        _searchTicks = 0
        If Not _searchPending Then
            _searchPending = True
            SearchTimer.Start()
        End If
    End Sub

    Private Sub AdvTree_Inventory_AfterCellEdit(ByVal sender As Object, ByVal e As CellEditEventArgs) Handles AdvTree_Inventory.AfterCellEdit
        Try
            If e.Cell.Parent IsNot Nothing Then
                Dim item As Emulator.StoreLayout.SolutionScope = TryCast(e.Cell.Parent.Tag, Emulator.StoreLayout.SolutionScope)
                If item IsNot Nothing Then
                    ' Cells are told apart by reference: Cells(2) is the number, Cells(1) the
                    ' generator, Cells(0) the file name.
                    If e.Cell.Parent.Cells(2) Is e.Cell Then
                        If item IsNot Nothing Then
                            ' Non-numeric text makes CInt throw; the Catch below then cancels the
                            ' edit and shows the message.
                            item.bxc = CInt(e.NewText)
                        End If
                    ElseIf e.Cell.Parent.Cells(1) Is e.Cell Then
                        ' An empty name is refused by cancelling the edit.
                        If String.IsNullOrEmpty(e.NewText) Then
                            e.Cancel = True
                        ElseIf e.NewText <> AspectResolver.ProcessProject(39027) & item.bwz.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c) & AspectResolver.ProcessProject(32109) Then
                            Dim saved As Boolean = SymbolEventArgs.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(38933)), item.bwz, e.NewText)
                            ' The key is read from the old node before the rebuild disposes it,
                            ' then used to reselect the row.
                            PopulateTree(CStr(e.Cell.Parent.Cells(1).Tag))
                        End If
                    ElseIf e.Cell.Parent.Cells(0) Is e.Cell Then
                        If String.IsNullOrEmpty(e.NewText) Then
                            e.Cancel = True
                        ElseIf e.NewText <> AspectResolver.ProcessProject(36161) & item.bwy.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c) Then
                            Dim saved As Boolean = SymbolEventArgs.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(38892)), item.bwy, e.NewText)
                            PopulateTree(CStr(e.Cell.Parent.Cells(1).Tag))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Kept in its own variable so that the inner Catch cannot hide the message shown
            ' afterwards.
            Dim editError As Exception = ex
            Try
                e.Cancel = True
            Catch ex2 As Exception
            End Try
            Dim result As DialogResult = MessageBox.Show(editError.Message, AspectResolver.ProcessProject(18877), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies one number from the dialog to every selected row, updating both the visible cell and
    ''' the entry's bxc.
    ''' </summary>
    Private Sub ButtonItem_SetAllSelected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonItem_SetAllSelected.Click
        Dim dialog As New PluginSite()
        PartitionAttribute.DeployPackage(dialog, SolutionSerializer.DeployPackage(_owner))

        If dialog.ShowDialog(_owner) = DialogResult.OK Then
            For Each selectedNode As Node In AdvTree_Inventory.SelectedNodes
                Dim targetCell As Cell = selectedNode.Cells(2)
                ' Read again for each node, so every selected row gets whatever the dialog returns
                ' at that point.
                Dim newValue As Integer = SolutionFactory.ProcessProject(NodeInvoker.ProcessProject(dialog))
                targetCell.Text = newValue.ToString()
                CType(selectedNode.Tag, Emulator.StoreLayout.SolutionScope).bxc = CUInt(newValue)
                ServerToken.cis()
            Next
        End If
    End Sub

    Private Sub ButtonItem_Replace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonItem_Replace.Click
        If AdvTree_Inventory.SelectedNode IsNot Nothing Then
            Dim selectedNode As Node = AdvTree_Inventory.SelectedNode
            Dim item As Emulator.StoreLayout.SolutionScope = TryCast(selectedNode.Tag, Emulator.StoreLayout.SolutionScope)
            If item IsNot Nothing Then
                ' The dialog starts from the entry's current bwy and bwz and reports separately
                ' whether each one changed.
                Dim dialog As New PluginSettings(_owner.ProcessProject.Editor, item.bwy, item.bwz)
                PartitionAttribute.DeployPackage(dialog, SolutionSerializer.DeployPackage(_owner))

                If dialog.ShowDialog(_owner) = DialogResult.OK Then
                    Dim changed As Boolean = False
                    If dialog.ItemChanged Then
                        item.bwy = dialog.ItemHash
                        changed = True
                    End If
                    If dialog.LocationChanged Then
                        item.bwz = dialog.LocationHash
                        changed = True
                    End If

                    If changed Then
                        ' The tree is rebuilt only when something changed; because the key comes
                        ' from the old row, a changed name or generator may leave nothing
                        ' selected.
                        PopulateTree(CStr(selectedNode.Cells(1).Tag))
                    End If
                End If
            End If
        End If
    End Sub
End Class
