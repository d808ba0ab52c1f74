Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The inventory page (DeploymentDictionary with its StoreType tiles), the item list (DockingPaneResolver),
' the weapons page (DockingPaneInfo with NodeEventArgs and ContextHelper) and the cards (PluginLayout,
' PathHelper), each created as the editor creates it on a built save, driven through the handler a user
' triggers, and checked on the save written and loaded again.
Public Class InventoryPageTests

#Region "Built saves, the editor and the user's actions"

    ''' <summary>
    ''' One slot record of the header entry (section 6), big-endian, in the order StoreLayout reads it.
    ''' </summary>
    Private Shared Function Slot(ByVal key As UShort, ByVal item As UInteger, ByVal place As UInteger, ByVal count As UInteger) As Byte()
        Dim parts As New List(Of Byte())
        parts.Add(BitConverter.GetBytes(CUShort(0)))
        parts.Add(BitConverter.GetBytes(CUShort(0)))
        parts.Add(BitConverter.GetBytes(CUShort(0)))
        parts.Add(BitConverter.GetBytes(key))
        parts.Add(BitConverter.GetBytes(item))
        parts.Add(BitConverter.GetBytes(place))
        parts.Add(BitConverter.GetBytes(count))
        Return parts.SelectMany(Function(part) part.Reverse()).ToArray()
    End Function

    ''' <summary>
    ''' The built save of SaveModelTests with the given entries' bytes replaced.
    ''' </summary>
    Private Shared Function BuildSave(ByVal entries As Dictionary(Of Integer, Byte())) As Byte()
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(SaveModelTests.BuildSave())
        For Each entry As KeyValuePair(Of Integer, Byte()) In entries
            blocks(0).GetStack().Entries(entry.Key).Data = entry.Value
        Next
        Return SaveFile.Write(blocks)
    End Function

    ''' <summary>
    ''' Two items (&H1111 x3 and &H2222 x5) and one empty slot.
    ''' </summary>
    Private Shared Function InventorySave() As Byte()
        Return BuildSave(New Dictionary(Of Integer, Byte()) From {{6, Slot(1, &H1111UI, &HA1UI, 3).Concat(Slot(2, &H2222UI, &HA2UI, 5)).Concat(Slot(3, 0UI, 0UI, 0)).ToArray()}})
    End Function


    ''' <summary>
    ''' The editor with the save opened from a file, as the menu's open entry does.
    ''' </summary>
    Private Shared Function OpenEditor(ByVal launcher As VectorService, ByVal data As Byte(), ByRef file As String) As RegistryQueue
        Dim editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
        file = EditorTests.WriteTemp(data)
        editor.CloneTreeNode(file)
        Assert.NotNull(editor.Save)
        Return editor
    End Function


    ''' <summary>
    ''' Runs the handler a user's click (or other event) runs.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, New Object() {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>
    ''' Answers the modal windows the next action opens, one answer per window in the order they open
    ''' (a message box or a dialog of the program), then runs the action.
    ''' </summary>
    Private Shared Sub Answering(ByVal answers As Global.System.Action(Of Form)(), ByVal action As Global.System.Action)
        Dim pending As New Queue(Of Global.System.Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim unexpected As New List(Of String)
        Dim failures As New List(Of Exception)
        Using timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                           If window.Visible AndAlso seen.Add(window) Then
                                               If pending.Count > 0 Then
                                                   ' Answered after this tick, so a window the answer opens is answered too.
                                                   Dim answer As Global.System.Action(Of Form) = pending.Dequeue()
                                                   window.BeginInvoke(New MethodInvoker(Sub()
                                                                                            Try
                                                                                                answer(window)
                                                                                            Catch ex As Exception
                                                                                                failures.Add(ex)
                                                                                                window.DialogResult = DialogResult.Cancel
                                                                                            End Try
                                                                                        End Sub))
                                               Else
                                                   unexpected.Add(window.Text)
                                                   window.DialogResult = DialogResult.Cancel
                                               End If
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        If failures.Count > 0 Then Throw New Exception("The answer to a window failed.", failures(0))
        Assert.Empty(pending)
        Assert.Empty(unexpected)
    End Sub

    Private Shared Function Reply(ByVal result As DialogResult) As Global.System.Action(Of Form)
        Return Sub(window) window.DialogResult = result
    End Function

    ''' <summary>
    ''' The add dialog's answer: ticks its first row and runs its Add button.
    ''' </summary>
    Private Shared Function PickFirstRow() As Global.System.Action(Of Form)
        Return Sub(window)
                   Dim picker As ProcessLoader = CType(window, ProcessLoader)
                   picker.Grid_Items.Rows(0).Cells(0).Value = True
                   Raise(picker, "Button_Add_Click")
               End Sub
    End Function

    ''' <summary>
    ''' Lets the page's timers run until the condition holds (the search waits for the typing to stop).
    ''' </summary>
    Private Shared Function WaitUntil(ByVal condition As Func(Of Boolean)) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not condition() AndAlso watch.ElapsedMilliseconds < 10000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function

    ''' <summary>
    ''' Saves as the editor's save does and opens the written file again.
    ''' </summary>
    Private Shared Function SaveAndReload(ByVal editor As RegistryQueue, ByVal file As String) As Emulator
        editor.GenerateConfig()
        Assert.NotEqual(Drawing.Color.Firebrick, editor.StatusLabel.ForeColor)
        Return SaveModelTests.Open(IO.File.ReadAllBytes(file))
    End Function

    Private Shared Function Tiles(ByVal page As DeploymentDictionary) As List(Of StoreType)
        Return CType(Field(page, "filteredNodes"), List(Of StoreType))
    End Function

