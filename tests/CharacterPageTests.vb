Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The character page (VectorContext) and its tabs, as the editor creates them on a built save: a value
' changed on the page is committed by the editor's save (GenerateConfig calls the page's SearchPage).
Public Class CharacterPageTests
    Implements IDisposable

    ' The general options read the settings store; each test that sets accounts gets its own file.
    Private ReadOnly settingsFile As String = SelectionContext.FilePath

    Public Sub Dispose() Implements IDisposable.Dispose
        SelectionContext.FilePath = settingsFile
    End Sub

    ''' <summary>
    ''' The character page the editor shows first after opening the save in file.
    ''' </summary>
    Private Shared Function OpenPage(ByVal editor As RegistryQueue, ByVal file As String) As VectorContext
        editor.CloneTreeNode(file)
        Assert.NotNull(editor.Save)
        Dim page As VectorContext = EditorTests.Find(Of VectorContext)(editor.Panel_Host)
        Assert.NotNull(page)
        Return page
    End Function

    ''' <summary>
    ''' The control a tab of the character page swaps in when the user selects the tab.
    ''' </summary>
    Private Shared Function ShowTab(Of T As Control)(ByVal page As VectorContext, ByVal tab As DevComponents.DotNetBar.SuperTabItem) As T
        page.TabStrip.SelectedTab = tab
        Dim shown As T = EditorTests.Find(Of T)(page.TabPanel)
        Assert.NotNull(shown)
        Return shown
    End Function

    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>
    ''' Commits an edit of a tree cell as the tree does when the user finishes typing: AfterCellEdit
    ''' with the cell and the new text.
    ''' </summary>
    Private Shared Sub EditCell(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal row As Integer, ByVal text As String)
        Dim handlers As [Delegate] = CType(GetType(DevComponents.AdvTree.AdvTree).GetField("AfterCellEditEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tree), [Delegate])
        handlers.DynamicInvoke(tree, New DevComponents.AdvTree.CellEditEventArgs(tree.Nodes(row).Cells(0), text))
    End Sub

    ''' <summary>
    ''' A save whose custom outfit blocks hold two values each, written by the save model.
    ''' </summary>
    Private Shared Function SaveWithOutfitValues() As String
        Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        model.Paths.bvi.lastCaption.AddRange({5, 6})
        model.Paths.bvl.lastCaption.AddRange({7, 8})
        Return EditorTests.WriteTemp(SaveModelTests.SaveBack(model))
    End Function

    ''' <summary>
    ''' The settings the general options read: the seven accounts (hex 1 to 7) and the profile name.
    ''' </summary>
    Private Shared Sub SetOptionAccounts()
        SelectionContext.FilePath = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "settings.txt")
        For account As Integer = 1 To 7
            SelectionContext.ReduceImage("SteamIDJohn" & account.ToString(), account.ToString("X"), True)
        Next
        SelectionContext.ReduceImage("ProfileName", "1234", True)
    End Sub

    ''' <summary>
    ''' A slot record under an account that is none of the seven, named by the profile name and
    ''' newer than the time the options test for: the slot an option hands to its account. Its byte
    ''' arrays are empty, as in a slot the reader or the options make (a 20-byte record, README).
    ''' </summary>
    Private Shared Function AddSlot(ByVal save As Emulator, ByVal account As UInteger, ByVal name As UInteger, ByVal time As UInteger) As Emulator.StoreLayout.SolutionScope
        Dim slot As New Emulator.StoreLayout.SolutionScope With {.bwy = account, .bwz = name, .bxc = time, .bwv = New Byte() {}, .bww = New Byte() {}, .bxa = New Byte() {}}
        If Not save.Editor.bpm.ContainsKey(account) Then save.Editor.bpm.Add(account, New Dictionary(Of UShort, Emulator.StoreLayout.SolutionScope)())
        save.Editor.bpm(account).Add(CUShort(save.Editor.bpm(account).Count), slot)
        Return slot
    End Function

    <Fact>
    Public Sub MoneyTypedOnThePageIsSetInTheSaveModelWithinTheInputsRange()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim page As VectorContext = OpenPage(editor, EditorTests.WriteTemp(SaveModelTests.BuildSave()))
            page.MoneyInput.Value = 1234.5
            editor.GenerateConfig()
            Assert.Equal(1234.5, editor.Save.GetMoney())
            ' Above the input's maximum the input holds its maximum, and that is what is written.
            page.MoneyInput.Value = 5000000000.0
            editor.GenerateConfig()
            Assert.Equal(page.MoneyInput.MaxValue, editor.Save.GetMoney())
        End Using
    End Sub

    <Fact>
    Public Sub AnOutfitPartClickedInTheModelViewIsSetOnTheCharacter()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim page As VectorContext = OpenPage(editor, EditorTests.WriteTemp(SaveModelTests.BuildSave()))
            ' The outfit slot sits where the page placed it (its Tag).
            Dim outfit As EmulatorSite = page.PanelEx2.Controls.OfType(Of EmulatorSite)().Single(Function(slot) CType(slot.Tag, Point) = page.PictureBox_Health.Location)
            ' A left click in the top left step of the scale picks step 1.
            Raise(outfit.PictureBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            editor.GenerateConfig()
            Dim character As Emulator.PartitionConverter.CharacterSet = editor.Save.SaveGame.Character
            Assert.Equal(1.0F, character.firstGenerator(0))
            Assert.Equal(0.0F, character.firstGenerator(1))
        End Using
    End Sub

    <Fact>
    Public Sub OnTheSecondModelALevelClickedIsStoredAndAnInfinitePartSetsItsFlag()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim page As VectorContext = OpenPage(editor, EditorTests.WriteTemp(SaveModelTests.BuildSave()))
            page.Switch_Systems.Value = True
            Dim slots As EmulatorLayout() = page.PanelEx2.Controls.OfType(Of EmulatorLayout)().ToArray()
            Dim outfit As EmulatorLayout = slots.Single(Function(slot) CType(slot.Tag, Point) = page.PictureBox_Health.Location)
            Dim torso As EmulatorLayout = slots.Single(Function(slot) CType(slot.Tag, Point) = page.PictureBox_Stamina.Location)
            Assert.Equal(page.PictureBox_Health.Location, outfit.Location)
            ' Each level is two pixels high, counting down from 96 at the top: y 10 is level 92.
            Raise(outfit.PictureBox, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 10, 0))
            torso.INFINITE_Switch.Value = True
            editor.GenerateConfig()
            Dim character As Emulator.PartitionConverter.CharacterSet = editor.Save.SaveGame.Character
            Assert.Equal(92, character.lastCaption(0))
            Assert.False(character.ProcessProject())
            Assert.True(character.DeployPackage())
            Assert.Equal(0, character.lastCaption(1))
            Assert.False(character.CloneTreeNode())
        End Using
    End Sub

    <Fact>
    Public Sub CustomOutfitValuesEditedOnTheTabSurviveSaveAndLoad()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = SaveWithOutfitValues()
            Dim page As VectorContext = OpenPage(editor, file)
            Dim outfits As ClientScope = ShowTab(Of ClientScope)(page, page.TabItem_CustomOutfits)
            Assert.Equal({"5", "6"}, outfits.AdvTree_PW_PL.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) n.Text))
            outfits.Input_PW_7.Value = 9
            EditCell(outfits.AdvTree_PW_PL, 1, "42")
            EditCell(outfits.AdvTree_PS_PL, 0, "17")
            editor.GenerateConfig()
            Dim saved As Emulator.PathSerializer = SaveModelTests.Open(IO.File.ReadAllBytes(file)).Paths
            Assert.Equal(9, saved.bvi.cdk)
            Assert.Equal({5, 42}, saved.bvi.lastCaption)
            Assert.Equal({17, 8}, saved.bvl.lastCaption)
        End Using
    End Sub

    <Fact>
    Public Sub AGameAttributeEditedInTheListSurvivesSaveAndLoad()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            ' Two attributes: the second is named past the end of the (hidden) name list.
            Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
            For Each attribute As Integer In {1, 2}
                model.SaveGame.containersSize.lastCaption.Add(New Emulator.PartitionConverter.PcitureHelper.DeviceScope(New IconToken.DirectoryFactory(New Byte(255) {})))
            Next
            Dim file As String = EditorTests.WriteTemp(SaveModelTests.SaveBack(model))
            Dim page As VectorContext = OpenPage(editor, file)
            Dim attributes As ClientDesigner = ShowTab(Of ClientDesigner)(page, page.TabItem_Bounties)
            Assert.Equal(2, attributes.AdvTree_Items.Nodes.Count)
            Dim entry As DevComponents.AdvTree.Node = attributes.AdvTree_Items.Nodes(1)
            entry.Nodes(0).Text = "77"
            entry.Nodes(6).Text = "3"
            editor.GenerateConfig()
            Dim saved As List(Of Emulator.PartitionConverter.PcitureHelper.DeviceScope) = SaveModelTests.Open(IO.File.ReadAllBytes(file)).SaveGame.containersSize.lastCaption
            Assert.Equal({0, 77}, saved.Select(Function(attribute) attribute.firstGenerator))
            Assert.Equal({0, 3}, saved.Select(Function(attribute) attribute.dataList))
            Assert.Equal(0, saved(1).firstOutput)
        End Using
    End Sub

    <Fact>
    Public Sub AGameAttributeValueThatIsNotANumberShowsTheErrorStatusOnSave()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
            model.SaveGame.containersSize.lastCaption.Add(New Emulator.PartitionConverter.PcitureHelper.DeviceScope(New IconToken.DirectoryFactory(New Byte(255) {})))
            Dim page As VectorContext = OpenPage(editor, EditorTests.WriteTemp(SaveModelTests.SaveBack(model)))
            ShowTab(Of ClientDesigner)(page, page.TabItem_Bounties).AdvTree_Items.Nodes(0).Nodes(0).Text = "abc"
            editor.GenerateConfig()
            Assert.Equal(Drawing.Color.Firebrick, editor.StatusLabel.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub TheTickedGeneralOptionsGiveTheProfileSlotToTheFirstAccountOnSave()
        SetOptionAccounts()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = EditorTests.WriteTemp(SaveModelTests.BuildSave())
            Dim options As MenuEditor = EditorTests.Find(Of MenuEditor)(OpenPage(editor, file))
            Assert.NotNull(options.PictureBox0.BackgroundImage)
            Dim slot As Emulator.StoreLayout.SolutionScope = AddSlot(editor.Save, 99UI, 1234UI, 1600000000UI)
            editor.GenerateConfig()
            Assert.Equal(1UI, slot.bwy)
            Assert.Equal(3UI, slot.bxc)
            ' Options 0 to 5 ran and are done.
            Assert.All({options.PictureBox0, options.PictureBox1, options.PictureBox2, options.PictureBox3, options.PictureBox4, options.PictureBox5}, Sub(box) Assert.False(CBool(box.Tag)))
            Assert.NotEmpty(SaveFile.Read(IO.File.ReadAllBytes(file))(0).GetStack().Entries(6).Data)
        End Using
    End Sub

    <Fact>
    Public Sub AfterTheGeneralOptionsTheSlotEntryHoldsOneWholeRecordAndTheInventoryNoTileForIt()
        SetOptionAccounts()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = EditorTests.WriteTemp(SaveModelTests.BuildSave())
            OpenPage(editor, file)
            AddSlot(editor.Save, 99UI, 1234UI, 1600000000UI)
            ' Every option and each save packs the slots: the new slot is appended once.
            editor.GenerateConfig()
            editor.GenerateConfig()
            Assert.Equal(20, SaveFile.Read(IO.File.ReadAllBytes(file))(0).GetStack().Entries(6).Data.Length)
            ' Reopened, the slot is account 1's, and the inventory of this save without items stays empty.
            OpenPage(editor, file)
            Assert.Equal(3UI, editor.Save.Editor.bpm(1UI).Values.Single().bxc)
            Assert.Empty(EditorTests.FindPage(Of DeploymentDictionary)(editor).AdvTree_Inventory.Nodes)
        End Using
    End Sub

    <Fact>
    Public Sub ASlotCopiedToANewAccountLeavesItsSourceAsItWas()
        Dim save As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        Dim source As Emulator.StoreLayout.SolutionScope = AddSlot(save, 99UI, 1234UI, 0UI)
        source.bxa = New Byte(7) {}
        Assert.True(save.Editor.ProcessProject(1234UI, 5UI, CByte(2), False))
        Assert.Equal(0, source.bxa(6))
        Assert.Equal(2, save.Editor.bpm(5UI).Values.Single().bxa(6))
    End Sub

    <Fact>
    Public Sub AnOptionThatCannotBeAppliedStaysOffAndTheLastOptionNeedsAllSixOthers()
        SetOptionAccounts()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(EditorTests.WriteTemp(SaveModelTests.BuildSave()))
            ' Account 1 (option 0) already has a slot, so option 0 cannot be applied.
            AddSlot(editor.Save, 1UI, 1UI, 0UI)
            Dim slot As Emulator.StoreLayout.SolutionScope = AddSlot(editor.Save, 99UI, 1234UI, 1600000000UI)
            Using options As New MenuEditor(editor)
                Assert.False(CBool(options.PictureBox0.Tag))
                Assert.Null(options.PictureBox0.BackgroundImage)
                Raise(options.PictureBox0, "OnClick", EventArgs.Empty)
                Assert.Null(options.PictureBox0.BackgroundImage)
                ' Option 0 cannot be applied, so the last option starts unticked.
                Assert.Null(options.PictureBox6.BackgroundImage)
                Raise(options.PictureBox1, "OnClick", EventArgs.Empty)
                Assert.Null(options.PictureBox1.BackgroundImage)
                Assert.Null(options.PictureBox6.BackgroundImage)
                options.DeployPackage()
                ' Options 0 and 1 are skipped; option 2 (account 3) is the first to take the slot.
                Assert.Equal(3UI, slot.bwy)
                Assert.True(CBool(options.PictureBox1.Tag))
                Assert.True(CBool(options.PictureBox6.Tag))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ACustomPedChosenInTheDialogBecomesTheCharacterModel()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim page As VectorContext = OpenPage(editor, EditorTests.WriteTemp(SaveModelTests.BuildSave()))
            Dim seen As New List(Of String)
            ' While the dialogs are open, the user picks model ABCD in the ped list and presses OK,
            ' then closes the message that confirms it.
            Using answer As New Timer With {.Interval = 50}
                AddHandler answer.Tick, Sub()
                                            For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                If TypeOf open Is LineHelper Then
                                                    Dim list As ListBox = open.Controls.OfType(Of ListBox)().Single()
                                                    list.SelectedIndex = list.Items.Add("0000ABCD")
                                                    seen.Add("ped")
                                                    open.DialogResult = DialogResult.OK
                                                ElseIf open IsNot launcher AndAlso open IsNot editor AndAlso open.Modal Then
                                                    seen.Add("message")
                                                    open.Close()
                                                End If
                                            Next
                                        End Sub
                answer.Start()
                Raise(page.Button_CustomPed, "OnClick", EventArgs.Empty)
            End Using
            Assert.Equal({"ped", "message"}, seen)
            Assert.Equal(&HABCDUI, editor.Save.SaveGame.PedModel)
        End Using
    End Sub

    <Fact>
    Public Sub TextThatIsNotANumberInAnOutfitListIsNotWritten()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = SaveWithOutfitValues()
            Dim page As VectorContext = OpenPage(editor, file)
            Dim outfits As ClientScope = ShowTab(Of ClientScope)(page, page.TabItem_CustomOutfits)
            EditCell(outfits.AdvTree_PW_PL, 0, "abc")
            EditCell(outfits.AdvTree_PS_PL, 1, "")
            Assert.Equal({5, 6}, editor.Save.Paths.bvi.lastCaption)
            Assert.Equal({7, 8}, editor.Save.Paths.bvl.lastCaption)
        End Using
    End Sub

    <Fact>
    Public Sub TheStarsOfAChosenCollectionsTileSetTheSavesValue()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = EditorTests.WriteTemp(SaveModelTests.BuildSave())
            Dim page As VectorContext = OpenPage(editor, file)
            Dim collections As OutlineDictionary = ShowTab(Of OutlineDictionary)(page, page.TabItem_ModelEditor)
            Dim stars As AssistantTree = EditorTests.Find(Of AssistantTree)(collections)
            ' The first category tile (its name a placeholder) is clicked; its stars are 12 pixels
            ' each, so x 30 is 3 stars.
            Dim tile As AspectLayout = CType(collections.AdvTree_Items.Nodes(0).HostedControl, AspectLayout)
            Raise(tile.Label_Name, "OnClick", EventArgs.Empty)
            Raise(stars.PictureBox_Slider, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 30, 5, 0))
            editor.GenerateConfig()
            Assert.Equal(3, SaveModelTests.Open(IO.File.ReadAllBytes(file)).SaveGame.dataList)
        End Using
    End Sub

    <Fact>
    Public Sub AnItemChosenInTheCustomOutfitsListsShowsTheNameOfTheOutfitsSwatch()
        Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        Dim zeros As New IconToken.DirectoryFactory(New Byte(255) {})
        ' The current outfit (bvk) and one saved outfit (bvj) each hold item 0 with its own swatch.
        model.Paths.bvk.cdl.Add(New Emulator.PathSerializer.MethodProvider.ResourceTable(zeros, 0) With {.cfs = &HABCDUI})
        model.Paths.bvj.Add(New Emulator.PathSerializer.MethodProvider(New IconToken.DirectoryFactory(New Byte(255) {})))
        model.Paths.bvj(0).cdl.Add(New Emulator.PathSerializer.MethodProvider.ResourceTable(zeros, 0) With {.cfs = &H1234UI})
        Dim file As String = EditorTests.WriteTemp(SaveModelTests.SaveBack(model))
        ' The item's name table (a file named after the item in the program's folder) names both swatches.
        Dim item As String = model.Paths.bvk.cdl(0).ProcessProject()
        Dim table As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, item)
        IO.File.WriteAllLines(table, {"0000ABCDCurrent", "00001234Saved"})
        Try
            Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
                Dim page As VectorContext = OpenPage(editor, file)
                Dim outfits As ClientScope = ShowTab(Of ClientScope)(page, page.TabItem_CustomOutfits)
                ' With no outfit chosen, the item is read from the current outfit.
                outfits.ComboBox_Items.Items.Add(item)
                outfits.ComboBox_Items.SelectedIndex = 0
                Dim tile As DevComponents.DotNetBar.Metro.MetroTileItem = CType(GetType(ClientScope).GetField("pr", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(outfits), DevComponents.DotNetBar.Metro.MetroTileItem)
                Assert.Equal("Current", tile.TitleText)
                ' Choosing saved outfit 0 reads the item from that outfit.
                outfits.ComboBox_OutfitSelect.Items.Add("1")
                outfits.ComboBox_OutfitSelect.SelectedIndex = 0
                Assert.Equal("Saved", tile.TitleText)
            End Using
        Finally
            IO.File.Delete(table)
        End Try
    End Sub

    <Fact>
    Public Sub AModelPartClearedAtTeardownTakesTheMouseWithoutCrashing()
        Using part As New EmulatorLayout({New System.Drawing.Bitmap(4, 4)}, 0, False, "Outfit", True)
            part.Clear()
            Raise(part.PictureBox, "OnMouseLeave", EventArgs.Empty)
            Assert.Null(part.PictureBox.Image)
        End Using
    End Sub

    <Fact>
    Public Sub TheModelEditorsLevelPickerAtLevelOneLightsOneStar()
        Using picker As New AssistantTree(1, "", 10)
            Assert.Equal(12, picker.PictureBox_Slider.Image.Width)
        End Using
    End Sub

End Class
