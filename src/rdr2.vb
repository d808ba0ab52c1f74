''' <summary>
''' Helpers the save tiles call: hashing of a save's name, the error log and the export entry.
''' </summary>
Namespace rdr2

    Friend Module LogModule
        ''' <summary>
        ''' Writes the error to the trace listeners.
        ''' </summary>
        Friend Sub Log(ByVal ex As Exception)
            Trace.WriteLine(ex.ToString())
        End Sub
    End Module

    Friend NotInheritable Class IO
        ''' <summary>
        ''' The MD5 of the text (UTF-8) as 32 lower-case hex digits.
        ''' </summary>
        Friend Shared Function GetMd5(ByVal text As String) As String
            Using md5 As Global.System.Security.Cryptography.MD5 = Global.System.Security.Cryptography.MD5.Create()
                Return BitConverter.ToString(md5.ComputeHash(Global.System.Text.Encoding.UTF8.GetBytes(text))).Replace("-", "").ToLowerInvariant()
            End Using
        End Function

        ''' <summary>
        ''' True when the id is a 32-digit hex id as GetMd5 gives.
        ''' </summary>
        Friend Shared Function IsMemoryUnit(ByVal id As String) As Boolean
            Return id IsNot Nothing AndAlso id.Length = 32 AndAlso id.All(Function(c) Uri.IsHexDigit(c))
        End Function
    End Class

    Friend NotInheritable Class Util
        ''' <summary>
        ''' Signals a failure to the user with the system beep.
        ''' </summary>
        Friend Shared Sub SNP()
            Interaction.Beep()
        End Sub
    End Class

    Friend NotInheritable Class Struct_Manager
        ''' <summary>
        ''' Bytes to add to an exported file; Nothing adds none.
        ''' </summary>
        Friend Shared Output As Byte()
    End Class

    Friend NotInheritable Class Tools
        ''' <summary>
        ''' Appends entry to the exported file. True when the file exists and was written.
        ''' </summary>
        Friend Shared Function PropStoreEntry(ByVal entry As Byte(), ByVal fileName As String) As Boolean
            If Not Global.System.IO.File.Exists(fileName) Then Return False
            If entry IsNot Nothing Then
                Using output As New Global.System.IO.FileStream(fileName, Global.System.IO.FileMode.Append, Global.System.IO.FileAccess.Write)
                    output.Write(entry, 0, entry.Length)
                End Using
            End If
            Return True
        End Function
    End Class

End Namespace
