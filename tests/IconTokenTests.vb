Imports RedDeadRedemptionSaveEditor
Imports RedDeadRedemptionSaveEditor.IconToken

' The program's reader (DirectoryFactory) and writer (VectorDesigner), under the names their callers use.
Public Class IconTokenTests

    <Fact>
    Public Sub WriterAndReaderAgreeOnBothEndiannesses()
        Dim output As New MemoryStream()
        Dim writer As New VectorDesigner(output)
        writer.ProcessProject(&H11223344, VectorDesigner.SelectionSerializer.BigEndian)
        writer.ProcessProject(&H11223344, VectorDesigner.SelectionSerializer.LittleEndian)
        writer.ProcessProject(CUShort(&HABCD), VectorDesigner.SelectionSerializer.BigEndian)
        writer.ProcessProject(2.5F, VectorDesigner.SelectionSerializer.BigEndian)
        writer.Flush()
        Dim bytes As Byte() = output.ToArray()
        Assert.Equal(New Byte() {&H11, &H22, &H33, &H44, &H44, &H33, &H22, &H11, &HAB, &HCD}, bytes.Take(10).ToArray())

        Dim reader As New DirectoryFactory(bytes)
        Assert.Equal(CLng(bytes.Length), reader.ProcessProject())
        Assert.Equal(&H11223344, reader.ProcessProject(DirectoryFactory.TreeNodeSite.BigEndian))
        Assert.Equal(&H11223344UI, reader.clu(DirectoryFactory.TreeNodeSite.LittleEndian))
        Assert.Equal(CUShort(&HABCD), reader.clw(DirectoryFactory.TreeNodeSite.BigEndian))
        Assert.Equal(2.5F, reader.clx(DirectoryFactory.TreeNodeSite.BigEndian))
        reader.DeployPackage = 4
        Assert.Equal(CByte(&H44), reader.clr())
    End Sub

    <Fact>
    Public Sub ReadingPastTheEndRecordsAnError()
        Dim reader As New DirectoryFactory(New Byte() {1, 2})
        reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
        Assert.NotEmpty(reader.Errors)
    End Sub

    <Fact>
    Public Sub ABigEndianRangeIsWrittenReversedAndTheCallersArrayIsKept()
        Dim output As New MemoryStream()
        Dim writer As New VectorDesigner(output)
        Dim data As Byte() = {1, 2, 3, 4, 5, 6}
        writer.WriteBytes(data, 1, 2, VectorDesigner.SelectionSerializer.BigEndian)
        writer.Flush()
        Assert.Equal(New Byte() {3, 2}, output.ToArray())
        Assert.Equal(New Byte() {1, 2, 3, 4, 5, 6}, data)
    End Sub

    <Fact>
    Public Sub AGroupWithAnEmptyItemIsReadBackWhole()
        Dim group As New PackageDictionary.GroupAttribute("g", PackageDictionary.Labels)
        group.AddItem("empty", New Byte() {})
        group.AddItem("kept", New Byte() {1, 2, 3})
        group.CreateGroup("sub").AddItem("x", New Byte() {7})
        Dim output As New MemoryStream()
        Dim writer As New VectorDesigner(output)
        group.Serialize(writer, PackageDictionary.Labels)
        writer.Flush()
        Dim reread As New PackageDictionary.GroupAttribute(New DirectoryFactory(output.ToArray()), PackageDictionary.Labels)
        Assert.Equal(New Byte() {1, 2, 3}, reread.FindItem("kept").Data)
        Assert.Equal(New Byte() {7}, reread.FindGroup("sub").FindItem("x").Data)
    End Sub

End Class
