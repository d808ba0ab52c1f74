Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The launcher window (VectorService), created without being shown: its status panel and its hex reader.
Public Class LauncherTests

    Private Shared Function Field(ByVal launcher As VectorService, ByVal name As String) As Object
        Return GetType(VectorService).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(launcher)
    End Function

    <Fact>
    Public Sub TheStatusPanelIsRebuiltOnlyWhenItsKindOrIconChanges()
        Using launcher As New VectorService()
            launcher.SetStatus("a", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Loading)
            Assert.Equal(RegistryQueue.RegistryService.Info, Field(launcher, "statusSave"))
            launcher.SetStatus("b", RegistryQueue.RegistryService.lastCaption, IconProvider.AssistantInvoker.None)
            Assert.Equal(RegistryQueue.RegistryService.Info, Field(launcher, "statusSave"))
            Assert.Equal(IconProvider.AssistantInvoker.Loading, Field(launcher, "save_"))
            launcher.SetStatus("c", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.None)
            Assert.Equal(IconProvider.AssistantInvoker.None, Field(launcher, "save_"))
        End Using
    End Sub

    <Fact>
    Public Sub HexTextBecomesBytesAndCanBeReversed()
        Dim hexToBytes As MethodInfo = GetType(VectorService).GetMethod("HexToBytes", BindingFlags.NonPublic Or BindingFlags.Static)
        Assert.Equal(New Byte() {&HA, &HB1, &HFF}, hexToBytes.Invoke(Nothing, New Object() {"0AB1FF", False}))
        Assert.Equal(New Byte() {&HFF, &HB1, &HA}, hexToBytes.Invoke(Nothing, New Object() {"0AB1FF", True}))
    End Sub

End Class
