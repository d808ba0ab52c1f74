''' <summary>
''' One table item of the table tiles (PaneTable.SetItem): its name, the name of its picture in
''' the resources, its pane and whether it is owned by default.
''' </summary>
Public NotInheritable Class Item
    Public name As String
    Public image_id As String
    Public pane_index As UInteger
    Public own_by_default As Boolean
End Class
