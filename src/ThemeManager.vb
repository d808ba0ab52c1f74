''' <summary>
''' A theme of the card pages: a folder of the resource package whose pictures are the theme's
''' parts (backgrounds), drawn at a requested size.
''' </summary>
Public NotInheritable Class ThemeManager

    Public NotInheritable Class Theme
        Private ReadOnly folder As BuilderSettings.DockingPaneEditor

        Public Sub New(ByVal themeFolder As BuilderSettings.DockingPaneEditor)
            folder = themeFolder
        End Sub

        Public Function GetPart(ByVal name As String) As Part
            Return New Part(folder.GetImage(name))
        End Function
    End Class

    Public NotInheritable Class Part
        Private ReadOnly entry As BuilderSettings.SymbolConverter

        Public Sub New(ByVal picture As BuilderSettings.SymbolConverter)
            entry = picture
        End Sub

        ''' <summary>An empty size gives the picture at its own size.</summary>
        Public Function Render(ByVal size As Size, ByVal attempt As Integer) As Image
            Return entry.GetImage(size, attempt)
        End Function
    End Class

End Class

''' <summary>
''' Opens the themes of the card pages by name; Nothing when the package has no such folder.
''' </summary>
Public NotInheritable Class clsSaveFile

    Public Shared Function GetTheme(ByVal name As String) As ThemeManager.Theme
        Dim folder As BuilderSettings.DockingPaneEditor = ServerToken.cip(name)
        If folder Is Nothing Then Return Nothing
        Return New ThemeManager.Theme(folder)
    End Function

End Class