#End Region

#Region "Inventory"

    <Fact>
    Public Sub InventoryACountRaisedOnItsTileIsSavedAndLoadsAgain()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            Dim page As DeploymentDictionary = EditorTests.FindPage(Of DeploymentDictionary)(editor)
            Assert.Equal({&H1111UI, &H2222UI}, Tiles(page).Select(Function(tile) tile.ID).OrderBy(Function(id) id))
            Dim tile1 As StoreType = Tiles(page).Single(Function(tile) tile.ID = &H1111UI)
            Raise(tile1, "Label_Increase_Click")
            Raise(tile1, "Label_Increase_Click")
            Raise(Tiles(page).Single(Function(tile) tile.ID = &H2222UI), "Label_Decrease_Click")
            Dim saved As Emulator = SaveAndReload(editor, file)
            Assert.Equal(5, saved.Inventory.GetCount(&H1111UI))
            Assert.Equal(4, saved.Inventory.GetCount(&H2222UI))
        End Using
    End Sub

    ''' <summary>
    ''' The tile is fixed at its designed 125x80, so its face and its + and - labels keep their
    ''' designed places inside it whatever the system font.
    ''' </summary>
    <Fact>
    Public Sub InventoryATilesFaceAndItsPlusAndMinusLieWithinTheTile()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            For Each tile As StoreType In Tiles(EditorTests.FindPage(Of DeploymentDictionary)(editor))
                Assert.Equal(tile.ClientRectangle, tile.MainPanel.Bounds)
                Assert.True(tile.ClientRectangle.Contains(tile.Label_Increase.Bounds))
                Assert.True(tile.ClientRectangle.Contains(tile.Label_Decrease.Bounds))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub InventoryMaxAllAfterYesSetsEveryItemToItsMaximumAndNoChangesNothing()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            Dim page As DeploymentDictionary = EditorTests.FindPage(Of DeploymentDictionary)(editor)
            Answering({Reply(DialogResult.No)}, Sub() Raise(page, "Button_MaxAll_Click"))
            Assert.Equal({3UI, 5UI}, Tiles(page).Select(Function(tile) tile.Count).OrderBy(Function(count) count))
            Answering({Reply(DialogResult.Yes)}, Sub() Raise(page, "Button_MaxAll_Click"))
            Dim saved As Emulator = SaveAndReload(editor, file)
            Assert.Equal(9999, saved.Inventory.GetCount(&H1111UI))
            Assert.Equal(9999, saved.Inventory.GetCount(&H2222UI))
        End Using
    End Sub

    <Fact>
    Public Sub InventoryAnItemPickedInTheAddDialogIsPutInAnEmptySlotAndSaved()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            Dim page As DeploymentDictionary = EditorTests.FindPage(Of DeploymentDictionary)(editor)
            ' The item name table comes from the resource package, which is absent: the test gives it.
            editor.Save.Editor.GetItems()(&H3333UI) = "Lasso"
            Dim pick As Global.System.Action(Of Form) = Sub(window)
                                              Dim picker As ProcessLoader = CType(window, ProcessLoader)
                                              Dim row As DataGridViewRow = picker.Grid_Items.Rows.Cast(Of DataGridViewRow)().Single()
                                              row.Cells(0).Value = True
                                              row.Cells(2).Value = "7"
                                              picker.Button_Add.PerformClick()
                                          End Sub
            Answering({pick, Reply(DialogResult.OK)}, Sub() Raise(page, "Button_Add_Click"))
            Assert.Contains(Tiles(page), Function(tile) tile.ID = &H3333UI AndAlso tile.Count = 7UI)
            Dim saved As Emulator = SaveAndReload(editor, file)
            Assert.Equal(7, saved.Inventory.GetCount(&H3333UI))
            Assert.Equal(3, saved.Inventory.GetCount(&H1111UI))
        End Using
    End Sub

    <Fact>
    Public Sub InventoryAPickedItemNamedAsAListedOneIsAddedAndSaved()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            Dim page As DeploymentDictionary = EditorTests.FindPage(Of DeploymentDictionary)(editor)
            editor.Save.Editor.GetItems()(&H3333UI) = editor.Save.Inventory.GetName(&H1111UI)
            Dim message As String = Nothing
            Dim added As Global.System.Action(Of Form) = Sub(window)
                                                             message = CStr(window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window))
                                                             window.DialogResult = DialogResult.OK
                                                         End Sub
            Answering({PickFirstRow(), added}, Sub() Raise(page, "Button_Add_Click"))
            Assert.Equal("1 of 1 item(s) added.", message)
            Assert.Equal(1, SaveAndReload(editor, file).Inventory.GetCount(&H3333UI))
        End Using
    End Sub

    <Fact>
    Public Sub InventoryACountStaysBetweenZeroAndItsMaximum()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            Dim page As DeploymentDictionary = EditorTests.FindPage(Of DeploymentDictionary)(editor)
            Dim other As StoreType = Tiles(page).Single(Function(tile) tile.ID = &H2222UI)
            For i As Integer = 1 To 6
                Raise(other, "Label_Decrease_Click")
            Next
            Raise(other, "Decrease_Timer_Tick")
            Assert.Equal(0UI, other.Count)
            Answering({Reply(DialogResult.Yes)}, Sub() Raise(page, "Button_MaxAll_Click"))
            Dim full As StoreType = Tiles(page).Single(Function(tile) tile.ID = &H1111UI)
            Raise(full, "Label_Increase_Click")
            Raise(full, "Increase_Timer_Tick")
            Assert.Equal(full.Maximum, full.Count)
            Assert.True(editor.Save.Inventory.SetCount(&H2222UI, 12345UI))
            Assert.Equal(9999, editor.Save.Inventory.GetCount(&H2222UI))
        End Using
    End Sub

    <Fact>
    Public Sub InventorySearchShowsOnlyTheTilesWhoseNameHoldsTheText()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            Dim page As DeploymentDictionary = EditorTests.FindPage(Of DeploymentDictionary)(editor)
            Assert.Equal(2, page.AdvTree_Inventory.Nodes.Count)
            page.TextBox_Search.Text = "2222"
            Assert.True(WaitUntil(Function() page.AdvTree_Inventory.Nodes.Count = 1))
            Assert.Equal({&H2222UI}, page.AdvTree_Inventory.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(node) CType(node.Tag, StoreType).ID))
            page.TextBox_Search.Text = "no such item"
            Assert.True(WaitUntil(Function() page.AdvTree_Inventory.Nodes.Count = 0))
            Assert.Empty(page.AdvTree_Inventory.Nodes)
            Assert.Equal("[ EMPTY ]", page.Label_Panel_Empty.Text)
            ' The hidden tiles are still written on save.
            Raise(Tiles(page).Single(Function(tile) tile.ID = &H1111UI), "Label_Increase_Click")
            Assert.Equal(4, SaveAndReload(editor, file).Inventory.GetCount(&H1111UI))
        End Using
    End Sub

