''' <summary>
''' Dialog showing a caller-supplied icon, caption and message text.
''' </summary>
Public NotInheritable Class PcitureProvider

    Public Sub New(formIcon As Icon, caption As String, message As String)

        InitializeComponent()

        Me.Icon = formIcon
        Me.Text = caption
        RichTextBox_Message.Text = message

    End Sub

    Private Sub Button_Okay_Click(sender As Object, e As EventArgs) Handles Button_Okay.Click
        ' When shown modally, setting this closes the dialog and returns OK.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
