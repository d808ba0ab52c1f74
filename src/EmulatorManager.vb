''' <summary>
''' The picture-set dialog of the horses page: shows one picture set of the save over the page's
''' picture. startDecoder ends the edit, createQuery releases the dialog.
''' </summary>
Public NotInheritable Class EmulatorManager
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    Private ReadOnly pictureSet As Emulator.PartitionConverter.PcitureSet

    Public Sub New(ByVal pictures As Emulator.PartitionConverter.PcitureSet)
        pictureSet = pictures
        Me.ClientSize = New Size(480, 320)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
    End Sub

    Public Sub exc_properties(ByVal picture As Image)
        Me.BackgroundImage = picture
        Me.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

    Public Sub startDecoder()
        Me.BackgroundImage = Nothing
    End Sub

    Public Sub createQuery()
        Me.Dispose()
    End Sub
End Class
