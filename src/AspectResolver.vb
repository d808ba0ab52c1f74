''' <summary>
''' The program's hidden strings. They stay hidden: each offset gives a stable placeholder made from
''' the offset itself, so equal offsets stay equal and different offsets differ. The few offsets whose
''' value the program's own data logic parses or splits on hold a value chosen for that logic.
''' </summary>
Friend NotInheritable Class AspectResolver

    Private Shared ReadOnly formed As New Dictionary(Of Integer, String) From {
        {2522, vbCr},                                   ' MenuItemScope: line separator of pasted locations (the line feed after it is dropped)
        {3473, "|"},                                    ' MenuItemScope: record separator of the saved locations
        {11142, "X"},                                   ' main.vb number holders and AssistantOptions: hex format, parsed back as hex
        {17979, ","},                                   ' MenuItemScope: field separator of a location record
        {17982, "|"},                                   ' MenuItemScope: end of a written location record, the separator the reader splits on (3473)
        {18290, "0"},                                   ' MenuItemScope: numeric text converted with CDbl
        {72945, "000102030405060708090A0B0C0D0E0F"},    ' main.vb WindowStack: cipher IV, 16 bytes
        {73219, "101112131415161718191A1B1C1D1E1F202122232425262728292A2B2C2D2E2F"}, ' BuilderSettings: resource package key, 32 bytes
        {73349, "303132333435363738393A3B3C3D3E3F"}     ' BuilderSettings: resource package IV, 16 bytes
    }

    Friend Shared Function ProcessProject(ByVal offset As Integer) As String
        Dim value As String = Nothing
        If formed.TryGetValue(offset, value) Then Return value
        Return ChrW(&HA4) & offset.ToString(Global.System.Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
