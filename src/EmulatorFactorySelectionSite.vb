''' <summary>
''' Holds one shared, writable Object reference that any code in the assembly can replace.
''' </summary>
Friend NotInheritable Class EmulatorFactorySelectionSite

    Friend Shared lastCaption As Object

End Class
