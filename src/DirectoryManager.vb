''' <summary>
''' The collectible cards page: one PluginLayout tile per card set of the save. A click on a set
''' shows its header and its cards in CardTree (PluginLayout.CustomizeText); the header's click
''' (Node_Click) brings the sets back.
''' </summary>
Public NotInheritable Class DirectoryManager

    Private ReadOnly cardSets As New List(Of PluginLayout)()

    Public Sub New(ByVal owner As RegistryQueue)
        InitializeComponent()
        If owner IsNot Nothing AndAlso owner.Save IsNot Nothing AndAlso owner.Save.Cards IsNot Nothing Then
            For Each cardSet As Emulator.ServerDesigner.ActivityResolver In owner.Save.Cards.Sets
                cardSets.Add(New PluginLayout(owner.Save, cardSet))
                ServerToken.cis()
            Next
        End If
        ShowSets()
    End Sub

    ''' <summary>
    ''' PluginLayout finds this page through the tree's Tag; it is set once the set tiles have
    ''' loaded, so their Load leaves the sets shown.
    ''' </summary>
    Private Sub DirectoryManager_Load(sender As Object, e As EventArgs) Handles Me.Load
        CardTree.Tag = Me
    End Sub

    Private Sub ShowSets()
        CardTree.Nodes.Clear()
        CardTree.Nodes.AddRange(cardSets.Select(Function(cardSet) cardSet.GetNode()).ToArray())
        CardTree.Refresh()
    End Sub

    Public Sub Node_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowSets()
    End Sub

    ''' <summary>
    ''' Releases every set tile, then this page; it must not be used afterwards.
    ''' </summary>
    Public Sub ReduceImage()
        CardTree.Nodes.Clear()
        For Each cardSet As PluginLayout In cardSets
            Try
                cardSet.Release()
            Catch ex As Exception
            End Try
        Next
        cardSets.Clear()
        Me.Dispose()
    End Sub

End Class
