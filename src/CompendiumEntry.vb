''' <summary>
''' One entry of the save's compendium, as the save model lists it (Emulator.Compendium.GetEntries):
''' its name and the save record that holds its progress.
''' </summary>
Public NotInheritable Class CompendiumEntry
    Public ReadOnly Name As String
    Public ReadOnly Context As Emulator.StreamDictionary.DriveQueue.EmulatorContext

    Public Sub New(ByVal name As String, ByVal context As Emulator.StreamDictionary.DriveQueue.EmulatorContext)
        Me.Name = name
        Me.Context = context
    End Sub
End Class
