' Empties seven tree views, then releases seven node lists before disposing the control itself.
' ReleaseNodes walks each list up to three levels deep, calling DeployPackage on every node whose
' Tag is an EditorOptions, with children handled before their parent. CloneTreeNode fixes the
' order: trees first, then lists, then Dispose.
Imports DevComponents.AdvTree
Imports X3T_INFINITY

Partial Public NotInheritable Class FunctionStream
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only items, children and grandchildren are visited; nodes deeper than that are never
    ''' released. Nodes whose Tag is not an EditorOptions are skipped silently, but ServerToken.cis
    ''' still runs once per visited node.
    ''' </summary>
    Private Sub ReleaseNodes(ByRef nodes As List(Of Node))
        For Each Item As Node In nodes
            If Item.HasChildNodes Then
                For Each Child As Node In Item.Nodes
                    If Child.HasChildNodes Then
                        For Each SubChild As Node In Child.Nodes
                            Dim SubOptions As EditorOptions = TryCast(SubChild.Tag, EditorOptions)
                            If SubOptions IsNot Nothing Then SubOptions.DeployPackage()
                            ServerToken.cis()
                        Next
                    End If
                    Dim ChildOptions As EditorOptions = TryCast(Child.Tag, EditorOptions)
                    If ChildOptions IsNot Nothing Then ChildOptions.DeployPackage()
                    ServerToken.cis()
                Next
                ' Both branches release the item itself in the same way; the first one does so
                ' only after all its descendants.
                Dim Options As EditorOptions = TryCast(Item.Tag, EditorOptions)
                If Options IsNot Nothing Then Options.DeployPackage()
            Else
                Dim Options As EditorOptions = TryCast(Item.Tag, EditorOptions)
                If Options IsNot Nothing Then Options.DeployPackage()
            End If
            ServerToken.cis()
        Next
        ' The caller's list is emptied but not reassigned, so the same list object stays in use.
        nodes.Clear()
    End Sub

    Public Sub CloneTreeNode()
        Me.AdvTree_Events.Nodes.Clear()
        Me.AdvTree_SupplyGroups.Nodes.Clear()
        Me.AdvTree_Purchases.Nodes.Clear()
        Me.AdvTree_Main.Nodes.Clear()
        Me.AdvTree_ActiveCampStates.Nodes.Clear()
        Me.AdvTree_PearsonUnlocks.Nodes.Clear()
        Me.AdvTree_Contributions.Nodes.Clear()
        Me.ReleaseNodes(fh)
        Me.ReleaseNodes(fi)
        Me.ReleaseNodes(fj)
        Me.ReleaseNodes(fk)
        Me.ReleaseNodes(fl)
        Me.ReleaseNodes(fm)
        Me.ReleaseNodes(fn)
        ' Runs last, after every list is released, so the control cannot be used after this call.
        Me.Dispose()
    End Sub
End Class
