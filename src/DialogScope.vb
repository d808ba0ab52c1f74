''' <summary>
''' Shows a file's trimmed name and the profile name read from it, then on closing writes the edited
''' name back, returning OK on success or Abort if writing throws; the trimmed path reaches the
''' close handler through the label's Tag.
''' </summary>
Public NotInheritable Class DialogScope

    Sub New(ByVal fileName As String)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        Me.LabelX1.Tag = Trim(fileName)
        Me.LabelX1.Text = "Infos : " & Trim(fileName)
        Try
            ' Read errors are ignored, so the box keeps its designer text.
            Me.ProfileNameTextBox.Text = ProfileFile.ReadProfileName(fileName)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DialogScope_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.FormClosing

        ' An empty name skips the write and leaves the result unchanged.
        If Not String.IsNullOrEmpty(Me.ProfileNameTextBox.Text) Then
            Try
                If Not String.IsNullOrEmpty(CStr(Me.LabelX1.Tag)) Then
                    If ProfileFile.WriteProfileName(CStr(Me.LabelX1.Tag), Me.ProfileNameTextBox.Text, True) Then
                        ' Setting the result while the dialog closes makes ShowDialog return OK.
                        Me.DialogResult = DialogResult.OK
                    End If
                End If
            Catch ex As Exception
                Me.DialogResult = DialogResult.Abort
            End Try
        End If

    End Sub

End Class
