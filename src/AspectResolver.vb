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
        {82674, "00000001"},               ' Emulator.LoadSave: address (entry id) of save section 1, parsed as hex
        {82748, "00000002"},               ' Emulator.LoadSave: address (entry id) of save section 2, parsed as hex
        {82773, "00000003"},               ' Emulator.LoadSave: address (entry id) of save section 3, parsed as hex
        {73570, "00000004"},               ' Emulator.LoadSave: address (entry id) of save section 4, parsed as hex
        {82814, "00000005"},               ' Emulator.LoadSave: address (entry id) of save section 5, parsed as hex
        {82831, "00000006"},               ' Emulator.LoadSave: address (entry id) of save section 6, parsed as hex
        {82856, "00000007"},               ' Emulator.LoadSave: address (entry id) of save section 7, parsed as hex
        {73470, "00000008"},               ' Emulator.LoadSave: address (entry id) of save section 8, parsed as hex
        {82881, "00000009"},               ' Emulator.LoadSave: address (entry id) of save section 9, parsed as hex
        {73587, "0000000A"},               ' Emulator.LoadSave: address (entry id) of save section 10, parsed as hex
        {82906, "0000000B"},               ' Emulator.LoadSave: address (entry id) of save section 11, parsed as hex
        {73604, "0000000C"},               ' Emulator.LoadSave: address (entry id) of save section 12, parsed as hex
        {73662, "0000000D"},               ' Emulator.LoadSave: address (entry id) of save section 13, parsed as hex
        {73503, "0000000E"},               ' Emulator.LoadSave: address (entry id) of save section 14, parsed as hex
        {82955, "0000000F"},               ' Emulator.LoadSave: address (entry id) of save section 15, parsed as hex
        {82972, "00000010"},               ' Emulator.LoadSave: address (entry id) of save section 16, parsed as hex
        {82989, "00000011"},               ' Emulator.LoadSave: address (entry id) of save section 17, parsed as hex
        {83006, "00000012"},               ' Emulator.LoadSave: address (entry id) of save section 18, parsed as hex
        {83031, "00000013"},               ' Emulator.LoadSave: address (entry id) of save section 19, parsed as hex
        {83080, "00000014"},               ' Emulator.LoadSave: address (entry id) of save section 20, parsed as hex
        {83121, "00000015"},               ' Emulator.LoadSave: address (entry id) of save section 21, parsed as hex
        {83138, "00000016"},               ' Emulator.LoadSave: address (entry id) of save section 22, parsed as hex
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
