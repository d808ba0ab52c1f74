Imports RedDeadRedemptionSaveEditor

' EditorOptions: the typed value row the camp, activities and settings pages edit save values with.
Public Class EditorOptionsTests

    <Fact>
    Public Sub AWholeNumberRowReportsOnlyARealChangeAndKeepsItsRange()
        Using row As New EditorOptions("x", 5I, 0I, 10I)
            Assert.False(row.ValueChanged())
            Assert.Equal(0, row.PropertyValue())
            row.Control_Hash.Value = 7
            Assert.True(row.ValueChanged())
            Assert.Equal(7, row.PropertyValue())
            Assert.Throws(Of ArgumentOutOfRangeException)(Sub() row.Control_Hash.Value = 11)
        End Using
    End Sub

    <Fact>
    Public Sub AHexRowAndASwitchRowGiveBackTheirTypedValue()
        Using hexRow As New EditorOptions("h", &HFFUI), switchRow As New EditorOptions("s", False)
            Assert.True(hexRow.Control_Hash.Hexadecimal)
            hexRow.Control_Hash.Value = &H1234
            Assert.Equal(&H1234UI, hexRow.PropertyValue())
            switchRow.Control_Bool.Value = True
            Assert.True(switchRow.ValueChanged())
            Assert.Equal(True, switchRow.PropertyValue())
        End Using
    End Sub

    <Fact>
    Public Sub ADecimalRowComparesBySingleText()
        Using row As New EditorOptions("d", 0.1F, 0F, 1F)
            Assert.False(row.ValueChanged())
            Assert.Equal(0.1R, CDbl(row.PropertyValue(True)), 5)
            row.Control_Double.Value = 0.5R
            Assert.Equal(0.5F, row.PropertyValue())
        End Using
    End Sub

End Class
