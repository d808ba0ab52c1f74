''' <summary>
''' What the upload page reads from a save before sending it: whether it opens, its kind and a
''' title (the file name). The save is read with the program's container (SaveFile); it is RDR2
''' when the save model reads its first block, otherwise RDR1.
''' </summary>
Friend NotInheritable Class SaveFileInfo

    Private ReadOnly filePath As String
    Private container As SaveFile = Nothing

    Public Property IsOpen As Boolean = False
    Public Property SaveType As RDR2_Class.SaveTypes = RDR2_Class.SaveTypes.UNKNOWN
    Public Property Title As String = Nothing

    Public Sub New(ByVal filePath As String)
        Me.filePath = filePath
    End Sub

    ''' <summary>
    ''' Opens the save. On failure IsOpen stays False and loadError holds the reason. Unless
    ''' keepOpen is set, the container's blocks are released once the kind is known.
    ''' </summary>
    Public Sub Load(ByRef loadError As Exception, ByVal keepOpen As Boolean)
        CleanUp()
        Try
            Dim file As New SaveFile(filePath)
            If Not file.Load() Then Throw New Exception(file.LastError)
            container = file
            SaveType = RDR2_Class.SaveTypes.RDR1
            Try
                If file.Blocks.Length > 0 AndAlso New Emulator(file).LoadSave(file.Blocks(0)) Then SaveType = RDR2_Class.SaveTypes.RDR2
            Catch ex As Exception
            End Try
            Title = Global.System.IO.Path.GetFileNameWithoutExtension(filePath)
            IsOpen = True
            If Not keepOpen Then container = Nothing
        Catch ex As Exception
            loadError = ex
        End Try
    End Sub

    ''' <summary>Forgets the opened save.</summary>
    Public Sub CleanUp()
        container = Nothing
        IsOpen = False
    End Sub

End Class
