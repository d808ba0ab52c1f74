' Types that only the shared holder fields of the shell files name (Bitmaps.vb, Registry.SelectionSites.vb);
' nothing else in the program uses them.
Friend NotInheritable Class AddinScope
End Class

Friend NotInheritable Class ImageScope
End Class

''' <summary>
''' Text forms of numbers for the node ids built in Common.vb.
''' </summary>
Friend Module StringFormatter
    Friend Function ByteToString(ByVal value As Byte) As String
        Return value.ToString("X2")
    End Function
End Module
