''' <summary>
''' A compendium entry shown in a SolutionResolver list: a PaneLoader tile over the entry's save
''' record, with its picture from the compendium's picture table.
''' </summary>
Public NotInheritable Class EntryItem
    Private ReadOnly entry As CompendiumEntry
    Private ReadOnly pictures As Dictionary(Of String, Image)
    Private pane As PaneLoader

    Public Sub New(ByVal entry As CompendiumEntry, ByVal pictures As Dictionary(Of String, Image))
        Me.entry = entry
        Me.pictures = pictures
    End Sub

    Public Function CreatePane() As PaneLoader
        Dim picture As Image = Nothing
        If pictures IsNot Nothing Then pictures.TryGetValue(entry.Name, picture)
        pane = New PaneLoader(entry.Context, entry.Name, picture)
        Return pane
    End Function

    Public Function CreateNode() As DevComponents.AdvTree.Node
        Dim node As DevComponents.AdvTree.Node = CreatePane().GetNode()
        node.Tag = Me
        Return node
    End Function

    Public Sub Release()
        If pane IsNot Nothing Then pane.ClearPane()
        pane = Nothing
    End Sub
End Class
