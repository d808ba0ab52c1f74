Imports System.IO

''' <summary>
''' The user's name tables: each maps a hash to a name and is kept as a text file, one entry a
''' line, the hash as 8 hex digits followed by the name. A table name that is not a full path is
''' taken relative to the program's folder.
''' </summary>
Friend NotInheritable Class SymbolEventArgs

    Private Shared Function TablePath(ByVal table As String) As String
        Return Path.Combine(ServerToken.ProcessProject(), table)
    End Function

    ''' <summary>
    ''' The whole table; empty when the file is missing. Lines that do not start with a hash are
    ''' skipped, and a later line for the same hash wins.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal table As String) As Dictionary(Of UInteger, String)
        Dim names As New Dictionary(Of UInteger, String)()
        Dim filePath As String = TablePath(table)
        If File.Exists(filePath) Then
            For Each line As String In File.ReadAllLines(filePath)
                If line.Length >= 8 AndAlso ServerToken.cig(line.Substring(0, 8)) Then
                    names(ServerToken.cik(line.Substring(0, 8))) = line.Substring(8)
                End If
            Next
        End If
        Return names
    End Function

    ''' <summary>
    ''' Sets the name of one hash and writes the table back. False when the file cannot be
    ''' written.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal table As String, ByVal hash As UInteger, ByVal name As String) As Boolean
        Try
            Dim names As Dictionary(Of UInteger, String) = ProcessProject(table)
            names(hash) = name
            Dim lines As New List(Of String)()
            For Each pair As KeyValuePair(Of UInteger, String) In names
                lines.Add(pair.Key.ToString("X8") & pair.Value)
            Next
            File.WriteAllLines(TablePath(table), lines)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The name of one hash, or Nothing when the table lacks it.
    ''' </summary>
    Friend Shared Function DeployPackage(ByVal table As String, ByVal hash As UInteger) As String
        Dim name As String = Nothing
        ProcessProject(table).TryGetValue(hash, name)
        Return name
    End Function

End Class
