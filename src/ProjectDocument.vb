''' <summary>
''' What the general options page reads from the editor: the open save file. An editor converts
''' to it, so the page can be built straight from the editor.
''' </summary>
Public NotInheritable Class ProjectDocument

    Private queue As RegistryQueue

    Public Sub New(ByVal editor As RegistryQueue)
        queue = editor
    End Sub

    Public ReadOnly Property Save As SaveFile
        Get
            Return queue.SaveFile
        End Get
    End Property

    Public Shared Widening Operator CType(ByVal editor As RegistryQueue) As ProjectDocument
        Return New ProjectDocument(editor)
    End Operator

End Class
