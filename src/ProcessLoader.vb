''' <summary>
''' The item picker of the inventory page: lists the items of the item name table that the page does
''' not list yet; each ticked row gives its hash and amount.
''' </summary>
Public NotInheritable Class ProcessLoader

    Public Sub New(ByVal editor As RegistryQueue, ByVal listedIds As UInteger())
        InitializeComponent()
        Grid_Items.Rows.Clear()
        If editor IsNot Nothing AndAlso editor.Save IsNot Nothing AndAlso editor.Save.ProcessProject() IsNot Nothing Then
            Dim names As Dictionary(Of UInteger, String) = editor.Save.Editor.GetItems()
            If names IsNot Nothing Then
                For Each item As KeyValuePair(Of UInteger, String) In names
                    If item.Key <> 0 AndAlso Not listedIds.Contains(item.Key) Then
                        Dim row As Integer = Grid_Items.Rows.Add(False, item.Value, "1")
                        Grid_Items.Rows(row).Tag = item.Key
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' One row per ticked item: (0) the item hash, (1) the amount; an amount that is not a number
    ''' counts as 1.
    ''' </summary>
    Public Function GetSelectedItems() As List(Of UInteger())
        Dim items As New List(Of UInteger())()
        For Each row As DataGridViewRow In Grid_Items.Rows
            If CBool(row.Cells(0).Value) Then
                Dim amount As UInteger
                If Not UInteger.TryParse(CStr(row.Cells(2).Value), amount) Then
                    amount = 1
                End If
                items.Add(New UInteger() {CUInt(row.Tag), amount})
            End If
        Next
        Return items
    End Function

    Public Sub Reset()
        Grid_Items.Rows.Clear()
        Me.Dispose()
    End Sub

    Private Sub Button_Add_Click(sender As Object, e As EventArgs) Handles Button_Add.Click
        Grid_Items.EndEdit()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub TextBox_Search_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Search.TextChanged
        For Each row As DataGridViewRow In Grid_Items.Rows
            row.Visible = CStr(row.Cells(1).Value).ToLower().Contains(TextBox_Search.Text.ToLower())
        Next
    End Sub

End Class
