''' <summary>
''' A dialog that lists twenty save slots and turns the chosen one into a key string. The
''' constructor fills the combo box and selects the first slot; ckv reads the selection; the submit
''' button closes the dialog with OK.
''' </summary>
Public NotInheritable Class TreeNodeManager
    Sub New()
        InitializeComponent()
        Dim comboItems As New List(Of DevComponents.DotNetBar.ComboBoxItem)
        For i As Integer = 1 To 20
            Dim itm As New DevComponents.DotNetBar.ComboBoxItem
            itm.Tag = i
            itm.Text = "Slot " & i
            ' The twentieth slot (index 19) gets the AutoSave label.
            If i = 20 Then
                itm.Text &= " - (AutoSave)"
            End If
            comboItems.Add(itm)
            Application.DoEvents()
        Next
        SaveSlotComboBox.Items.Clear()
        SaveSlotComboBox.Items.AddRange(comboItems.ToArray())
        SaveSlotComboBox.SelectedItem = comboItems(0)
    End Sub

    Public Function ckv() As String
        Dim result As String
        Dim index As Integer
        ' ckv uses the zero-based index, not the one-based Tag. A shorter prefix for two-digit
        ' indexes keeps keys nine characters long: index 3 gives "SRDR30003", and index 12 gives
        ' "SRDR30012".
        If SaveSlotComboBox.SelectedIndex < 10 Then
            Dim prefix As String = "SRDR3000"
            index = SaveSlotComboBox.SelectedIndex
            result = prefix & CStr(index)
        Else
            Dim prefix As String = "SRDR300"
            index = SaveSlotComboBox.SelectedIndex
            result = prefix & CStr(index)
        End If
        Return result
    End Function

    Private Sub OKButtonX_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
