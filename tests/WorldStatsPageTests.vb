Imports RedDeadRedemptionSaveEditor

' The world, compendium, statistics and numeric settings pages, created as the editor creates them
' on a built save; each edit is checked in the save model.
Public Class WorldStatsPageTests

    Private Shared Function OpenEditor(ByVal launcher As VectorService, ByVal layout As RegistryQueue.EditorLayout) As RegistryQueue
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, SaveModelTests.BuildSave())
        Dim editor As New RegistryQueue(launcher, layout)
        editor.CloneTreeNode(file)
        Assert.NotNull(editor.Save)
        Return editor
    End Function

    ''' <summary>
    ''' The page of this type among the pages of the editor's page menu.
    ''' </summary>
    Private Shared Function FindPage(Of T As Control)(ByVal editor As RegistryQueue) As T
        For Each menu As TemplateEditor In editor.Panel_Pages.Controls.OfType(Of TemplateEditor)()
            For Each node As DevComponents.AdvTree.Node In menu.MenuTree.Nodes
                Dim tile As ResourceTree = TryCast(node.HostedControl, ResourceTree)
                If tile IsNot Nothing AndAlso TypeOf tile.Data Is T Then Return DirectCast(tile.Data, T)
            Next
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub WorldValuesGoIntoTheSaveModelAndThePageOutlivesASave()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim world As QueueProvider = FindPage(Of QueueProvider)(editor)
            Assert.NotNull(world)
            world.Input_Beats_Regions_2.Value = 5
            world.Input_Deed_LastCompletedTime.Value = 6
            world.Input_Herb_2.Value = 7
            world.Input_Deed_GenericInt1.Value = 8
            Dim device As Emulator.DeviceLoader = editor.Save.GetDeviceLoader()
            Assert.Equal({5, 6, 7, 8}, {device.firstOutput, device.wrapperMap, device.firstGenerator, device.propStoreAvailable})
            editor.GenerateConfig()
            Assert.False(world.IsDisposed)
            world.Input_Beats_Regions_2.Value = 9
            Assert.Equal(9, editor.Save.GetDeviceLoader().firstOutput)
        End Using
    End Sub

    <Fact>
    Public Sub NumericSettingsAreWrittenIntoTheSettingsSectionAndSurviveSaveAndLoad()
        Using launcher As New VectorService(), editor As RegistryQueue = OpenEditor(launcher, RegistryQueue.EditorLayout.RDR2), window As New ComponentTree(editor)
            Dim rows As EditorOptions() = window.AdvTree_Settings.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) DirectCast(n.HostedControl, EditorOptions)).ToArray()
            Assert.Equal(8, rows.Length)
            rows(0).Control_Bool.Value = True
            rows(4).Control_Hash.Value = 250
            window.DeployPackage()
            Dim settings As Emulator.PartitionConverter = SaveModelTests.Open(SaveModelTests.SaveBack(editor.Save)).ProcessProject
            Assert.True(settings.btg.lastCaption)
            Assert.Equal(250, settings.bth.lastCaption)
            Assert.False(settings.bti.firstGenerator)
        End Using
    End Sub

End Class
