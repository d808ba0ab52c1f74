''' <summary>
''' Clicking the search button closes the dialog and reports OK to whoever opened it.
''' </summary>
Public NotInheritable Class DeploymentType

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
