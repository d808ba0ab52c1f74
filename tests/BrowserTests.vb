Imports RedDeadRedemptionSaveEditor

' The PC save browser (DeviceProvider) scans the user's profile folders for saves.
Public Class BrowserTests

    <Fact>
    Public Sub AScanThatFindsNoSavesListsNothing()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New DeviceProvider(editor)
            Assert.Empty(browser.PCAdvTree.Nodes)
        End Using
    End Sub

End Class
