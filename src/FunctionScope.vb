''' <summary>
''' Unlocks tab of the character page.
''' </summary>
Public NotInheritable Class FunctionScope
    Inherits UserControl

    Private queue As RegistryQueue

    Public Sub New(ByVal editor As RegistryQueue)
        queue = editor
    End Sub

    ''' <summary>Writes the tab's edits back to the save.</summary>
    Public Sub GenerateConfig()
    End Sub

    ''' <summary>Releases the tab.</summary>
    Public Sub ShowNode()
        queue = Nothing
        Me.Dispose()
    End Sub

End Class
