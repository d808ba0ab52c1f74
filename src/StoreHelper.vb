''' <summary>
''' One picture of the open save: its name and the bytes of the save entry that holds it. The
''' photos page (PcitureStream) lists, exports and replaces these; a replaced picture is written
''' into its entry, so it is in the save the next time the save is written.
''' </summary>
Public NotInheritable Class StoreHelper

    Private ReadOnly entry As Emulator.BitmapStack.StubFactory

    Public Sub New(ByVal pictureName As String, ByVal pictureEntry As Emulator.BitmapStack.StubFactory)
        Name = pictureName
        entry = pictureEntry
    End Sub

    Public ReadOnly Property Name As String

    Public Property Data As Byte()
        Get
            Return entry.Data
        End Get
        Set(ByVal value As Byte())
            entry.Data = value
        End Set
    End Property

    ''' <summary>
    ''' The details column of the photos list: the picture's size in bytes.
    ''' </summary>
    Public Function GetDetails() As String
        Return CStr(entry.Data.Length)
    End Function

End Class
