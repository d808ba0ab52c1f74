Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The horses, activities and camp pages as the editor creates them on a built save: a value edited in a page is
' written into the save model when the editor saves, and the saved file loads again with it.
Public Class HorseCampPageTests

    Private Shared Function Row(ByVal node As DevComponents.AdvTree.Node) As EditorOptions
        Return CType(node.Tag, EditorOptions)
    End Function

    <Fact>
    Public Sub ACampValueAndACampStateBitEditedInTheCampPageAreSavedAndLoadAgain()
        Dim file As String = EditorTests.WriteTemp(SaveModelTests.BuildSave())
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            Dim rows As DevComponents.AdvTree.NodeCollection = EditorTests.FindPage(Of FunctionStream)(editor).AdvTree_ActiveCampStates.Nodes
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
            Dim rows As DevComponents.AdvTree.NodeCollection = EditorTests.FindPage(Of FunctionStream)(editor).AdvTree_ActiveCampStates.Nodes
            Assert.Equal(42D, Row(rows(2)).Control_Hash.Value)
            Assert.True(Row(rows(4).Nodes(3)).Control_Bool.Value)
            Assert.False(Row(rows(4).Nodes(2)).Control_Bool.Value)
        End Using
    End Sub

    <Fact>
    Public Sub AnActivityRecordAndARobberyValueEditedInTheActivitiesPageAreSavedAndLoadAgain()
        Dim file As String = EditorTests.WriteTemp(SaveModelTests.BuildSave())
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            editor.CloneTreeNode(file)
            Dim page As AspectDesigner = EditorTests.FindPage(Of AspectDesigner)(editor)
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
        Return SaveWithHorses(SaveModelTests.Open(SaveModelTests.BuildSave()), Nothing, setups)
    End Function

    ''' <summary>
    ''' The same, into a model the test opened, with the horses named (a name of Nothing: no name).
    ''' </summary>
    Private Shared Function SaveWithHorses(ByVal model As Emulator, ByVal names As String(), ByVal setups As Action(Of Emulator.PartitionConverter.PcitureSet)()) As String
        For index As Integer = 0 To setups.Length - 1
            Dim record As Byte() = New Byte(4095) {}
            If names IsNot Nothing AndAlso names(index) IsNot Nothing Then Text.Encoding.UTF8.GetBytes(names(index)).CopyTo(record, 0)
            Dim horse As New Emulator.PartitionConverter.PcitureSet(New IconToken.DirectoryFactory(record), model.ProcessProject().bte.Count)
            setups(index)(horse)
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
            Dim page As ProjectDictionary = EditorTests.FindPage(Of ProjectDictionary)(editor)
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
            Dim page As ProjectDictionary = EditorTests.FindPage(Of ProjectDictionary)(editor)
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

    ''' <summary>
    ''' A built save whose partition entry (9) holds one record of 304 bytes per bundle name: a 112-byte
    ''' header, the name in the next 128 bytes, then the entry hashes; all zeros but the name.
    ''' </summary>
    Private Shared Function SaveWithBundles(ParamArray names As String()) As Emulator
        Dim records As Byte() = New Byte(304 * names.Length - 1) {}
        For index As Integer = 0 To names.Length - 1
            Text.Encoding.UTF8.GetBytes(names(index)).CopyTo(records, index * 304 + 112)
        Next
        Dim blocks As Emulator.FileQueue() = SaveFile.Read(SaveModelTests.BuildSave())
        blocks(0).GetStack().Entries(9).Data = records
        Return SaveModelTests.Open(SaveFile.Write(blocks))
    End Function

    ''' <summary>
    ''' Answers the modal windows an action opens, as the user does: the name dialog takes the next name
    ''' and its submit button (a name of Nothing: the dialog is closed), a message box is closed and its text kept; any other dialog (its caption
    ''' kept in Dialogs) is handed to Other, which answers it, or else closed.
    ''' </summary>
    Private NotInheritable Class Answerer
        Implements IDisposable
        Private ReadOnly names As Queue(Of String)
        Private ReadOnly answered As New HashSet(Of Form)
        Friend ReadOnly Messages As New List(Of String)
        Friend ReadOnly Dialogs As New List(Of String)
        Friend Other As Action(Of Form)
        Private WithEvents Clock As New Timer() With {.Interval = 50}

        Sub New(ParamArray entered As String())
            names = New Queue(Of String)(entered)
            Clock.Start()
        End Sub

        Private Sub Answer(sender As Object, e As EventArgs) Handles Clock.Tick
            For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If Not window.Visible OrElse Not window.Modal OrElse Not answered.Add(window) Then Continue For
                Dim naming As PartitionInvoker = TryCast(window, PartitionInvoker)
                If naming IsNot Nothing Then
                    Dialogs.Add(naming.TextBox_Name.Text)
                    Dim name As String = names.Dequeue()
                    If name Is Nothing Then
                        naming.Close()
                    Else
                        naming.TextBox_Name.Text = name
                        naming.Button_Submit.PerformClick()
                    End If
                ElseIf window.GetType().Name = "MessageBoxForm" Then
                    Messages.Add(CStr(window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window)))
                    window.Close()
                Else
                    Dialogs.Add(window.Text)
                    If Other IsNot Nothing Then Other(window) Else window.Close()
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Clock.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Clicks an enabled button of a page that is not on screen, as the user's click does.
    ''' </summary>
    Private Shared Sub Click(ByVal button As Control)
        Assert.True(button.Enabled)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub AHorseRenamedInTheHorsesPageRenamesItsBundleAndBothAreSavedAndLoadAgain()
        Dim file As String = SaveWithHorses(SaveWithBundles("Other", "Bob"), {"Bob"}, {AddressOf FullHorse})
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer("Star")
            editor.CloneTreeNode(file)
            Dim page As ProjectDictionary = EditorTests.FindPage(Of ProjectDictionary)(editor)
            page.ComboBox_Mount.SelectedIndex = 0
            Click(page.Button_Rename)
            Assert.StartsWith("Bob", answers.Dialogs.Single())
            ' The done message names the old name, then the new one.
            Assert.StartsWith("Bob", answers.Messages.Single())
            Assert.EndsWith("Star", answers.Messages.Single())
            editor.GenerateConfig()
        End Using
        Dim saved As Emulator = SaveModelTests.Open(IO.File.ReadAllBytes(file))
        Assert.Equal("Star", saved.ProcessProject().bte(0).coz().TrimEnd(ChrW(0)))
        Assert.Equal({"Other", "Star"}, saved.Partitions.cmz().Select(Function(bundle) bundle.ProcessProject().TrimEnd(ChrW(0))))
    End Sub

    <Fact>
    Public Sub ARenameClosedUnsubmittedToTheSameNameOrToANameAnotherHorseOrBundleHasChangesNothing()
        Dim file As String = SaveWithHorses(SaveWithBundles("Bob", "Kit", "Spare"), {"Bob", "Kit"}, {AddressOf FullHorse, AddressOf FullHorse})
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer(Nothing, "Bob", "Kit", "Spare")
            editor.CloneTreeNode(file)
            Dim page As ProjectDictionary = EditorTests.FindPage(Of ProjectDictionary)(editor)
            page.ComboBox_Mount.SelectedIndex = 0
            ' Closed, then the same name: no message.
            Click(page.Button_Rename)
            Click(page.Button_Rename)
            Assert.Empty(answers.Messages)
            Click(page.Button_Rename)
            Click(page.Button_Rename)
            Assert.Equal(4, answers.Dialogs.Count)
            ' Each refusal names the name asked for, and is not the done message (which starts with the old name).
            Assert.Equal(2, answers.Messages.Count)
            Assert.EndsWith("Kit", answers.Messages(0))
            Assert.EndsWith("Spare", answers.Messages(1))
            Assert.DoesNotContain(answers.Messages, Function(text) text.StartsWith("Bob"))
            editor.GenerateConfig()
        End Using
        Dim saved As Emulator = SaveModelTests.Open(IO.File.ReadAllBytes(file))
        Assert.Equal({"Bob", "Kit"}, saved.ProcessProject().bte.Select(Function(horse) horse.coz().TrimEnd(ChrW(0))))
        Assert.Equal({"Bob", "Kit", "Spare"}, saved.Partitions.cmz().Select(Function(bundle) bundle.ProcessProject().TrimEnd(ChrW(0))))
    End Sub

    <Fact>
    Public Sub AHorseWhoseNameIsNotExactlyOneBundleIsNotRenamedAndNoNameIsAskedAndTheListWarnsOfIt()
        Dim file As String = SaveWithHorses(SaveWithBundles("Kit", "Kit"), {"Bob", "Kit"}, {AddressOf FullHorse, AddressOf FullHorse})
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer()
            editor.CloneTreeNode(file)
            ' Listing the horses warns once that the names are not unique.
            Assert.Single(answers.Messages)
            Dim page As ProjectDictionary = EditorTests.FindPage(Of ProjectDictionary)(editor)
            For index As Integer = 0 To 1
                page.ComboBox_Mount.SelectedIndex = index
                Click(page.Button_Rename)
            Next
            Assert.Empty(answers.Dialogs)
            Assert.Equal(3, answers.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingsButtonShowsThePictureSetDialogOfTheChosenHorseAndReleasesIt()
        Dim file As String = SaveWithHorses(SaveWithBundles("Bob"), {"Bob"}, {AddressOf FullHorse})
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer()
            Dim shown As Form = Nothing
            answers.Other = Sub(window)
                                shown = window
                                window.Close()
                            End Sub
            editor.CloneTreeNode(file)
            Dim page As ProjectDictionary = EditorTests.FindPage(Of ProjectDictionary)(editor)
            page.ComboBox_Mount.SelectedIndex = 0
            Click(page.Button_Settings)
            Assert.IsType(Of EmulatorManager)(shown)
            ' Its caption ends with the horse's name (as the save holds it, padded).
            Assert.EndsWith("Bob", shown.Text.TrimEnd(ChrW(0)))
            Assert.True(shown.IsDisposed)
            Assert.Empty(answers.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' A built save with one five finger fillet record: a score, a value and a time of 90 seconds.
    ''' </summary>
    Private Shared Function SaveWithFiveFingerFillet() As String
        Dim model As Emulator = SaveModelTests.Open(SaveModelTests.BuildSave())
        With model.ProcessProject().brj
            .lastCaption.Add(3)
            .firstGenerator.Add(250)
            .firstOutput.Add(90)
        End With
        SaveModelTests.SaveBack(model)
        Return model.Container.Path
    End Function

    ''' <summary>
    ''' Double-clicks a cell of the grid, as the user does.
    ''' </summary>
    Private Shared Sub DoubleClick(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New DataGridViewCellEventArgs(column, row)})
    End Sub

    <Fact>
    Public Sub ATimeEnteredInTheTimeDialogOfAFiveFingerFilletRecordIsShownSavedAndLoadsAgain()
        Dim file As String = SaveWithFiveFingerFillet()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer()
            Dim shown As Form = Nothing
            Dim opened As Decimal() = Nothing
            answers.Other = Sub(window)
                                shown = window
                                ' The dialog's boxes in their order: hours, minutes, seconds, milliseconds.
                                Dim boxes As NumericUpDown() = window.Controls.OfType(Of NumericUpDown)().OrderBy(Function(box) box.TabIndex).ToArray()
                                opened = boxes.Select(Function(box) box.Value).ToArray()
                                boxes(0).Value = 1 : boxes(1).Value = 2 : boxes(2).Value = 3 : boxes(3).Value = 4
                                window.AcceptButton.PerformClick()
                            End Sub
            editor.CloneTreeNode(file)
            Dim grid As DataGridView = EditorTests.FindPage(Of AspectDesigner)(editor).DataGridView_FiveFingerFillet
            Assert.Equal(1, grid.Rows.Count)
            DoubleClick(grid, 0, 2)
            Assert.IsType(Of StreamProvider)(shown)
            Assert.Equal({0D, 1D, 30D, 0D}, opened)
            Assert.StartsWith("1:2:3", CStr(grid.Rows(0).Cells(2).Value))
            editor.GenerateConfig()
        End Using
        With SaveModelTests.Open(IO.File.ReadAllBytes(file)).ProcessProject().brj
            Assert.Equal({3723}, .firstOutput)
            Assert.Equal({3}, .lastCaption)
            Assert.Equal({250}, .firstGenerator)
        End With
    End Sub

    <Fact>
    Public Sub ADoubleClickOutsideTheTimeColumnOpensNoTimeDialogAndAnUnchangedTimeWritesNothing()
        Dim file As String = SaveWithFiveFingerFillet()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), answers As New Answerer()
            answers.Other = Sub(window) window.AcceptButton.PerformClick()
            editor.CloneTreeNode(file)
            Dim grid As DataGridView = EditorTests.FindPage(Of AspectDesigner)(editor).DataGridView_FiveFingerFillet
            Dim before As Object = grid.Rows(0).Cells(2).Value
            For Each column As Integer In {0, 1, 3}
                DoubleClick(grid, 0, column)
            Next
            Assert.Empty(answers.Dialogs)
            DoubleClick(grid, 0, 2)
            Assert.Single(answers.Dialogs)
            Assert.Equal(before, grid.Rows(0).Cells(2).Value)
        End Using
    End Sub

End Class
