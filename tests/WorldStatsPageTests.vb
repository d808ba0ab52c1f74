Imports RedDeadRedemptionSaveEditor

' The world, compendium, statistics and numeric settings pages, created as the editor creates them
' on a built save; each edit is checked in the save model.
Public Class WorldStatsPageTests

    Private Shared Function OpenEditor(ByVal launcher As VectorService, ByVal layout As RegistryQueue.EditorLayout, Optional ByVal data As Byte() = Nothing) As RegistryQueue
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, If(data, SaveModelTests.BuildSave()))
        Dim editor As New RegistryQueue(launcher, layout)
        editor.CloneTreeNode(file)
        Assert.NotNull(editor.Save)
        Return editor
    End Function

    ''' <summary>
    ''' The built save with compendium records (of 56 bytes, zeros but for their ids 1, 2, ...) in
    ''' the compendium section's entry, then rest bytes of 7.
    ''' </summary>
    Private Shared Function BuildWithCompendium(ByVal count As Integer, Optional ByVal rest As Integer = 0) As Byte()
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(SaveModelTests.BuildSave())
        Dim records As Byte() = New Byte(56 * count - 1) {}.Concat(Enumerable.Repeat(CByte(7), rest)).ToArray()
        For index As Integer = 0 To count - 1
            records(56 * index + 3) = CByte(index + 1)
        Next
        blocks(0).GetStack().Entries(7).Data = records
        Return SaveFile.Write(blocks)
    End Function

    ''' <summary>
    ''' The compendium records of the editor's file as saved, read again.
    ''' </summary>
    Private Shared Function SavedCompendium(ByVal editor As RegistryQueue) As Emulator.StreamDictionary.DriveQueue.EmulatorContext()
        Return SaveModelTests.Open(IO.File.ReadAllBytes(editor.SaveFile.Path)).Compendium.GetEntries().Select(Function(entry) entry.Context).ToArray()
    End Function

    ''' <summary>
    ''' The built save with the world section's entry (&H15) holding its eleven values and three list
    ''' counts, all 0.
    ''' </summary>
    Private Shared Function BuildWithWorld() As Byte()
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(SaveModelTests.BuildSave())
        blocks(0).GetStack().Entries(&H15).Data = New Byte(55) {}
        Return SaveFile.Write(blocks)
    End Function

    ''' <summary>
    ''' The world section of the editor's file as saved, read again.
    ''' </summary>
    Private Shared Function SavedWorld(ByVal editor As RegistryQueue) As Emulator.DeviceLoader
        editor.GenerateConfig()
        Return SaveModelTests.Open(IO.File.ReadAllBytes(editor.SaveFile.Path)).GetDeviceLoader()
    End Function

    ''' <summary>
    ''' The compendium page with its Weapons tab open: the list of every entry of the save.
    ''' </summary>
    Private Shared Function OpenEntryList(ByVal page As IconContext) As SolutionResolver
        page.TabStrip.SelectedTab = page.TabItem_Weapons
        Return page.SubPanelHost.Controls.OfType(Of SolutionResolver)().Single()
    End Function

    <Fact>
    Public Sub WorldValuesAreSavedAndLoadAgainAndThePageOutlivesASave()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2, BuildWithWorld())
            Dim world As QueueProvider = EditorTests.FindPage(Of QueueProvider)(editor)
            Assert.NotNull(world)
            world.Input_Beats_Regions_2.Value = 5
            world.Input_Deed_LastCompletedTime.Value = 6
            world.Input_Herb_2.Value = 7
            world.Input_Deed_GenericInt1.Value = 8
            Dim device As Emulator.DeviceLoader = SavedWorld(editor)
            Assert.Equal({5, 6, 7, 8}, {device.firstOutput, device.wrapperMap, device.firstGenerator, device.propStoreAvailable})
            Assert.False(world.IsDisposed)
            world.Input_Beats_Regions_2.Value = 9
            Assert.Equal(9, SavedWorld(editor).firstOutput)
        End Using
    End Sub

    <Fact>
    Public Sub AWholeWorldEntrySavedBackUnchangedGivesTheSameBytesAndOneNotReadWholeIsKeptAsItIs()
        Dim model As Emulator = SaveModelTests.Open(BuildWithWorld())
        Dim device As Emulator.DeviceLoader = model.GetDeviceLoader()
        device.captionInitialized = 7
        device.bvp.Add(New Emulator.DeviceLoader.ReferenceFactory() With {.cdp = True, .lastCaption = -2})
        device.bvq.Add(New Emulator.DeviceLoader.IconType() With {.wrapperMap = 3})
        device.bvr.Add(New Emulator.DeviceLoader.ContextManager() With {.cdr = 0.25F})
        Dim saved As Byte() = SaveModelTests.SaveBack(model)
        Dim again As Emulator = SaveModelTests.Open(saved)
        Assert.Equal(7, again.GetDeviceLoader().captionInitialized)
        Assert.Equal(-2, again.GetDeviceLoader().bvp.Single().lastCaption)
        Assert.Equal(saved, SaveModelTests.SaveBack(again))
        ' The last list counts one record the entry does not hold: the values are not written back.
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(BuildWithWorld())
        Dim damaged As Byte() = New Byte(55) {}
        damaged(55) = 1
        blocks(0).GetStack().Entries(&H15).Data = damaged
        Dim cut As Emulator = SaveModelTests.Open(SaveFile.Write(blocks))
        Assert.Empty(cut.GetDeviceLoader().bvr)
        cut.GetDeviceLoader().firstOutput = 5
        Assert.Equal(damaged, SaveFile.Read(SaveModelTests.SaveBack(cut))(0).GetStack().Entries(&H15).Data)
    End Sub

    ''' <summary>
    ''' Int32 values big-endian, as the world sections store them.
    ''' </summary>
    Private Shared Function BigEndian(ByVal ParamArray values As Integer()) As Byte()
        Return values.SelectMany(Function(value) BitConverter.GetBytes(value).Reverse()).ToArray()
    End Function

    <Fact>
    Public Sub TheWorldPageShowsTheListsAndValuesOfTheSaveAndSavingWritesThemBackUnchanged()
        Dim names As Byte() = BigEndian(2, 5).Concat(Text.Encoding.UTF8.GetBytes("Alpha")).Concat(BigEndian(3)).Concat(Text.Encoding.UTF8.GetBytes("Bé")).ToArray()
        Dim sections As New Dictionary(Of Integer, Byte()) From {
            {&HE, names},
            {&HF, BigEndian(1, 0, 1, 0, 11, 12, 13, 14, 15, 16, 17, 18, 2, 5, 6, 3, 0, 0, 0)},
            {&H10, BigEndian(0, 1, 0, 0, 21, 22, 23, 24, 25, 1, 1, 2, 3, 4, 5, 6, 7, 8, 0, 0)},
            {&H11, BigEndian(42, 2, 1, 7, 0)},
            {&H12, BigEndian(3)}}
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(SaveModelTests.BuildSave())
        For Each section As KeyValuePair(Of Integer, Byte()) In sections
            blocks(0).GetStack().Entries(section.Key).Data = section.Value
        Next
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2, SaveFile.Write(blocks))
            Dim world As QueueProvider = EditorTests.FindPage(Of QueueProvider)(editor)
            Assert.Equal({"Alpha", "Bé"}, world.ComboBox_Deeds.Items.Cast(Of Object)().Select(Function(item) CStr(item)).ToArray())
            Assert.Equal({6, 2, 3}, {editor.Save.GetPageInvoker().buj(1), editor.Save.GetSelectionLoader().dataList(0), editor.Save.GetSelectionLoader().parentQuery(0)})
            Assert.True(editor.Save.GetPageInvoker().buf)
            Assert.Equal(1, world.AdvTree_Shops_Shops.Nodes.Count)
            Assert.Equal(42, world.Input_Regions_Main_1.Value)
            Assert.Equal(3, world.ComboBox_Vignettes_Camp.Items.Count)
            editor.GenerateConfig()
            Dim saved As Emulator.FileQueue() = SaveFile.Read(IO.File.ReadAllBytes(editor.SaveFile.Path))
            For Each section As KeyValuePair(Of Integer, Byte()) In sections
                Assert.Equal(section.Value, saved(0).GetStack().Entries(section.Key).Data)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub NumericSettingsAreWrittenIntoTheSettingsSectionAndSurviveSaveAndLoad()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim window As ComponentTree = EditorTests.FindPage(Of ComponentTree)(editor)
            Dim rows As EditorOptions() = window.AdvTree_Settings.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) DirectCast(n.HostedControl, EditorOptions)).ToArray()
            Assert.Equal(8, rows.Length)
            rows(0).Control_Bool.Value = True
            rows(4).Control_Hash.Value = 250
            editor.GenerateConfig()
            Dim settings As Emulator.PartitionConverter = SaveModelTests.Open(IO.File.ReadAllBytes(editor.SaveFile.Path)).ProcessProject
            Assert.True(settings.btg.lastCaption)
            Assert.Equal(250, settings.bth.lastCaption)
            Assert.False(settings.bti.firstGenerator)
        End Using
    End Sub

    <Fact>
    Public Sub AWorldEntryChosenInItsListTakesTheEditsAndTheOtherEntryKeepsItsValues()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2, BuildWithWorld())
            Dim entries As List(Of Emulator.DeviceLoader.ContextManager) = editor.Save.GetDeviceLoader().bvr
            entries.Add(New Emulator.DeviceLoader.ContextManager() With {.lastCaption = 1, .cdr = 1.5F})
            entries.Add(New Emulator.DeviceLoader.ContextManager() With {.lastCaption = 2, .firstGenerator = 2.5F, .firstOutput = 3.5F})
            Using world As New QueueProvider(editor)
                world.ComboBox_Hurb.SelectedIndex = 1
                Assert.Equal(2, world.Input_Vignettas_Camp_5.Value)
                world.Input_Vignettas_Camp_5.Value = 20
                world.Input_Vignettas_Ambient_15.Value = 4.5R
                world.ComboBox_Hurb.SelectedIndex = 0
                Assert.Equal(1.5R, world.Input_Vignettas_Ambient_14.Value, 3)
                Dim saved As List(Of Emulator.DeviceLoader.ContextManager) = SavedWorld(editor).bvr
                Assert.Equal({1, 20}, saved.Select(Function(r) r.lastCaption).ToArray())
                Assert.Equal({1.5F, 0F}, saved.Select(Function(r) r.cdr).ToArray())
                Assert.Equal({0F, 4.5F}, saved.Select(Function(r) r.firstGenerator).ToArray())
                Assert.Equal({0F, 3.5F}, saved.Select(Function(r) r.firstOutput).ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AWorldRecordChosenInTheSecondListTakesItsSwitchAndValues()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2, BuildWithWorld())
            Dim records As List(Of Emulator.DeviceLoader.ReferenceFactory) = editor.Save.GetDeviceLoader().bvp
            records.Add(New Emulator.DeviceLoader.ReferenceFactory() With {.cdp = True, .lastCaption = 3})
            records.Add(New Emulator.DeviceLoader.ReferenceFactory() With {.firstGenerator = 4})
            Using world As New QueueProvider(editor)
                ' The page opens on the first record.
                Assert.Equal(0, world.ComboBox_Vignettes_Ambient_2.SelectedIndex)
                Assert.True(world.SwitchButton_Shops_Main_2.Value)
                Assert.Equal(3, world.Input_Deed_GenericInt2.Value)
                world.SwitchButton_Shops_Main_2.Value = False
                world.Input_Shops_Main_7.Value = 40
                world.ComboBox_Vignettes_Ambient_2.SelectedIndex = 1
                Assert.Equal(4, world.Input_Vignettas_Ambient_1.Value)
                world.Input_Vignettas_Ambient_1.Value = 41
                Dim saved As List(Of Emulator.DeviceLoader.ReferenceFactory) = SavedWorld(editor).bvp
                Assert.Equal({False, False}, saved.Select(Function(r) r.cdp).ToArray())
                Assert.Equal({40, 0}, saved.Select(Function(r) r.firstOutput).ToArray())
                Assert.Equal({0, 41}, saved.Select(Function(r) r.firstGenerator).ToArray())
                Assert.Equal({3, 0}, saved.Select(Function(r) r.lastCaption).ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AWorldRecordChosenInTheThirdListTakesItsValues()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2, BuildWithWorld())
            Dim records As List(Of Emulator.DeviceLoader.IconType) = editor.Save.GetDeviceLoader().bvq
            records.Add(New Emulator.DeviceLoader.IconType() With {.firstOutput = 1})
            records.Add(New Emulator.DeviceLoader.IconType() With {.wrapperMap = 2})
            Using world As New QueueProvider(editor)
                Assert.Equal(1, world.Input_Vignettas_Camp_1.Value)
                world.ComboBox_ReginalCharacters.SelectedIndex = 1
                Assert.Equal(2, world.Input_Vignettas_Camp_2.Value)
                world.Input_Vignettas_Camp_1.Value = 10
                world.Input_Beats_Track_3.Value = 11
                Dim saved As List(Of Emulator.DeviceLoader.IconType) = SavedWorld(editor).bvq
                Assert.Equal({1, 10}, saved.Select(Function(r) r.firstOutput).ToArray())
                Assert.Equal({0, 11}, saved.Select(Function(r) r.propStoreAvailable).ToArray())
                Assert.Equal({0, 2}, saved.Select(Function(r) r.wrapperMap).ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheStatisticsPageListsTheChosenCharactersStatsWithTheSharedOnes()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim stats As New Dictionary(Of ULong, Emulator.TemplateContext.StoreLoader)()
            Dim add = Sub(id As ULong, owner As Emulator.TemplateContext.StoreLoader.Owners, kind As Integer, name As String, value As Single)
                          stats.Add(id, New Emulator.TemplateContext.StoreLoader() With {.bxh = owner, .bxg = CType(kind, Emulator.TemplateContext.StoreLoader.StatKind), .bxi = name, .bxf = value})
                      End Sub
            add(1UL, Emulator.TemplateContext.StoreLoader.Owners.John, 1, "Hunting", 5.0F)
            add(2UL, Emulator.TemplateContext.StoreLoader.Owners.Arthur, 1, "Fishing", 6.0F)
            add(3UL, Emulator.TemplateContext.StoreLoader.Owners.All, 1, "Distance", 7.0F)
            add(4UL, Emulator.TemplateContext.StoreLoader.Owners.John, 0, "NoKind", 8.0F)
            add(5UL, Emulator.TemplateContext.StoreLoader.Owners.John, 1, "With_Underscore", 9.0F)
            add(6UL, Emulator.TemplateContext.StoreLoader.Owners.Arthur, 1, Nothing, 10.0F)
            editor.Save.ProcessProject.bps().Add(Emulator.TemplateContext.StoreLoader.Types.General, stats)
            Dim page As Outline = EditorTests.FindPage(Of Outline)(editor)
            Dim shown = Function() page.DataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value) & "=" & CStr(r.Cells(2).Value)).ToArray()
            page.CharacterComboBox.SelectedIndex = 1
            Assert.Equal({"Distance=7", "Fishing=6"}, shown())
            page.CharacterComboBox.SelectedIndex = 0
            Assert.Equal({"Distance=7", "Hunting=5"}, shown())
        End Using
    End Sub

    <Fact>
    Public Sub TheShowStatTypesSwitchShowsAndHidesTheStatTypeColumn()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim page As Outline = EditorTests.FindPage(Of Outline)(editor)
            page.SwitchButtonItem1.Value = True
            Assert.True(page.DataGridView.Columns(1).Visible)
            page.SwitchButtonItem1.Value = False
            Assert.False(page.DataGridView.Columns(1).Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ACompendiumTileSelectedInTheListIsEditedByTheSwitchesAndTheEditIsSavedAndLoadsAgain()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2, BuildWithCompendium(2))
            Dim page As IconContext = EditorTests.FindPage(Of IconContext)(editor)
            Assert.NotNull(page)
            Dim tiles As PaneLoader() = OpenEntryList(page).AdvTree_Compendium.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) DirectCast(n.HostedControl, PaneLoader)).ToArray()
            Assert.Equal({1UI, 2UI}, tiles.Select(Function(t) t.Context.cpd()))
            tiles(1).SelectNode(False)
            page.Switch_Discovered.Value = True
            page.Switch_Studied.Value = True
            page.SwitchButton_Unlocked.Value = True
            ' Selecting the other tile shows its values and writes nothing into it.
            tiles(0).SelectNode(False)
            Assert.False(page.Switch_Discovered.Value Or page.Switch_Studied.Value Or page.SwitchButton_Unlocked.Value)
            page.Switch_Studied.Value = True
            page.Switch_Studied.Value = False
            editor.GenerateConfig()
            Dim saved As Emulator.StreamDictionary.DriveQueue.EmulatorContext() = SavedCompendium(editor)
            Assert.Equal({1UI, 2UI}, saved.Select(Function(r) r.cpd()))
            Assert.True(saved(1).IsFlagSet)
            Assert.Equal(CByte(1), saved(1).SecondaryValue)
            Assert.Equal(CByte(1), saved(1).PrimaryValue)
            Assert.False(saved(0).IsFlagSet Or saved(0).SecondaryValue > 0 Or saved(0).PrimaryValue > 0)
        End Using
    End Sub

    <Fact>
    Public Sub ACompendiumEntryEndingInAPartOfARecordListsItsWholeRecordsAndSavesThePartAsItIs()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2, BuildWithCompendium(1, 10))
            Dim page As IconContext = EditorTests.FindPage(Of IconContext)(editor)
            Dim list As SolutionResolver = OpenEntryList(page)
            ' Shown, the list's tiles load and select themselves: the part is no record, so no tile.
            page.CreateControl()
            Dim tile As PaneLoader = DirectCast(list.AdvTree_Compendium.Nodes.Cast(Of DevComponents.AdvTree.Node)().Single().HostedControl, PaneLoader)
            tile.SelectNode(False)
            page.Switch_Discovered.Value = True
            editor.GenerateConfig()
            Assert.True(SavedCompendium(editor).Single().IsFlagSet)
            Dim entry As Byte() = SaveFile.Read(IO.File.ReadAllBytes(editor.SaveFile.Path))(0).GetStack().Entries(7).Data
            Assert.Equal(Enumerable.Repeat(CByte(7), 10), entry.Skip(56))
        End Using
    End Sub

    <Fact>
    Public Sub ApplyAllMarksEveryCompendiumEntryAndClearsThemAgainInTheSavedFile()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2, BuildWithCompendium(3))
            Dim page As IconContext = EditorTests.FindPage(Of IconContext)(editor)
            Dim list As SolutionResolver = OpenEntryList(page)
            For Each value As Boolean In {True, False}
                list.ApplyAll(value)
                Do While page.Worker.IsBusy
                    Application.DoEvents()
                Loop
                Application.DoEvents()
                editor.GenerateConfig()
                Dim marked As Byte = CByte(If(value, 1, 0))
                Assert.All(SavedCompendium(editor), Sub(r)
                                                        Assert.Equal(value, r.IsFlagSet)
                                                        Assert.Equal(marked, r.PrimaryValue)
                                                        Assert.Equal(marked, r.SecondaryValue)
                                                        Assert.Equal(CUInt(marked), r.StoredCount)
                                                    End Sub)
            Next
            Assert.Equal(3, list.AdvTree_Compendium.Nodes.Count)
        End Using
    End Sub

End Class
