''' <summary>
''' One tab of the General page (satchel, cheats, weapons, game). The satchel tab is given the
''' crafted clothing table.
''' </summary>
Public NotInheritable Class WindowInfo
    Inherits UserControl

    Private queue As RegistryQueue
    Private clothing As OutlineTable

    Public Sub New(ByVal editor As RegistryQueue, Optional ByVal table As OutlineTable = Nothing)
        queue = editor
        clothing = table
    End Sub

    ''' <summary>Writes the tab's edits back to the save.</summary>
    Public Sub CloneTreeNode()
    End Sub

    ''' <summary>Releases the tab.</summary>
    Public Sub DeployPackage()
        queue = Nothing
        clothing = Nothing
        Me.Dispose()
    End Sub

End Class
