' Stand-in for the maker's cloud service (not its code): no request is sent, every upload is refused.

''' <summary>
''' The cloud upload of a save. This stand-in sends nothing: UploadFile answers False with the
''' reason in uploadError.
''' </summary>
Public NotInheritable Class CloudLib

    Public Shared Function UploadFile(ByVal hash As String, ByVal userId As String, ByVal token As String, ByVal metaFile As String, ByVal size As String, ByVal saveType As String, ByVal dataFile As String, ByVal name As String, ByVal details As String, ByVal data As Byte(), ByRef uploadError As Exception) As Boolean
        uploadError = New Exception("The upload was refused: the cloud service is not available.")
        Return False
    End Function

End Class
