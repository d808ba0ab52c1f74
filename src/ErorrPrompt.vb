''' <summary>
''' Shows an error to the user and writes it to the trace log.
''' </summary>
Public NotInheritable Class ErorrPrompt
    Public Shared Sub ShowAndLogError(ByVal ex As Exception)
        Trace.WriteLine(ex.ToString())
        MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class
