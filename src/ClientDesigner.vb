' Builds a tree control listing one node per entry in the save game, each node tagged with a
' DomainTable that handles that entry. The constructor fills the private nodeList and the tree
' from it. SaveItems and ReloadItems walk the same list. CloneTreeNode clears both and disposes
' the control, so no other call should follow it.
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports Newtonsoft.Json

Public NotInheritable Class ClientDesigner
    Inherits UserControl

    Sub New(ByVal save As Emulator)
        Me.InitializeComponent()
        Me.nodeList.Clear()

        If save IsNot Nothing Then

            If save.SaveGame IsNot Nothing Then

                For Each n As Emulator.PartitionConverter.PcitureHelper.DeviceScope In save.SaveGame.containersSize.lastCaption
                    ' The second argument is the count of nodes built so far, so the first entry
                    ' gets 0, the next 1, and so on.
                    Dim Shape As New DomainTable(n, save.SaveGame.containersSize.ProcessProject(nodeList.Count))

                    nodeList.Add(Shape.CreateNode())
                    Application.DoEvents()
                Next
                AdvTree_Items.Nodes.Clear()
                AdvTree_Items.Nodes.AddRange(nodeList.ToArray())
            End If

        End If

    End Sub

    Private nodeList As New List(Of Node)

    Public Sub SaveItems()
        For Each n As Node In nodeList
            Try

                ' A Tag of another type throws InvalidCastException, which the filter below
                ' swallows, so that node is skipped.
                Dim X As DomainTable = CType(n.Tag, DomainTable)
                X.Save()

            Catch ex As InvalidCastException When Not TypeOf n.Tag Is DomainTable
            End Try
            Application.DoEvents()
        Next
    End Sub

    Public Sub ReloadItems()
        AdvTree_Items.Nodes.Clear()
        For Each n As Node In nodeList
            Try

                Dim X As DomainTable = CType(n.Tag, DomainTable)
                X.Reload()

            Catch ex As InvalidCastException When Not TypeOf n.Tag Is DomainTable
            End Try
            Application.DoEvents()
        Next
        ' The same node objects are put back after each reload.
        AdvTree_Items.Nodes.AddRange(nodeList.ToArray())
        Me.Refresh()
    End Sub

    Public Sub DeployPackage()
        SaveItems()
    End Sub

    Public Sub CloneTreeNode()
        AdvTree_Items.Nodes.Clear()
        nodeList.Clear()
        Me.Dispose()
    End Sub

End Class
