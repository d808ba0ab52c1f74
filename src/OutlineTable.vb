''' <summary>
''' Crafted clothing tab of the General page. It holds the crafted clothing items by id, which
''' the custom outfits page and the satchel tab read.
''' </summary>
Public NotInheritable Class OutlineTable
    Inherits UserControl

    Private queue As RegistryQueue
    Private items As Dictionary(Of UInteger, String)

    Public Sub New(ByVal editor As RegistryQueue)
        queue = editor
        items = New Dictionary(Of UInteger, String)
    End Sub

    Public Function GetItems() As Dictionary(Of UInteger, String)
        Return items
    End Function

    Public Function cgt() As Dictionary(Of UInteger, String)
        Return items
    End Function

    ''' <summary>Writes the tab's edits back to the save.</summary>
    Public Sub CloneTreeNode()
    End Sub

    ''' <summary>Releases the tab.</summary>
    Public Sub SearchPage()
        queue = Nothing
        Me.Dispose()
    End Sub

End Class
