''' <summary>
''' The dialog the main menu's PrintForm entry opens (GroupStream.vb:278). Its callers only set
''' its icon, show it modally and dispose it; no file says what it shows.
''' </summary>
Partial Public NotInheritable Class EmulatorStream

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
