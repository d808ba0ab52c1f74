''' <summary>
''' A dialog for entering hexadecimal text: the key filter lets only hex digits and backspace
''' through, and submitting closes it with an OK result.
''' </summary>
Public NotInheritable Class StreamStream
    Public Sub New()
        InitializeComponent()
        TextBox_Hash.Font = ServerToken.GetFont(9.75!)
        Button_Submit.Font = TextBox_Hash.Font
    End Sub

    Private Sub Button_Submit_Click(sender As Object, e As EventArgs) Handles Button_Submit.Click
        ' Setting DialogResult on a form shown with ShowDialog hides it and returns OK to the
        ' caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TextBox_Hash_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Hash.KeyPress
        ' UCase lets lowercase a to f through as well.
        If Not "0123456789ABCDEF".Contains(UCase(e.KeyChar)) Then
            If e.KeyChar <> vbBack Then
                e.Handled = True
            End If
        End If
    End Sub

End Class
