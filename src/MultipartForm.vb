''' <summary>
''' A multipart/form-data POST to one address: text fields set with SetField, then one file part
''' sent by UploadFile. The server's reply is kept in ResponseText.
''' </summary>
Friend NotInheritable Class MultipartForm

    Private ReadOnly address As String
    Private ReadOnly fields As New List(Of KeyValuePair(Of String, String))

    ''' <summary>The content type of the file part.</summary>
    Public Property FileContentType As String = "application/octet-stream"

    ''' <summary>The reply to the last UploadFile; Nothing before it.</summary>
    Public Property ResponseText As String = Nothing

    Public Sub New(ByVal address As String)
        Me.address = address
    End Sub

    Public Sub SetField(ByVal name As String, ByVal value As String)
        fields.Add(New KeyValuePair(Of String, String)(name, value))
    End Sub

    ''' <summary>
    ''' Sends the fields and the file part (form name "file") and returns the reply. A failed
    ''' request throws.
    ''' </summary>
    Public Function UploadFile(ByVal fileName As String, ByVal data As Byte()) As String
        Dim boundary As String = "----" & Guid.NewGuid().ToString("N")
        Dim encoding As Global.System.Text.Encoding = Global.System.Text.Encoding.UTF8
        Using body As New Global.System.IO.MemoryStream()
            For Each field As KeyValuePair(Of String, String) In fields
                Dim part As String = "--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""" & field.Key & """" & vbCrLf & vbCrLf & field.Value & vbCrLf
                body.Write(encoding.GetBytes(part), 0, encoding.GetByteCount(part))
            Next
            Dim head As String = "--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""file""; filename=""" & fileName & """" & vbCrLf & "Content-Type: " & FileContentType & vbCrLf & vbCrLf
            body.Write(encoding.GetBytes(head), 0, encoding.GetByteCount(head))
            body.Write(data, 0, data.Length)
            Dim tail As String = vbCrLf & "--" & boundary & "--" & vbCrLf
            body.Write(encoding.GetBytes(tail), 0, encoding.GetByteCount(tail))
            Using client As New Global.System.Net.WebClient()
                client.Headers.Add(Global.System.Net.HttpRequestHeader.ContentType, "multipart/form-data; boundary=" & boundary)
                ResponseText = encoding.GetString(client.UploadData(address, "POST", body.ToArray()))
            End Using
        End Using
        Return ResponseText
    End Function

End Class
