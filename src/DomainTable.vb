Imports DevComponents.AdvTree

''' <summary>
''' One game attribute entry shown as a tree node: the node text is the attribute name and each
''' child node holds one of the entry's integer fields, editable in place.
''' </summary>
Public NotInheritable Class DomainTable

    Private entry As Emulator.PartitionConverter.PcitureHelper.DeviceScope
    Private name As String
    Private node As Node

    Public Sub New(ByVal attribute As Emulator.PartitionConverter.PcitureHelper.DeviceScope, ByVal caption As String)
        entry = attribute
        name = caption
    End Sub

    Public Function CreateNode() As Node
        node = New Node()
        node.Text = name
        node.Tag = Me
        node.Editable = False
        For Each value As Integer In GetValues()
            Dim child As New Node()
            child.Text = value.ToString()
            child.Tag = Me
            node.Nodes.Add(child)
        Next
        Return node
    End Function

    Private Function GetValues() As Integer()
        Return {entry.firstGenerator, entry.firstOutput, entry.propStoreAvailable, entry.wrapperMap, entry.lineDisposed, entry.parentQuery, entry.dataList}
    End Function

    Public Sub Save()
        entry.firstGenerator = CInt(node.Nodes(0).Text)
        entry.firstOutput = CInt(node.Nodes(1).Text)
        entry.propStoreAvailable = CInt(node.Nodes(2).Text)
        entry.wrapperMap = CInt(node.Nodes(3).Text)
        entry.lineDisposed = CInt(node.Nodes(4).Text)
        entry.parentQuery = CInt(node.Nodes(5).Text)
        entry.dataList = CInt(node.Nodes(6).Text)
    End Sub

    Public Sub Reload()
        Dim values As Integer() = GetValues()
        For i As Integer = 0 To values.Length - 1
            node.Nodes(i).Text = values(i).ToString()
        Next
    End Sub

End Class
