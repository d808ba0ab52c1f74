''' <summary>
''' Bob Jenkins' one-at-a-time hash, as the save's tables key their entries.
''' </summary>
Friend NotInheritable Class Jenkins

    ''' <summary>
    ''' The one-at-a-time hash of the UTF-8 bytes of text. Callers lower-case paths before
    ''' hashing; this does not.
    ''' </summary>
    Friend Shared Function OneAtATime(ByVal text As String) As UInteger
        ' The sum is kept in a ULong and cut back to 32 bits, since UInteger arithmetic would
        ' throw on overflow.
        Dim hash As ULong = 0
        For Each b As Byte In Global.System.Text.Encoding.UTF8.GetBytes(text)
            hash = (hash + b) And &HFFFFFFFFUL
            hash = (hash + (hash << 10)) And &HFFFFFFFFUL
            hash = hash Xor (hash >> 6)
        Next
        hash = (hash + (hash << 3)) And &HFFFFFFFFUL
        hash = hash Xor (hash >> 11)
        hash = (hash + (hash << 15)) And &HFFFFFFFFUL
        Return CUInt(hash)
    End Function

End Class
