Imports DevComponents.AdvTree

''' <summary>
''' Fills the AdvTree_Compendium tree from a compendium, either one node per entry or one node per
''' name, and keeps those nodes in NodeList so the tree can be rebuilt after a worker run and the
''' items released on Unload.
''' </summary>
Public NotInheritable Class SolutionResolver
    ''' <summary>
    ''' The mode decides which compendium collection is listed and which item type each node's Tag
    ''' holds; Unload uses it to choose the matching Release call.
    ''' </summary>
    Public Enum ListMode As Integer
        Entries = 0
        Names = 1
    End Enum
    ''' <summary>
    ''' Starts as the session's compendium context; the constructor replaces it with the host, and
    ''' Unload sets it back.
    ''' </summary>
    Dim Context As IconContext = Session.CompendiumContext
    Dim Mode As ListMode = ListMode.Entries

    Dim NodeList As New List(Of Node)

    ''' <summary>
    ''' Nodes are built only when the editor, its save and its compendium all exist; otherwise the
    ''' tree is left empty.
    ''' </summary>
    Public Sub New(ByVal source As RegistryQueue, ByVal host As IconContext, ByVal displayMode As ListMode)
        InitializeComponent()

        Context = host
        Mode = displayMode

        NodeList.Clear()
        AdvTree_Compendium.Tag = Me
        AdvTree_Compendium.Nodes.Clear()

        If source.Editor IsNot Nothing Then
            If source.Editor.Save IsNot Nothing Then
                If displayMode = ListMode.Entries Then
                    If source.Editor.Save.Compendium IsNot Nothing Then
                        For Each entry As CompendiumEntry In source.Editor.Save.Compendium.GetEntries()
                            NodeList.Add(New EntryItem(entry, source.Editor.Save.Compendium.Data).CreateNode())
                            ' CType needs the node's HostedControl to be a PaneLoader and throws
                            ' InvalidCastException for any other type; each entry's ItemSelected
                            ' event is routed to the host's ProcessProject.
                            AddHandler CType(NodeList(NodeList.Count - 1).HostedControl, PaneLoader).ItemSelected, AddressOf host.ProcessProject
                            ' DoEvents lets queued UI messages run between items, so event
                            ' handlers can run in the middle of this loop.
                            Application.DoEvents()
                        Next

                        AdvTree_Compendium.Nodes.Clear()
                        AdvTree_Compendium.Refresh()
                        Application.DoEvents()
                        ' All nodes are added in a single AddRange after the tree is cleared,
                        ' rather than one by one during the loop.
                        AdvTree_Compendium.Nodes.AddRange(NodeList.ToArray())
                        AdvTree_Compendium.Refresh()
                        Application.DoEvents()
                        Return
                    End If
                ElseIf displayMode = ListMode.Names Then
                    If source.Editor.Save.Compendium IsNot Nothing Then
                        For Each entryName As String In source.Editor.Save.Compendium.GetNames()
                            NodeList.Add(New NameItem(source.Editor, entryName).CreateNode())
                            Application.DoEvents()
                        Next

                        AdvTree_Compendium.Nodes.Clear()
                        AdvTree_Compendium.Refresh()
                        Application.DoEvents()
                        AdvTree_Compendium.Nodes.AddRange(NodeList.ToArray())
                        AdvTree_Compendium.Refresh()
                        Application.DoEvents()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The handler removes itself first, so each ApplyAll leads to at most one rebuild; then it
    ''' reloads every NameItem and refills the tree from NodeList.
    ''' </summary>
    Private Sub Worker_Completed(ByVal sender As Object, ByVal e As EventArgs)
        If Context IsNot Nothing Then
            RemoveHandler Context.Worker.Completed, AddressOf Worker_Completed
            For Each treeNode As Node In NodeList
                ' A failing Reload is swallowed, so the remaining items are still reloaded.
                Try
                    Dim item As NameItem = TryCast(treeNode.Tag, NameItem)
                    If item IsNot Nothing Then
                        item.Reload()
                    End If
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next

            AdvTree_Compendium.Nodes.Clear()
            AdvTree_Compendium.Refresh()
            Application.DoEvents()
            ' Tiles are resized to 150 by 40 before the nodes are added back.
            AdvTree_Compendium.TileSize = New Size(150, 40)
            AdvTree_Compendium.Nodes.AddRange(NodeList.ToArray())
            AdvTree_Compendium.Refresh()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when Context is Nothing; otherwise it starts the apply and subscribes for its
    ''' completion.
    ''' </summary>
    Public Sub ApplyAll(ByVal value As Boolean)
        If Context IsNot Nothing Then
            Context.ApplyAll(value)
            AddHandler Context.Worker.Completed, AddressOf Worker_Completed
        End If
    End Sub

    ''' <summary>
    ''' Detaches the completion handler, restores the session context, releases each item and
    ''' disposes this instance, so no member should be used afterwards.
    ''' </summary>
    Public Sub Unload()
        If Context IsNot Nothing AndAlso Context.Worker IsNot Nothing Then
            RemoveHandler Context.Worker.Completed, AddressOf Worker_Completed
        End If
        Context = Session.CompendiumContext
        AdvTree_Compendium.Nodes.Clear()
        For i As Integer = 0 To NodeList.Count - 1
            If Mode = ListMode.Entries Then
                Try
                    ' TryCast returns Nothing for a Tag of any other type, so such nodes are
                    ' skipped instead of raising an error.
                    Dim entry As EntryItem = TryCast(NodeList(i).Tag, EntryItem)
                    If entry IsNot Nothing Then
                        entry.Release()
                    End If
                Catch ex As Exception
                End Try
            ElseIf Mode = ListMode.Names Then
                Try
                    Dim item As NameItem = TryCast(NodeList(i).Tag, NameItem)
                    If item IsNot Nothing Then
                        item.Release()
                    End If
                Catch ex As Exception
                End Try
            End If
            Application.DoEvents()
        Next
        NodeList.Clear()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' The activator tiles of a collectible card (ActivatorEditor), shown in this list's host panel.
    ''' </summary>
    Friend WithEvents TreeActivators As New DevComponents.AdvTree.AdvTree() With {.Dock = DockStyle.Bottom}

    ''' <summary>
    ''' Adds TreeActivators to MainHost and shows or hides it according to show.
    ''' </summary>
    Public Sub ProcessProject(ByVal show As Boolean)
        MainHost.Controls.Add(TreeActivators)
        TreeActivators.Visible = show
    End Sub

End Class