#End Region

#Region "Item list"

    ''' <summary>
    ''' Two items the inventory page does not list (a count of 0), &H5555 and &H6666, beside &H1111 x3.
    ''' </summary>
    Private Shared Function ItemListSave() As Byte()
        Return BuildSave(New Dictionary(Of Integer, Byte()) From {{6, Slot(1, &H1111UI, &HA1UI, 3).Concat(Slot(2, &H5555UI, &HA5UI, 0)).Concat(Slot(3, &H6666UI, &HA6UI, 0)).ToArray()}})
    End Function

    Private Shared Function ItemNode(ByVal page As DockingPaneResolver, ByVal item As UInteger) As DevComponents.AdvTree.Node
        Return page.AdvTree_Inventory.Nodes.Cast(Of DevComponents.AdvTree.Node)().Single(Function(node) CType(node.Tag, Emulator.StoreLayout.SolutionScope).bwy = item)
    End Function

    <Fact>
    Public Sub ItemListAValueEditedInItsCellIsSavedAndLoadsAgain()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, ItemListSave(), file)
            Dim page As DockingPaneResolver = EditorTests.FindPage(Of DockingPaneResolver)(editor)
            Dim node As DevComponents.AdvTree.Node = ItemNode(page, &H6666UI)
            Raise(page, "AdvTree_Inventory_AfterCellEdit", New DevComponents.AdvTree.CellEditEventArgs(node.Cells(2), "42"))
            Assert.Equal(42, SaveAndReload(editor, file).Inventory.GetCount(&H6666UI))
        End Using
    End Sub

    <Fact>
    Public Sub ItemListAnEditOfAnItemTheInventoryListsIsSavedBesideTheInventorysOwnEdits()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            Dim list As DockingPaneResolver = EditorTests.FindPage(Of DockingPaneResolver)(editor)
            Raise(list, "AdvTree_Inventory_AfterCellEdit", New DevComponents.AdvTree.CellEditEventArgs(ItemNode(list, &H1111UI).Cells(2), "42"))
            Raise(Tiles(EditorTests.FindPage(Of DeploymentDictionary)(editor)).Single(Function(tile) tile.ID = &H2222UI), "Label_Decrease_Click")
            Dim saved As Emulator = SaveAndReload(editor, file)
            Assert.Equal(42, saved.Inventory.GetCount(&H1111UI))
            Assert.Equal(4, saved.Inventory.GetCount(&H2222UI))
            ' After that save, the item list's edit of the item the inventory changed is kept too.
            Raise(list, "AdvTree_Inventory_AfterCellEdit", New DevComponents.AdvTree.CellEditEventArgs(ItemNode(list, &H2222UI).Cells(2), "7"))
            Assert.Equal(7, SaveAndReload(editor, file).Inventory.GetCount(&H2222UI))
        End Using
    End Sub

    <Fact>
    Public Sub ItemListSetAllSelectedGivesEverySelectedItemTheDialogsValue()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, ItemListSave(), file)
            Dim page As DockingPaneResolver = EditorTests.FindPage(Of DockingPaneResolver)(editor)
            page.AdvTree_Inventory.SelectNode(ItemNode(page, &H5555UI), DevComponents.AdvTree.eTreeAction.Code)
            Dim enter As Global.System.Action(Of Form) = Sub(window)
                                                             CType(window, PluginSite).IntegerInput1.Value = 1
                                                             Raise(window, "Button_Submit_Click")
                                                         End Sub
            Answering({enter}, Sub() Raise(page, "ButtonItem_SetAllSelected_Click"))
            Assert.Equal("1", ItemNode(page, &H5555UI).Cells(2).Text)
            Dim saved As Emulator = SaveAndReload(editor, file)
            Assert.Equal(1, saved.Inventory.GetCount(&H5555UI))
            Assert.Equal(0, saved.Inventory.GetCount(&H6666UI))
        End Using
    End Sub

    ''' <summary>
    ''' The replace dialog drops the first seven names of the item name table (from the resource
    ''' package, absent here, so the test gives one).
    ''' </summary>
    Private Shared Sub GiveItemNames(ByVal editor As RegistryQueue)
        For i As UInteger = 1 To 8
            editor.Save.Editor.GetItems()(&H9000UI + i) = "Item " & i.ToString()
        Next
    End Sub

    Private Shared Function ReplaceWith(ByVal hashText As String) As Global.System.Action(Of Form)
        Return Sub(window)
                   CType(window, PluginSettings).TextBoxX1.Text = hashText
                   Raise(window, "SubmitButton_Click")
               End Sub
    End Function

    <Fact>
    Public Sub ItemListAReplacedItemIsSavedUnderItsNewHash()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            GiveItemNames(editor)
            Dim page As DockingPaneResolver = EditorTests.FindPage(Of DockingPaneResolver)(editor)
            page.AdvTree_Inventory.SelectNode(ItemNode(page, &H1111UI), DevComponents.AdvTree.eTreeAction.Code)
            Answering({ReplaceWith("4444")}, Sub() Raise(page, "ButtonItem_Replace_Click"))
            Dim saved As Emulator = SaveAndReload(editor, file)
            Assert.Equal(3, saved.Inventory.GetCount(&H4444UI))
            Assert.Equal(0, saved.Inventory.GetCount(&H1111UI))
        End Using
    End Sub

    <Fact>
    Public Sub ItemListAReplaceWithTextThatIsNoHashIsRefused()
        Dim file As String = Nothing
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, InventorySave(), file)
            GiveItemNames(editor)
            Dim page As DockingPaneResolver = EditorTests.FindPage(Of DockingPaneResolver)(editor)
            page.AdvTree_Inventory.SelectNode(ItemNode(page, &H1111UI), DevComponents.AdvTree.eTreeAction.Code)
            Answering({ReplaceWith("ZZ")}, Sub() Raise(page, "ButtonItem_Replace_Click"))
            Assert.NotNull(ItemNode(page, &H1111UI))
            Assert.Equal(3, SaveAndReload(editor, file).Inventory.GetCount(&H1111UI))
        End Using
    End Sub

#End Region


#Region "Weapons"

    ''' <summary>
    ''' One weapon record of section &HA (64 bytes, big-endian): its hash at byte 16, its default
    ''' flags at 28 and its eight flags from 32.
    ''' </summary>
    Private Shared Function Weapon(ByVal hash As UInteger, ByVal defaultFlags As UInteger, ByVal flags As UInteger()) As Byte()
        Dim record As Byte() = New Byte(63) {}
        Dim put As Global.System.Action(Of Integer, UInteger) = Sub(at, value) BitConverter.GetBytes(value).Reverse().ToArray().CopyTo(record, at)
        put(16, hash)
        put(28, defaultFlags)
        For i As Integer = 0 To 7
            put(32 + 4 * i, flags(i))
        Next
        Return record
    End Function

    ''' <summary>
    ''' The weapon names come from the resource package, absent here: the test gives two.
    ''' </summary>
    Private Shared Sub GiveWeaponNames(ByVal weapons As Emulator.MenuLoader)
        Dim titles As Dictionary(Of ToolbarDictionary, WindowStack) = CType(Field(weapons, "titles"), Dictionary(Of ToolbarDictionary, WindowStack))
        titles.Add(New ToolbarDictionary(&HAAAA0001UI), New WindowStack("Revolver"))
        titles.Add(New ToolbarDictionary(&HBBBB0002UI), New WindowStack("Rifle"))
    End Sub

    <Fact>
    Public Sub WeaponsASwappedWeaponAndAnEditedFlagAreSavedAndLoadAgain()
        Dim file As String = Nothing
        Dim data As Byte() = BuildSave(New Dictionary(Of Integer, Byte()) From {{&HA, Weapon(&HAAAA0001UI, 7, {1, 2, 3, 4, 5, 6, 7, 8})}})
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, data, file)
            GiveWeaponNames(editor.Save.Weapons)
            Using page As New DockingPaneInfo(editor)
                Dim row As NodeEventArgs = CType(page.AdvTree_Weapons.Nodes(0).HostedControl, NodeEventArgs)
                Assert.Equal("Revolver", row.Label_CurrentWeapon.Text)
                row.ComboBox_WeaponNew.SelectedItem = "Rifle"
                Dim editFlag As Global.System.Action(Of Form) = Sub(window)
                                                                    Dim grid As DataGridView = CType(window, ContextHelper).DataGridView_WeaponFlags
                                                                    Assert.Equal(9, grid.Rows.Count)
                                                                    Assert.Equal("00000002", grid.Rows(1).Cells(1).Value)
                                                                    grid.Rows(1).Cells(1).Value = "000000FF"
                                                                    Raise(window, "DataGridView_CellClick", New DataGridViewCellEventArgs(1, 1))
                                                                    grid.Rows(8).Cells(1).Value = "00000010"
                                                                    Raise(window, "DataGridView_CellClick", New DataGridViewCellEventArgs(1, 8))
                                                                    window.DialogResult = DialogResult.OK
                                                                End Sub
                Answering({editFlag}, Sub() Raise(row, "FlagsButton_Click"))
            End Using
            Dim saved As Emulator.MenuLoader.ProcessTree = SaveAndReload(editor, file).Weapons.ProcessProject().Single()
            ' The editor's own weapons page stays usable after the save.
            Assert.False(EditorTests.FindPage(Of DockingPaneInfo)(editor).IsDisposed)
            Assert.Equal(&HBBBB0002UI, saved.byx.ProcessProject())
            Assert.Equal({1UI, &HFFUI, 3UI, 4UI, 5UI, 6UI, 7UI, 8UI}, saved.bzc)
            Assert.Equal(&H10UI, saved.bzb)
        End Using
    End Sub

