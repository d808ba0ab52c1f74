''' <summary>
''' A form that shows progress by setting PictureBox_Progress to current/total of the form width (5
''' of 20 on a 400-wide form gives 100), then calls DoEvents so it repaints mid-work.
''' </summary>
Public NotInheritable Class BuilderAttribute

#Region " Constants & Fields "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " Methods "

    Public Sub UpdateProgress(ByVal current As Integer, ByVal total As Integer)
        If current = total Then
            PictureBox_Progress.Width = Me.Width

        Else
            PictureBox_Progress.Width = CInt(current * (Me.Width / total))

        End If
        Application.DoEvents()
    End Sub

#End Region

End Class
