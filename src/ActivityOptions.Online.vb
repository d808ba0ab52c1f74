''' <summary>
''' The helpers the upload page calls by their plain names, each the program's own helper.
''' </summary>
Partial Public Class ActivityOptions

    Private Shared Function GetLanguageText(ByVal text As String) As String
        Return ServerToken.GetText(text)
    End Function

    Private Shared Sub RefreshUI()
        ServerToken.cis()
    End Sub

    Private Shared Function CropImage(ByVal picture As Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As Image
        Return ServerToken.PrintForm(picture, x, y, width, height)
    End Function

    Private Shared Function ReadFileBytes(ByVal filePath As String, ByRef data As Byte(), ByVal maximum As Long) As Boolean
        Return ServerToken.ReadFile(filePath, data, maximum)
    End Function

    Private Shared Function ToHexString(ByVal data As Byte()) As String
        Return ServerToken.chx(data)
    End Function

    ''' <summary>GZip, as the program packs its data (ServerToken.DeployPackage).</summary>
    Private Shared Function CompressData(ByVal data As Byte(), ByRef result As Byte()) As Boolean
        Return ServerToken.DeployPackage(data, result)
    End Function

End Class
