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

End Class
