''' <summary>
''' Holds one shared, writable ImageList reference that any code in the assembly can replace.
''' </summary>
Friend NotInheritable Class EditorTokenSelectionSite

    Friend Shared lastCaption As ImageList

End Class
