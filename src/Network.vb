Imports System.IO

Namespace Network.Web

    ''' <summary>
    ''' The web calls of the changelog window. No address is known here, and the connection check
    ''' answers as ServerToken.cic does, so none of them runs.
    ''' </summary>
    Public NotInheritable Class Client

        Public Shared Function AutoCheckNetConnection(ByVal address As String) As Boolean
            Return ServerToken.cic(address)
        End Function

        Public Shared ReadOnly Property ClientEvnet As Global.System.Net.WebClient
            Get
                Return New Global.System.Net.WebClient()
            End Get
        End Property

        Public Shared Function DownloadString(ByVal client As Global.System.Net.WebClient, ByVal address As String) As String
            Return client.DownloadString(address)
        End Function

        ''' <summary>
        ''' Downloads base64 text and writes the bytes it stands for to fileName.
        ''' </summary>
        Public Shared Sub DownloadStringToBase64(ByVal client As Global.System.Net.WebClient, ByVal address As String, ByVal fileName As String)
            File.WriteAllBytes(fileName, Convert.FromBase64String(client.DownloadString(address)))
        End Sub
    End Class
End Namespace

Namespace Network.Client

    ''' <summary>
    ''' Compares the running version with the version on the first line of a downloaded file.
    ''' </summary>
    Public NotInheritable Class Update

        Private ReadOnly currentVersion As String

        Private Sub New(ByVal version As String)
            currentVersion = version
        End Sub

        Public Shared Function GetUpdateChecker(ByVal version As String) As Update
            Return New Update(version)
        End Function

        ''' <summary>
        ''' True when fileName exists and its first line is a version above the running one.
        ''' </summary>
        Public Function Download_AvailableNewUpdate(ByVal fileName As String) As Boolean
            Dim available As Version = Nothing
            Dim running As Version = Nothing
            If Not File.Exists(fileName) Then Return False
            Return Version.TryParse(File.ReadLines(fileName).FirstOrDefault(), available) AndAlso Version.TryParse(currentVersion, running) AndAlso available > running
        End Function
    End Class
End Namespace