#End Region

#Region "Cards"

    ''' <summary>
    ''' One card set of section &HB (big-endian): its id, then bit n for the collected card n and bit
    ''' 31 for the unlocked set.
    ''' </summary>
    Private Shared Function CardSet(ByVal id As UInteger, ByVal flags As UInteger) As Byte()
        Return BitConverter.GetBytes(id).Reverse().Concat(BitConverter.GetBytes(flags).Reverse()).ToArray()
    End Function

    <Fact>
    Public Sub CardsAnUnlockedSetAndACollectedCardAreSavedAndLoadAgain()
        Dim file As String = Nothing
        Dim data As Byte() = BuildSave(New Dictionary(Of Integer, Byte()) From {{&HB, CardSet(3, &H1UI).Concat(CardSet(4, &H80000FFFUI)).ToArray()}})
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, data, file)
            Dim page As DirectoryManager = EditorTests.FindPage(Of DirectoryManager)(editor)
            ' Shown for the first time (its controls created, the set tiles loaded), the page lists the sets.
            page.CreateControl()
            Dim tiles As PluginLayout() = page.CardTree.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(node) CType(node.Tag, PluginLayout)).ToArray()
            Assert.Equal(2, tiles.Length)
            Assert.False(tiles(0).SwitchButton_Unlocked.Value)
            Assert.True(tiles(1).SwitchButton_Unlocked.Value)
            tiles(0).SwitchButton_Unlocked.Value = True
            ' A click on the set shows its header and its twelve cards.
            Raise(tiles(0), "MainPanel_Click")
            Dim cards As PathHelper() = page.CardTree.Nodes.Cast(Of DevComponents.AdvTree.Node)().Skip(1).Select(Function(node) CType(node.Tag, PathHelper)).ToArray()
            Assert.Equal(12, cards.Length)
            Assert.True(cards(0).SwitchButton_Completed.Value)
            cards(5).SwitchButton_Completed.Value = True
            cards(0).SwitchButton_Completed.Value = False
            Assert.Equal("1", tiles(0).Label_CardCollected.Text.Substring(0, 1))
            Dim saved As Emulator = SaveAndReload(editor, file)
            Assert.True(saved.Cards.IsUnlocked(3))
            Assert.Equal({False, False, False, False, False, True, False, False, False, False, False, False}, Enumerable.Range(0, 12).Select(Function(i) saved.Cards.Sets(0).GetCollected(i)))
            Assert.Equal(12, saved.Cards.Sets(1).CollectedCount)
        End Using
    End Sub

