' Tears down the designer's data grids and nine AdvTree views, using per-view lists of rows and
' nodes that other parts of the class are expected to fill. CloneTreeNode clears each grid or
' tree, then walks the matching list. Each EditorOptions control hosted in a node is passed to
' DeployPackage, and then the node is disposed. Each list is emptied afterwards, so a second call
' finds the node lists empty. Every list field must be non-null before the call, because nothing
' in this file creates them.
Imports DevComponents.AdvTree

Partial Public NotInheritable Class AspectDesigner
    Inherits UserControl

    ''' <summary>
    ''' Cached rows for DataGridView_FiveFingerFillet and DataGridView_Activities. They are disposed
    ''' one by one after the grids' own row collections are cleared.
    ''' </summary>
    Private servFirstVirtualBlockDataRow As List(Of DataGridViewRow)
    Private legSecondVirtualBlockDataRow As List(Of DataGridViewRow)
    ''' <summary>
    ''' Each node list pairs with one AdvTree in CloneTreeNode. For example, this one is walked
    ''' after AdvTree_Tutorials is cleared, and the next one after AdvTree_Fishing is cleared.
    ''' </summary>
    Private namIntValueTypeNode3 As List(Of Node)
    Private indHashValueTypeNode4 As List(Of Node)
    Private resHashValueTypeNode6 As List(Of Node)
    Private dictionaryUnknownDataNode7 As List(Of Node)
    Private enumSelectionsValueTypeNode10 As List(Of Node)
    Private enumSelectionsValueTypeNode6 As List(Of Node)
    Private floatSettingsTreeNode17 As List(Of Node)
    Private floatSettingsCheckableTreeNode26 As List(Of Node)
    Private floatSettingsCheckableTreeNode15 As List(Of Node)

    ''' <summary>
    ''' Works through the views in a fixed order: the two grids first, then the trees from Tutorials
    ''' to Robberies_Coach. A Nothing list throws a NullReferenceException at its Count or For Each
    ''' and stops every later step.
    ''' </summary>
    Public Sub CloneTreeNode()
        ' The grid's collection is cleared before the cached rows are disposed, so no row is
        ' disposed while the grid still holds it.
        DataGridView_FiveFingerFillet.Rows.Clear()
        For i As Integer = 0 To servFirstVirtualBlockDataRow.Count - 1
            servFirstVirtualBlockDataRow(i).Dispose()
            ' Pumps pending window messages after each item so the form keeps repainting during a
            ' long teardown. It also lets other event handlers run between items.
            Application.DoEvents()
        Next
        DataGridView_Activities.Rows.Clear()
        For i As Integer = 0 To legSecondVirtualBlockDataRow.Count - 1
            legSecondVirtualBlockDataRow(i).Dispose()
            Application.DoEvents()
        Next

        ' The tracked list is a separate collection from the tree's Nodes, so clearing the tree
        ' first does not disturb the loop that follows.
        AdvTree_Tutorials.Nodes.Clear()
        For Each treeNode As Node In namIntValueTypeNode3
            ' A parent is handled through its children only. With three children, DeployPackage is
            ' tried on those three hosted controls, and the parent's own HostedControl is never
            ' checked. Plain leaf nodes take the Else branch instead.
            If treeNode.HasChildNodes Then
                For Each childNode As Node In treeNode.Nodes
                    ' TryCast returns Nothing for a missing or differently typed hosted control,
                    ' so such children are skipped rather than raising an error.
                    Dim childEditor As EditorOptions = TryCast(childNode.HostedControl, EditorOptions)
                    If childEditor IsNot Nothing Then
                        childEditor.DeployPackage()
                    End If
                    Application.DoEvents()
                Next
                ' Child nodes are cleared only after the For Each finishes, because changing
                ' treeNode.Nodes inside that loop would change the collection being enumerated.
                treeNode.Nodes.Clear()
            Else
                Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
                If editor IsNot Nothing Then
                    editor.DeployPackage()
                End If
            End If
            ' Any exception from Dispose is swallowed, so one failing node cannot stop the rest of
            ' this tree or the trees after it.
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        ' Emptying the list after the loop lets a second call skip this tree's nodes instead of
        ' disposing them again.
        namIntValueTypeNode3.Clear()

        ' Same sequence as the Tutorials block, applied to AdvTree_Fishing and its own node list.
        AdvTree_Fishing.Nodes.Clear()
        For Each treeNode As Node In indHashValueTypeNode4
            If treeNode.HasChildNodes Then
                For Each childNode As Node In treeNode.Nodes
                    Dim childEditor As EditorOptions = TryCast(childNode.HostedControl, EditorOptions)
                    If childEditor IsNot Nothing Then
                        childEditor.DeployPackage()
                    End If
                    Application.DoEvents()
                Next
                treeNode.Nodes.Clear()
            Else
                Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
                If editor IsNot Nothing Then
                    editor.DeployPackage()
                End If
            End If
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        indHashValueTypeNode4.Clear()

        ' Same sequence for AdvTree_Trains, clearing the tree first and then releasing each node's
        ' hosted editors.
        AdvTree_Trains.Nodes.Clear()
        For Each treeNode As Node In resHashValueTypeNode6
            If treeNode.HasChildNodes Then
                For Each childNode As Node In treeNode.Nodes
                    Dim childEditor As EditorOptions = TryCast(childNode.HostedControl, EditorOptions)
                    If childEditor IsNot Nothing Then
                        childEditor.DeployPackage()
                    End If
                    Application.DoEvents()
                Next
                treeNode.Nodes.Clear()
            Else
                Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
                If editor IsNot Nothing Then
                    editor.DeployPackage()
                End If
            End If
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        resHashValueTypeNode6.Clear()

        ' Same sequence for AdvTree_Hunting, driven by dictionaryUnknownDataNode7.
        AdvTree_Hunting.Nodes.Clear()
        For Each treeNode As Node In dictionaryUnknownDataNode7
            If treeNode.HasChildNodes Then
                For Each childNode As Node In treeNode.Nodes
                    Dim childEditor As EditorOptions = TryCast(childNode.HostedControl, EditorOptions)
                    If childEditor IsNot Nothing Then
                        childEditor.DeployPackage()
                    End If
                    Application.DoEvents()
                Next
                treeNode.Nodes.Clear()
            Else
                Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
                If editor IsNot Nothing Then
                    editor.DeployPackage()
                End If
            End If
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        dictionaryUnknownDataNode7.Clear()

        ' Same sequence for AdvTree_Shows, driven by enumSelectionsValueTypeNode10.
        AdvTree_Shows.Nodes.Clear()
        For Each treeNode As Node In enumSelectionsValueTypeNode10
            If treeNode.HasChildNodes Then
                For Each childNode As Node In treeNode.Nodes
                    Dim childEditor As EditorOptions = TryCast(childNode.HostedControl, EditorOptions)
                    If childEditor IsNot Nothing Then
                        childEditor.DeployPackage()
                    End If
                    Application.DoEvents()
                Next
                treeNode.Nodes.Clear()
            Else
                Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
                If editor IsNot Nothing Then
                    editor.DeployPackage()
                End If
            End If
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        enumSelectionsValueTypeNode10.Clear()

        ' Unlike the other trees, this block never looks at child nodes.
        AdvTree_BountyHunting.Nodes.Clear()
        ' Each listed node is treated as a leaf. Only its own HostedControl is checked, and any
        ' children it has are neither visited nor cleared here.
        For Each treeNode As Node In enumSelectionsValueTypeNode6
            Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
            If editor IsNot Nothing Then
                editor.DeployPackage()
            End If
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        enumSelectionsValueTypeNode6.Clear()

        ' The three robbery trees that follow go back to the parent/child pattern, each with its
        ' own list.
        AdvTree_Robberies_Bank.Nodes.Clear()
        For Each treeNode As Node In floatSettingsTreeNode17
            If treeNode.HasChildNodes Then
                For Each childNode As Node In treeNode.Nodes
                    Dim childEditor As EditorOptions = TryCast(childNode.HostedControl, EditorOptions)
                    If childEditor IsNot Nothing Then
                        childEditor.DeployPackage()
                    End If
                    Application.DoEvents()
                Next
                treeNode.Nodes.Clear()
            Else
                Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
                If editor IsNot Nothing Then
                    editor.DeployPackage()
                End If
            End If
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        floatSettingsTreeNode17.Clear()

        ' Same sequence for AdvTree_Robberies_Home, driven by floatSettingsCheckableTreeNode26.
        AdvTree_Robberies_Home.Nodes.Clear()
        For Each treeNode As Node In floatSettingsCheckableTreeNode26
            If treeNode.HasChildNodes Then
                For Each childNode As Node In treeNode.Nodes
                    Dim childEditor As EditorOptions = TryCast(childNode.HostedControl, EditorOptions)
                    If childEditor IsNot Nothing Then
                        childEditor.DeployPackage()
                    End If
                    Application.DoEvents()
                Next
                treeNode.Nodes.Clear()
            Else
                Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
                If editor IsNot Nothing Then
                    editor.DeployPackage()
                End If
            End If
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        floatSettingsCheckableTreeNode26.Clear()

        ' This is the last tree processed. Any exception not caught earlier in the method means
        ' this block never runs.
        AdvTree_Robberies_Coach.Nodes.Clear()
        For Each treeNode As Node In floatSettingsCheckableTreeNode15
            If treeNode.HasChildNodes Then
                For Each childNode As Node In treeNode.Nodes
                    Dim childEditor As EditorOptions = TryCast(childNode.HostedControl, EditorOptions)
                    If childEditor IsNot Nothing Then
                        childEditor.DeployPackage()
                    End If
                    Application.DoEvents()
                Next
                treeNode.Nodes.Clear()
            Else
                Dim editor As EditorOptions = TryCast(treeNode.HostedControl, EditorOptions)
                If editor IsNot Nothing Then
                    editor.DeployPackage()
                End If
            End If
            Try
                treeNode.Dispose()
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        ' After this line all nine node lists are empty. The two row lists are not touched after
        ' their rows are disposed.
        floatSettingsCheckableTreeNode15.Clear()
    End Sub
End Class
