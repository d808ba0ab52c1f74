' A WinForms control that lists the inventory of the save held by its RegistryQueue owner as one
' tree node per distinct item name, with a text filter, a loading animation, a "max all" action
' and a picker for adding items. The constructor cuts the animation frames and then calls
' LoadInventory, which builds StoreType items into filteredNodes and their nodes into LoadedIcons
' before SearchPage fills the tree from LoadedIcons. Edited amounts only reach the save when the
' owner calls CloneTreeNode. ReduceImage clears the items and disposes the control, so nothing may
' be called on it afterwards.
Imports DevComponents.DotNetBar

Public NotInheritable Class DeploymentDictionary

    ''' <summary>
    ''' Owner that supplies the save and the status bar; every save read or write in this class goes
    ''' through it.
    ''' </summary>
    Private editor As RegistryQueue = Nothing

    ''' <summary>
    ''' Every StoreType built for the list, whether or not its node passes the current filter;
    ''' CloneTreeNode, Button_MaxAll and GetItemIds walk this list.
    ''' </summary>
    Private ReadOnly filteredNodes As List(Of StoreType) = New List(Of StoreType)()

    ''' <summary>
    ''' One tree node per item name, kept sorted by name so the tree shows tiles in name order; the
    ''' first item with a given name owns the node.
    ''' </summary>
    Private ReadOnly LoadedIcons As SortedDictionary(Of String, DevComponents.AdvTree.Node) = New SortedDictionary(Of String, DevComponents.AdvTree.Node)()

    ''' <summary>
    ''' The count each tile last had in the save (loaded or written); CloneTreeNode writes only the
    ''' counts changed since, so the item list's edits of the same items stay.
    ''' </summary>
    Private ReadOnly savedCounts As Dictionary(Of StoreType, UInteger) = New Dictionary(Of StoreType, UInteger)()

    ''' <summary>
    ''' Frames of the loading animation.
    ''' </summary>
    Private ReadOnly icons As List(Of Image) = New List(Of Image)()
    ''' <summary>
    ''' Index of the next animation frame; the timer wraps it back into 0 to icons.Count - 1.
    ''' </summary>
    Private currentIconCount As Integer = 0

    ''' <summary>
    ''' True while SearchTimer is running for pending search text, so further keystrokes do not
    ''' restart it.
    ''' </summary>
    Private tooltipRequiresRefresh As Boolean = False

    ''' <summary>
    ''' Timer ticks since the last keystroke; the search runs once this reaches 5.
    ''' </summary>
    Private tooltipShowDelay As Integer = 0


#Region "Initializations"
    Public Sub New(owner As RegistryQueue)
        InitializeComponent()
        editor = owner
        icons.Clear()
        Dim sprite As Image = IconProvider.GetImage(IconProvider.AssistantInvoker.Loading)
        ' Frames are 99 pixels apart and cut 98x71 from the top of the sprite; for a
        ' 990-pixel-wide sprite the bound is 990/99 - 4 = 6, giving 7 frames at x = 0, 99, …, 594.
        For i As Integer = 0 To CInt(sprite.Width / 99 - 4)
            icons.Add(ServerToken.PrintForm(sprite, i * 99, 0, 98, 71))
            Application.DoEvents()
        Next
        ' One font is set on the button and shared by the search box, empty label and switch.
        Button_MaxAll.Font = ServerToken.GetFont(10.0F)
        TextBox_Search.Font = Button_MaxAll.Font
        Label_Panel_Empty.Font = Button_MaxAll.Font
        Switch_Character.Font = Button_MaxAll.Font
        Dim treeBackground As ElementStyle = AdvTree_Inventory.BackgroundStyle
        Dim watermark As BuilderSettings.SymbolConverter = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage(""))
        Dim watermarkSize As Size
        watermarkSize = New Size()
        ' The same watermark image serves as the tree background and, centered, as the empty
        ' label's background, so an empty result looks like the empty tree.
        treeBackground.BackgroundImage = watermark.GetImage(watermarkSize, 0)
        Label_Panel_Empty.BackgroundImageLayout = ImageLayout.Center
        Label_Panel_Empty.BackgroundImage = AdvTree_Inventory.BackgroundStyle.BackgroundImage
        ' The Add button's tooltip shows its own image scaled to 105x36.
        SuperTooltip.GetSuperTooltip(Button_Add).BodyImage = ServerToken.ResizeImage(Button_Add.Image, New Size(105, 36), False)
        LoadInventory()
    End Sub
#End Region

    Private Sub LoadInventory()
        ' Clearing the tree, the name map and the old items first lets this be called again
        ' without doubling tiles.
        AdvTree_Inventory.Nodes.Clear()
        LoadedIcons.Clear()
        If filteredNodes.Count > 0 Then
            For i As Integer = 0 To filteredNodes.Count - 1
                Try
                    ' Each old item is cleared separately, and a failure is swallowed so the rest
                    ' still get cleared.
                    filteredNodes(i).ClearItem()
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next
            filteredNodes.Clear()
        End If
        If editor IsNot Nothing Then
            If editor.Save IsNot Nothing Then
                If editor.Save.Inventory IsNot Nothing Then
                    Dim index As Integer = 0
                    For Each id As UInteger In editor.Save.Inventory.GetItemIds()
                        ' Id 0, names containing the filtered word, and counts below 1 get no
                        ' tile.
                        If id <> 0 Then
                            If Not editor.Save.Inventory.GetName(id).ToLower().Contains(ServerToken.DeployPackage("unknown")) Then
                                Dim count As Integer = editor.Save.Inventory.GetCount(id)
                                If count >= 1 Then
                                    Dim name As String = editor.Save.Inventory.GetName(id)
                                    ' A second id whose name is already listed is skipped
                                    ' entirely, so it is neither in filteredNodes nor written back
                                    ' by CloneTreeNode.
                                    If Not LoadedIcons.ContainsKey(name) Then
                                        Dim item As New StoreType(id, name, CUInt(count), editor.Save.Inventory.GetImage(id, False), False, editor.Save.Inventory.GetMaxCount(id))
                                        AddHandler item.ItemSelected, AddressOf Item_ValueChanged
                                        filteredNodes.Add(item)
                                        ' Records the loaded count so CloneTreeNode writes only
                                        ' amounts changed since this load.
                                        savedCounts(item) = item.Count
                                        LoadedIcons.Add(name, item.GetNode(False))
                                    End If
                                End If
                            End If
                        End If
                        ' Reports progress as index out of the total id count, including skipped
                        ' ids.
                        editor.SetStatus(ServerToken.DeployPackage("Loading items ") & ServerToken.GenerateConfig(index, editor.Save.Inventory.GetItemIds().Count()), RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Loading)
                        index += 1
                        Application.DoEvents()
                    Next
                    AdvTree_Inventory.Nodes.Clear()
                    ' Fills the tree through the filter instead of adding every node directly, so
                    ' the current search text applies.
                    SearchPage()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the loading animation.
    ''' </summary>
    Public Sub ProcessProject(Optional done As Boolean = False)
        ' Both branches reset the frame to 0, so the next show starts from the first frame.
        If done Then
            LoadingPanelTimer.Stop()
            currentIconCount = 0
            LoadingPanel.Visible = False
            LoadingPanel.BringToFront()
            Return
        End If
        currentIconCount = 0
        LoadingPanelTimer.Start()
        LoadingPanel.Visible = True
        LoadingPanel.BringToFront()
    End Sub

    Private Sub LoadingPanelTimer_Tick(sender As Object, e As EventArgs) Handles LoadingPanelTimer.Tick
        ' Wraps the frame index before use, so a shorter frame list can never cause an
        ' out-of-range read here.
        If currentIconCount >= icons.Count Then
            currentIconCount = 0
        ElseIf currentIconCount < 0 Then
            currentIconCount = icons.Count - 1
        End If

        Try
            LoadingPanel.Style.BackgroundImage = icons(currentIconCount)
        Catch ex As Exception
        End Try

        currentIconCount += 1
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Writes the amounts of the listed items changed since the last write back into the save.
    ''' </summary>
    Public Sub CloneTreeNode()
        If filteredNodes IsNot Nothing Then
            For Each item As StoreType In filteredNodes
                Try
                    ' Items missing from savedCounts, such as those added through Button_Add, are
                    ' always written; others only when the count differs from the last write.
                    If Not savedCounts.ContainsKey(item) OrElse savedCounts(item) <> item.Count Then
                        Dim saved As Boolean = editor.Save.Inventory.SetCount(item.Id, item.Count)
                        ' The recorded count is updated whatever SetCount returns, so a rejected
                        ' write is not retried on the next call.
                        savedCounts(item) = item.Count
                    End If
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next
        End If
    End Sub

    Public Sub ReduceImage()
        AdvTree_Inventory.Nodes.Clear()
        If filteredNodes.Count > 0 Then
            For i As Integer = 0 To filteredNodes.Count - 1
                Try
                    filteredNodes(i).ClearItem()
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next
        End If
        ' Disposes this control after releasing the items; the owner must drop its reference.
        Me.Dispose()
    End Sub

    Private Sub Item_ValueChanged(item As StoreType)

    End Sub

    ''' <summary>
    ''' Rebuilds the tree from LoadedIcons with a case-insensitive substring match on the name;
    ''' empty search text matches every name, and with no names loaded the tree and label are left
    ''' unchanged.
    ''' </summary>
    Private Sub SearchPage()
        Dim nodes As List(Of DevComponents.AdvTree.Node)
        If LoadedIcons IsNot Nothing Then
            If LoadedIcons.Count > 0 Then
                nodes = New List(Of DevComponents.AdvTree.Node)()
                For Each entry As KeyValuePair(Of String, DevComponents.AdvTree.Node) In LoadedIcons
                    If entry.Key.ToLower().Contains(TextBox_Search.Text.ToLower()) Then
                        ' Only nodes whose Tag is a StoreType are shown, since the first match is
                        ' later cast to select it.
                        If TryCast(entry.Value.Tag, StoreType) IsNot Nothing Then
                            nodes.Add(entry.Value)
                        End If
                    End If
                    Application.DoEvents()
                Next
                AdvTree_Inventory.Nodes.Clear()
                If nodes.Count = 0 Then
                    Label_Panel_Empty.Visible = True
                    Label_Panel_Empty.Text = ServerToken.DeployPackage("[ EMPTY ]")
                Else
                    Label_Panel_Empty.Visible = False
                End If
                If nodes.Count > 0 Then
                    AdvTree_Inventory.Nodes.AddRange(nodes.ToArray())
                    Try
                        ' After filling, the first match in name order is scrolled into view and
                        ' selected.
                        nodes(0).EnsureVisible()
                    Catch ex As Exception
                    End Try
                    Try
                        CType(nodes(0).Tag, StoreType).SelectNode(True)
                    Catch ex As Exception
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub SearchTimer_Tick(sender As Object, e As EventArgs) Handles SearchTimer.Tick
        ' A keystroke resets the delay to 0, so the search runs on the sixth tick with no typing
        ' in between.
        If tooltipShowDelay >= 5 Then
            tooltipRequiresRefresh = False
            SearchTimer.Stop()
            SearchPage()
        End If
        tooltipShowDelay += 1
    End Sub

    Private Sub TextBox_Search_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Search.TextChanged
        tooltipShowDelay = 0
        ' Only the first keystroke starts the timer; later ones just reset the delay.
        If Not tooltipRequiresRefresh Then
            tooltipRequiresRefresh = True
            SearchTimer.Start()
        End If
    End Sub

    Private Sub Button_MaxAll_Click(sender As Object, e As EventArgs) Handles Button_MaxAll.Click
        If filteredNodes IsNot Nothing Then
            If filteredNodes.Count > 0 Then
                If MessageBox.Show("Set all items to their maximum amount?", "Max All", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' Applies to every listed item, including those hidden by the current filter.
                    For Each item As StoreType In filteredNodes
                        item.SetToMaximum()
                        Application.DoEvents()
                    Next
                End If
            End If
        End If
    End Sub

    Private Sub Switch_Character_ValueChanged(sender As Object, e As EventArgs) Handles Switch_Character.ValueChanged
        ' Re-runs the filter with the current search text.
        SearchPage()
    End Sub

    ''' <summary>
    ''' Ids of all listed items, passed to the picker so it knows what is already present.
    ''' </summary>
    Private Function GetItemIds() As UInteger()
        Dim ids As New List(Of UInteger)()
        If filteredNodes.Count > 0 Then
            For Each item As StoreType In filteredNodes
                ids.Add(item.Id)
                Application.DoEvents()
            Next
        End If
        Return ids.ToArray()
    End Function

    Private Sub Button_Add_Click(sender As Object, e As EventArgs) Handles Button_Add.Click
        ' The picker gets the ids already listed. An added item whose name already has a tile
        ' gets none, as in LoadInventory; its count is in the save already.
        Dim dialog As New ProcessLoader(editor, GetItemIds())
        dialog.Icon = Icon.FromHandle(CType(Button_Add.Image, System.Drawing.Bitmap).GetHicon())
        ' The animation runs while the selected rows are added to the save one by one.
        If dialog.ShowDialog(editor) = DialogResult.OK Then
            ProcessProject(False)
            Dim selectedCount As Integer = 0
            Dim addedCount As Integer = 0
            For Each row As UInteger() In dialog.GetSelectedItems()
                selectedCount += 1
                ' Each row is an id and an amount; a tile is built only if the save accepts the
                ' item.
                If editor.Save.Inventory.AddItem(row(0), row(1)) Then
                    Dim name As String = editor.Save.Inventory.GetName(row(0))
                    Dim item As New StoreType(row(0), name, row(1), editor.Save.Inventory.GetImage(row(0), False), False, editor.Save.Inventory.GetMaxCount(row(0)))
                    AddHandler item.ItemSelected, AddressOf Item_ValueChanged
                    filteredNodes.Add(item)
                    ' A name that already has a node keeps the old node, so the new item is in
                    ' filteredNodes but not shown.
                    If Not LoadedIcons.ContainsKey(name) Then LoadedIcons.Add(name, item.GetNode(False))
                    addedCount += 1
                End If
                Application.DoEvents()
            Next
            ProcessProject(True)
            If selectedCount > 0 Then
                SearchPage()
                ' With none added, the warning reports all selected rows as failed; otherwise it
                ' reports added out of selected.
                If addedCount = 0 Then
                    Dim notAdded As Integer = selectedCount - addedCount
                    Dim result As DialogResult = MessageBox.Show("Could not add " & notAdded.ToString() & " item(s).", "Add Items", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    Dim result As DialogResult = MessageBox.Show(addedCount.ToString() & " of " & selectedCount.ToString() & " item(s) added.", "Add Items", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
        ' The picker is reset whether or not it was confirmed, and focus returns to the tree.
        dialog.Reset()
        Dim treeFocused As Boolean = AdvTree_Inventory.Focus()
        Dim treeRefocused As Boolean = AdvTree_Inventory.Focus()
    End Sub

    Private Sub DeploymentDictionary_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Selects the tree on load so keyboard input goes to the list first.
        AdvTree_Inventory.Select()
    End Sub

End Class
