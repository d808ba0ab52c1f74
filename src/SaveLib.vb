Namespace SaveLib

    ''' <summary>
    ''' A save opened as entries for the upload page: one meta entry (the save file itself) and one
    ''' data entry per block of the program's container (SaveFile). ExtractEntry writes a data
    ''' entry as a one-block save into the temporary folder and returns its path.
    ''' </summary>
    Friend NotInheritable Class SaveContainer

        Public Enum EntryType
            Meta = 0
            Data = 1
        End Enum

        Public NotInheritable Class Entry
            Public Property FilePath As String
        End Class

        Private ReadOnly file As SaveFile

        ''' <summary>1 = read: Close never writes the save back.</summary>
        Public Property OpenMode As Integer = 0

        ''' <summary>
        ''' Opens the save at path; with create set, starts an empty one there instead. A save that
        ''' does not read throws.
        ''' </summary>
        Public Sub New(ByVal path As String, ByVal create As Boolean)
            file = New SaveFile(path)
            If Not create AndAlso Not file.Load() Then Throw New Exception(file.LastError)
        End Sub

        Public Function GetEntry(ByVal type As EntryType) As Entry
            If type = EntryType.Meta Then Return New Entry() With {.FilePath = file.Path}
            Return New Entry() With {.FilePath = ExtractEntry(0, type)}
        End Function

        Public Function ExtractEntry(ByVal index As Integer, ByVal type As EntryType) As String
            If type = EntryType.Meta Then Return file.Path
            Dim target As String = Global.System.IO.Path.Combine(Global.System.IO.Path.GetTempPath(), Global.System.IO.Path.GetFileName(file.Path) & "." & index.ToString())
            Global.System.IO.File.WriteAllBytes(target, SaveFile.Write(New Emulator.FileQueue() {file.Blocks(index)}))
            Return target
        End Function

        ''' <summary>Closes the save, writing it back first when saveChanges is set and OpenMode allows it.</summary>
        Public Sub Close(ByVal saveChanges As Boolean)
            If saveChanges AndAlso OpenMode <> 1 AndAlso Not file.Save() Then Throw New Exception(file.LastError)
        End Sub

    End Class

End Namespace
