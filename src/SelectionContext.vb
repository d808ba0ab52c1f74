Imports System.IO

''' <summary>
''' The program's settings store: named text values kept in a per-user file, so they survive a
''' restart. Each call reads or rewrites the file, so every reader sees the last write. The file
''' holds one setting a line, the name and the value separated by a tab, with backslash, tab and
''' line breaks escaped. The favourites list is a second file beside it.
''' </summary>
Friend NotInheritable Class SelectionContext

    ''' <summary>
    ''' The settings file. By default settings.txt in a folder named after the program under the
    ''' user's application data; set it to keep the settings elsewhere.
    ''' </summary>
    Friend Shared Property FilePath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), GetType(SelectionContext).Assembly.GetName().Name, "settings.txt")

    Private Shared ReadOnly fileLock As New Object()

    ''' <summary>
    ''' The stored value, or Nothing when the setting is not stored.
    ''' </summary>
    Friend Shared Function CloneTreeNode(ByVal key As String) As String
        Dim value As String = Nothing
        ReadAll().TryGetValue(key, value)
        Return value
    End Function

    Friend Shared Function SearchPage(ByVal key As String) As String
        Return CloneTreeNode(key)
    End Function

    Friend Shared Function ShowNode(ByVal key As String) As String
        Return Path.GetFileName(key)
    End Function

    ''' <summary>
    ''' Stores value under key, replacing any earlier value. The flag the callers pass does not
    ''' change this: every write goes to the file at once. False when the file cannot be written.
    ''' </summary>
    Friend Shared Function ReduceImage(ByVal key As String, ByVal value As String, ByVal flag As Boolean) As Boolean
        SyncLock fileLock
            Dim settings As Dictionary(Of String, String) = ReadAll()
            settings(key) = value
            Return WriteAll(settings)
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes the setting. True when it was stored and the file was written; the flag does not
    ''' change this.
    ''' </summary>
    Friend Shared Function DeployPackage(ByVal key As String, ByVal flag As Boolean) As Boolean
        SyncLock fileLock
            Dim settings As Dictionary(Of String, String) = ReadAll()
            Return settings.Remove(key) AndAlso WriteAll(settings)
        End SyncLock
    End Function

    ''' <summary>
    ''' The favourites: favourites.txt beside the settings file, one favourite a line, its fields
    ''' separated by tabs. Nothing when there is no such file.
    ''' </summary>
    Friend Shared Function chu() As String()()
        Dim favouritesPath As String = Path.Combine(Path.GetDirectoryName(FilePath), "favourites.txt")
        If Not File.Exists(favouritesPath) Then Return Nothing
        Dim favourites As New List(Of String())()
        For Each line As String In File.ReadAllLines(favouritesPath)
            If line.Length > 0 Then favourites.Add(line.Split(ControlChars.Tab))
        Next
        Return favourites.ToArray()
    End Function

    Private Shared Function ReadAll() As Dictionary(Of String, String)
        Dim settings As New Dictionary(Of String, String)()
        SyncLock fileLock
            If File.Exists(FilePath) Then
                For Each line As String In File.ReadAllLines(FilePath)
                    Dim separator As Integer = line.IndexOf(ControlChars.Tab)
                    If separator >= 0 Then settings(Unescape(line.Substring(0, separator))) = Unescape(line.Substring(separator + 1))
                Next
            End If
        End SyncLock
        Return settings
    End Function

    Private Shared Function WriteAll(ByVal settings As Dictionary(Of String, String)) As Boolean
        Try
            Global.System.IO.Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
            Dim lines As New List(Of String)()
            For Each pair As KeyValuePair(Of String, String) In settings
                lines.Add(Escape(pair.Key) & ControlChars.Tab & Escape(pair.Value))
            Next
            File.WriteAllLines(FilePath, lines)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Shared Function Escape(ByVal text As String) As String
        If text Is Nothing Then Return ""
        Return text.Replace("\", "\\").Replace(ControlChars.Tab, "\t").Replace(ControlChars.Cr, "\r").Replace(ControlChars.Lf, "\n")
    End Function

    Private Shared Function Unescape(ByVal text As String) As String
        Dim result As New Global.System.Text.StringBuilder()
        Dim index As Integer = 0
        While index < text.Length
            Dim c As Char = text(index)
            If c = "\"c AndAlso index + 1 < text.Length Then
                index += 1
                Select Case text(index)
                    Case "t"c : result.Append(ControlChars.Tab)
                    Case "r"c : result.Append(ControlChars.Cr)
                    Case "n"c : result.Append(ControlChars.Lf)
                    Case Else : result.Append(text(index))
                End Select
            Else
                result.Append(c)
            End If
            index += 1
        End While
        Return result.ToString()
    End Function

End Class
