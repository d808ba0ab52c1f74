''' <summary>
''' The profile name of a save: one line of text in a file beside the save.
''' </summary>
Friend NotInheritable Class ProfileFile

    Private Const NameFile As String = "profile.txt"

    Private Shared Function NamePath(ByVal savePath As String) As String
        Return Global.System.IO.Path.Combine(Global.System.IO.Path.GetDirectoryName(savePath), NameFile)
    End Function

    ''' <summary>
    ''' The stored name, or an empty string when none is stored.
    ''' </summary>
    Friend Shared Function ReadProfileName(ByVal savePath As String) As String
        Dim file As String = NamePath(savePath)
        If Not Global.System.IO.File.Exists(file) Then Return ""
        Return Global.System.IO.File.ReadAllText(file, Global.System.Text.Encoding.UTF8).Trim()
    End Function

    ''' <summary>
    ''' Stores the name; an existing name is replaced only when overwrite is True. True when written.
    ''' </summary>
    Friend Shared Function WriteProfileName(ByVal savePath As String, ByVal name As String, ByVal overwrite As Boolean) As Boolean
        Dim file As String = NamePath(savePath)
        If Global.System.IO.File.Exists(file) AndAlso Not overwrite Then Return False
        Global.System.IO.File.WriteAllText(file, name.Trim(), Global.System.Text.Encoding.UTF8)
        Return True
    End Function

End Class