#End Region

#Region "The slot and card set records the pages rest on"

    <Fact>
    Public Sub SlotsAndCardSetsAreWrittenBackInPlaceAndUnchangedOnesGiveTheSameBytes()
        Dim header As Byte() = Slot(1, &H1111UI, &HA1UI, 3).Concat(Slot(2, &H2222UI, &HA2UI, 5)).Concat({CByte(9), CByte(9), CByte(9)}).ToArray()
        Dim built As Byte() = BuildSave(New Dictionary(Of Integer, Byte()) From {{6, header}, {&HB, CardSet(3, &H80000001UI)}})
        Dim model As Emulator = SaveModelTests.Open(built)
        ' A trailing part shorter than a record is no slot.
        Assert.Equal({&H1111UI, &H2222UI}, model.Inventory.GetItemIds().OrderBy(Function(id) id))
        Assert.Equal(built, SaveModelTests.SaveBack(model))
        Assert.True(model.Inventory.SetCount(&H2222UI, 1234UI))
        Dim entry As Byte() = SaveFile.Read(SaveModelTests.SaveBack(model))(0).GetStack().Entries(6).Data
        Dim expected As Byte() = CType(header.Clone(), Byte())
        BitConverter.GetBytes(1234UI).Reverse().ToArray().CopyTo(expected, 36)
        Assert.Equal(expected, entry)
        ' An item the slots do not hold is not counted.
        Assert.False(model.Inventory.SetCount(&H3333UI, 1UI))
    End Sub

    <Fact>
    Public Sub InventoryAPickedItemIsRefusedWhenNoSlotIsFree()
        Dim file As String = Nothing
        Dim full As Byte() = BuildSave(New Dictionary(Of Integer, Byte()) From {{6, Slot(1, &H1111UI, &HA1UI, 3)}})
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, full, file)
            Dim page As DeploymentDictionary = EditorTests.FindPage(Of DeploymentDictionary)(editor)
            editor.Save.Editor.GetItems()(&H3333UI) = "Lasso"
            Dim message As String = Nothing
            Dim warning As Global.System.Action(Of Form) = Sub(window)
                                                               message = window.Text
                                                               window.DialogResult = DialogResult.OK
                                                           End Sub
            Answering({PickFirstRow(), warning}, Sub() Raise(page, "Button_Add_Click"))
            Assert.Equal("Add Items", message)
            Assert.DoesNotContain(Tiles(page), Function(tile) tile.ID = &H3333UI)
            Assert.Equal(0, SaveAndReload(editor, file).Inventory.GetCount(&H3333UI))
        End Using
    End Sub

#End Region

End Class
