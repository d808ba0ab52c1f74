''' <summary>
''' Dialog whose submit button accepts it with an OK result.
''' </summary>
Public NotInheritable Class PluginSite

	Private Sub Button_Submit_Click(sender As Object, e As EventArgs) Handles Button_Submit.Click
		' On a modal form, setting DialogResult closes it and ShowDialog returns OK.
		Me.DialogResult = DialogResult.OK

	End Sub
End Class
