''' <summary>
''' The program's numeric constants: one value per call site, keyed by the site's offset. The values
''' are kept in offset order in TemplateProvider.txt (offset, a tab, the value), which is built into
''' the program. An offset that the table lacks throws.
''' </summary>
Friend NotInheritable Class TemplateProvider

    Private Shared ReadOnly values As Dictionary(Of Integer, String) = LoadValues()

    Private Shared Function LoadValues() As Dictionary(Of Integer, String)
        Dim table As New Dictionary(Of Integer, String)()
        Using reader As New Global.System.IO.StreamReader(GetType(TemplateProvider).Assembly.GetManifestResourceStream("TemplateProvider.txt"))
            Do While reader.Peek() >= 0
                Dim parts As String() = reader.ReadLine().Split(ControlChars.Tab)
                If parts.Length >= 2 Then table.Add(Integer.Parse(parts(0)), parts(1))
            Loop
        End Using
        Return table
    End Function

    Private Shared Function Lookup(ByVal offset As Integer) As String
        Dim value As String = Nothing
        If Not values.TryGetValue(offset, value) Then Throw New KeyNotFoundException("TemplateProvider has no value for offset " & offset)
        Return value
    End Function

    Friend Shared Function ProcessProject(ByVal offset As Integer) As Integer
        Return Integer.Parse(Lookup(offset), Global.System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Friend Shared Function cfz(ByVal offset As Integer) As Single
        Return Single.Parse(Lookup(offset), Global.System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Friend Shared Function cga(ByVal offset As Integer) As Double
        Return Double.Parse(Lookup(offset), Global.System.Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
