Partial Public NotInheritable Class NodeEventArgs

    ''' <summary>
    ''' The weapon names in the order of the weapon table (TitleIds and TitleNames share it).
    ''' </summary>
    Private Shared Function GetWeaponNames(ByVal weapons As Emulator.MenuLoader) As Object()
        Return weapons.TitleNames.Select(Function(title) CObj(title.ProcessProject())).ToArray()
    End Function

    ''' <summary>
    ''' The place of a name in the weapon table, -1 when it is not there.
    ''' </summary>
    Private Shared Function IndexOfWeapon(ByVal name As String, ByVal weapons As Emulator.MenuLoader) As Integer
        Return Array.IndexOf(GetWeaponNames(weapons), name)
    End Function

    Private Shared Function ContainsWeapon(ByVal name As String, ByVal weapons As Emulator.MenuLoader) As Boolean
        Return IndexOfWeapon(name, weapons) > -1
    End Function

End Class
