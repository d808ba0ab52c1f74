Imports RedDeadRedemptionSaveEditor

' The small dialogs that hand a choice back to their caller.
Public Class DialogTests

    <Fact>
    Public Sub SaveSlotNamesFollowTheChosenSlot()
        Using dialog As New TreeNodeManager()
            Assert.Equal("SRDR30000", dialog.ckv())
            dialog.SaveSlotComboBox.SelectedIndex = 12
            Assert.Equal("SRDR30012", dialog.ckv())
        End Using
    End Sub

End Class
