Imports RedDeadRedemptionSaveEditor

' main.vb: values kept encrypted in memory (WindowStack) and the number holders built on it.
Public Class ProtectedValueTests

    <Fact>
    Public Sub AHolderGivesBackItsTextAndComparesByValue()
        Dim held As New WindowStack("Abc-1")
        Assert.Equal("Abc-1", held.ProcessProject())
        Assert.Equal(0, held.CompareTo(New WindowStack("Abc-1")))
        Assert.NotEqual(0, held.CompareTo(New WindowStack("Abd-1")))
    End Sub

    <Fact>
    Public Sub NumberHoldersKeepTheirValueThroughTheHexText()
        Assert.Equal(-5, New VectorEventArgs(-5).ProcessProject())
        Assert.Equal(&HDEADBEEFUI, New ToolbarDictionary(&HDEADBEEFUI).ProcessProject())
        Assert.Equal(&H123456789ABCDEFUL, New ControlProvider(&H123456789ABCDEFUL).ProcessProject())
        Assert.Equal(-5L, New ProjectHelper(-5L).ProcessProject())
        Assert.True(New VectorEventArgs(3).CompareTo(New WindowStack("00000007")) < 0)
    End Sub

    <Fact>
    Public Sub TwoNumberHoldersOfOneKindCompare()
        Assert.True(New VectorEventArgs(3).CompareTo(New VectorEventArgs(7)) < 0)
        Assert.Equal(0, New ToolbarDictionary(5UI).CompareTo(New ToolbarDictionary(5UI)))
        Assert.True(New ControlProvider(9UL).CompareTo(New ControlProvider(2UL)) > 0)
        Assert.True(New ProjectHelper(1L).CompareTo(New ProjectHelper(4L)) < 0)
    End Sub

End Class
