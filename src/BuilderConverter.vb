''' <summary>
''' The launcher's settings dialog: the two user settings the program reads, saved on OK.
''' </summary>
Public NotInheritable Class BuilderConverter

    Private ReadOnly owner As VectorService

    Public Sub New(ByVal owner As VectorService)
        InitializeComponent()
        Me.owner = owner
        ScreenIndexInput.Value = Math.Max(ScreenIndexInput.Minimum, Math.Min(ScreenIndexInput.Maximum, My.Settings.AddOnScreenIndex))
        LimitTextBoxLengthCheck.Checked = My.Settings.LimitTextBoxLength
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        My.Settings.AddOnScreenIndex = CInt(ScreenIndexInput.Value)
        My.Settings.LimitTextBoxLength = LimitTextBoxLengthCheck.Checked
        My.Settings.Save()
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
