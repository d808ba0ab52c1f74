Imports RedDeadRedemptionSaveEditor

' The horses, activities and camp pages as the editor creates them on a built save: a value edited in a page is
' written into the save model when the editor saves, and the saved file loads again with it.
Public Class HorseCampPageTests

    Private Shared Function WriteTemp(ByVal data As Byte()) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    ''' <summary>
    ''' The page the editor created for its menu tile (the tile's Data), whether shown or not.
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

    Private Shared Function Row(ByVal node As DevComponents.AdvTree.Node) As EditorOptions
        Return CType(node.Tag, EditorOptions)
    End Function

    <Fact>
    Public Sub ACampValueAndACampStateBitEditedInTheCampPageAreSavedAndLoadAgain()
        Dim file As String = WriteTemp(SaveModelTests.BuildSave())
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            Dim rows As DevComponents.AdvTree.NodeCollection = FindPage(Of FunctionStream)(editor.Panel_Pages).AdvTree_ActiveCampStates.Nodes
            ' Value rows first (in save order), then the bit-set node with one switch per bit.
            Row(rows(2)).Control_Hash.Value = 42
            Row(rows(4).Nodes(3)).Control_Bool.Value = True
            editor.GenerateConfig()
        End Using
        Dim saved As Emulator = SaveModelTests.Open(IO.File.ReadAllBytes(file))
        Assert.Equal(42, saved.ProcessProject().bsz.dataList)
        Assert.Equal(0, saved.ProcessProject().bsz.syncObjectEnabled)
        Assert.NotEqual(0UI, CUInt(saved.ProcessProject().bsz.parentQuery))
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            Dim rows As DevComponents.AdvTree.NodeCollection = FindPage(Of FunctionStream)(editor.Panel_Pages).AdvTree_ActiveCampStates.Nodes
            Assert.Equal(42D, Row(rows(2)).Control_Hash.Value)
            Assert.True(Row(rows(4).Nodes(3)).Control_Bool.Value)
            Assert.False(Row(rows(4).Nodes(2)).Control_Bool.Value)
        End Using
    End Sub

    <Fact>
    Public Sub AnActivityRecordAndARobberyValueEditedInTheActivitiesPageAreSavedAndLoadAgain()
        Dim file As String = WriteTemp(SaveModelTests.BuildSave())
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            Dim page As AspectDesigner = FindPage(Of AspectDesigner)(editor.Panel_Pages)
            Row(page.AdvTree_Tutorials.Nodes(0)).Control_Hash.Value = 7
            Row(page.AdvTree_Robberies_Home.Nodes(0)).Control_Hash.Value = 3
            editor.GenerateConfig()
        End Using
        Dim saved As Emulator = SaveModelTests.Open(IO.File.ReadAllBytes(file))
        Assert.Equal(7, saved.ProcessProject().bsr.lastCaption)
        Assert.Equal(3, saved.ProcessProject().bse.propStoreAvailable)
    End Sub

    ''' <summary>
    ''' A built save holding these horses, each read from zeros (no name of its own) and then
    ''' given a breed value and its tack and cleanliness entries by the test.
    ''' </summary>
    Private Shared Function SaveWithHorses(ParamArray setups As Action(Of Emulator.PartitionConverter.PcitureSet)()) As String
        Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        For Each setup In setups
            Dim horse As New Emulator.PartitionConverter.PcitureSet(Zeros(), model.ProcessProject().bte.Count)
            setup(horse)
            model.ProcessProject().bte.Add(horse)
        Next
        SaveModelTests.SaveBack(model)
        Return model.Container.Path
    End Function

    Private Shared Function Zeros() As IconToken.DirectoryFactory
        Return New IconToken.DirectoryFactory(New Byte(4095) {})
    End Function

    ''' <summary>
    ''' A horse the page shows in full: a breed value, the two tack values and one cleanliness entry.
    ''' </summary>
    Private Shared Sub FullHorse(ByVal horse As Emulator.PartitionConverter.PcitureSet)
        horse.firstGenerator = &H1234
        horse.ccc.Add(New Emulator.PartitionConverter.PcitureSet.DialogToken(Zeros()))
        horse.ccc.Add(New Emulator.PartitionConverter.PcitureSet.DialogToken(Zeros()))
        horse.ccd.Add(New Emulator.PartitionConverter.PcitureSet.ToolbarTable(Zeros()))
    End Sub

    <Fact>
    Public Sub AHorseChosenInTheHorsesPageTakesItsSexAndCleanlinessChangesIntoTheSavedFile()
        Dim file As String = SaveWithHorses(AddressOf FullHorse)
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            Dim page As ProjectDictionary = FindPage(Of ProjectDictionary)(editor.Panel_Pages)
            Assert.Equal(1, page.ComboBox_Mount.Items.Count)
            page.ComboBox_Mount.SelectedIndex = 0
            page.SwitchButton_Sex.Value = Not page.SwitchButton_Sex.Value
            page.Slider_Cleanliness.Value = 30
            editor.GenerateConfig()
        End Using
        Dim horse As Emulator.PartitionConverter.PcitureSet = SaveModelTests.Open(IO.File.ReadAllBytes(file)).ProcessProject().bte(0)
        Assert.Equal(&H1234, horse.firstGenerator)
        Assert.Equal(1, horse.firstOutput)
        Assert.Equal(70, horse.ccd(0).lastCaption)
    End Sub

    <Fact>
    Public Sub AHorseWithoutABreedValueOrWithoutItsTackValuesIsListedButTakesNoEdits()
        Dim file As String = SaveWithHorses(
            Sub(horse) horse.ccd.Add(New Emulator.PartitionConverter.PcitureSet.ToolbarTable(Zeros())),
            Sub(horse)
                horse.firstGenerator = &H1234
                horse.ccd.Add(New Emulator.PartitionConverter.PcitureSet.ToolbarTable(Zeros()))
            End Sub)
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            Dim page As ProjectDictionary = FindPage(Of ProjectDictionary)(editor.Panel_Pages)
            Assert.Equal(2, page.ComboBox_Mount.Items.Count)
            For index As Integer = 0 To 1
                page.ComboBox_Mount.SelectedIndex = index
                Assert.False(page.Button_Rename.Enabled)
                page.SwitchButton_Sex.Value = Not page.SwitchButton_Sex.Value
                page.Slider_Cleanliness.Value = 30 + index
            Next
            editor.GenerateConfig()
        End Using
        For Each horse As Emulator.PartitionConverter.PcitureSet In SaveModelTests.Open(IO.File.ReadAllBytes(file)).ProcessProject().bte
            Assert.Equal(0, horse.firstOutput)
            Assert.Equal(0, horse.ccd(0).lastCaption)
        Next
    End Sub

End Class
