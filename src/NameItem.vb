''' <summary>
''' A compendium name shown in a SolutionResolver list: a PaneLoader tile of the open save,
''' reloaded after ApplyAll.
''' </summary>
Public NotInheritable Class NameItem
    Private ReadOnly editor As RegistryQueue
    Private ReadOnly name As String
    Private pane As PaneLoader

    Public Sub New(ByVal editor As RegistryQueue, ByVal name As String)
        Me.editor = editor
        Me.name = name
    End Sub

    Public Function CreateNode() As DevComponents.AdvTree.Node
        pane = New PaneLoader(Nothing, Nothing, "RDR2", name, Nothing, editor.Save)
        Dim node As DevComponents.AdvTree.Node = pane.GetNode()
        node.Tag = Me
        Return node
    End Function

    Public Sub Reload()
        If pane IsNot Nothing Then pane.SetProgress(pane.GetProgress())
    End Sub

    Public Sub Release()
        If pane IsNot Nothing Then pane.ClearPane()
        pane = Nothing
    End Sub
End Class
