Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The character page (VectorContext) and its tabs, as the editor creates them on a built save: a value
' changed on the page is committed by the editor's save (GenerateConfig calls the page's SearchPage).
Public Class CharacterPageTests

    Private Shared Function WriteTemp(ByVal data As Byte()) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    Private Shared Function Find(Of T As Control)(ByVal root As Control) As T
        For Each child As Control In root.Controls
            Dim found As T = If(TryCast(child, T), Find(Of T)(child))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The character page the editor shows first after opening the save in file.
    ''' </summary>
    Private Shared Function OpenPage(ByVal editor As RegistryQueue, ByVal file As String) As VectorContext
        editor.CloneTreeNode(file)
        Assert.NotNull(editor.Save)
        Dim page As VectorContext = Find(Of VectorContext)(editor.Panel_Host)
        Assert.NotNull(page)
        Return page
    End Function

    ''' <summary>
    ''' The control a tab of the character page swaps in when the user selects the tab.
    ''' </summary>
    Private Shared Function ShowTab(Of T As Control)(ByVal page As VectorContext, ByVal tab As DevComponents.DotNetBar.SuperTabItem) As T
        page.TabStrip.SelectedTab = tab
        Dim shown As T = Find(Of T)(page.TabPanel)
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
    ''' A save whose custom outfit blocks hold two values each, written by the editor itself.
    ''' </summary>
    Private Shared Function SaveWithOutfitValues(ByVal editor As RegistryQueue) As String
        Dim file As String = WriteTemp(SaveModelTests.BuildSave())
        editor.CloneTreeNode(file)
        editor.Save.Paths.bvi.lastCaption.AddRange({5, 6})
        editor.Save.Paths.bvl.lastCaption.AddRange({7, 8})
        editor.GenerateConfig()
        Return file
    End Function

    <Fact>
    Public Sub MoneyTypedOnThePageIsSetInTheSaveModelWithinTheInputsRange()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim page As VectorContext = OpenPage(editor, WriteTemp(SaveModelTests.BuildSave()))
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
            Dim page As VectorContext = OpenPage(editor, WriteTemp(SaveModelTests.BuildSave()))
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
    Public Sub CustomOutfitValuesEditedOnTheTabSurviveSaveAndLoad()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim file As String = SaveWithOutfitValues(editor)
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
            Dim file As String = WriteTemp(SaveModelTests.BuildSave())
            editor.CloneTreeNode(file)
            editor.Save.SaveGame.containersSize.lastCaption.Add(New Emulator.PartitionConverter.PcitureHelper.DeviceScope(New IconToken.DirectoryFactory(New Byte(255) {})))
            editor.GenerateConfig()
            Dim page As VectorContext = OpenPage(editor, file)
            Dim attributes As ClientDesigner = ShowTab(Of ClientDesigner)(page, page.TabItem_Bounties)
            Dim entry As DevComponents.AdvTree.Node = attributes.AdvTree_Items.Nodes(0)
            entry.Nodes(0).Text = "77"
            entry.Nodes(6).Text = "3"
            editor.GenerateConfig()
            Dim saved As Emulator.PartitionConverter.PcitureHelper.DeviceScope = SaveModelTests.Open(IO.File.ReadAllBytes(file)).SaveGame.containersSize.lastCaption.Single()
            Assert.Equal(77, saved.firstGenerator)
            Assert.Equal(3, saved.dataList)
            Assert.Equal(0, saved.firstOutput)
        End Using
    End Sub

End Class
