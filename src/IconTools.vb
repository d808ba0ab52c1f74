Imports System.Drawing.Imaging

''' <summary>
''' Icon helpers of the general options page: tinting an icon and drawing a symbol of the
''' symbol font as a square image.
''' </summary>
Friend NotInheritable Class IconTools

    Public Shared Function ParseKey(ByVal key As String) As String
        Return key
    End Function

    Public Shared Function Colorize(ByVal picture As Image, ByVal alpha As Integer, ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Image
        If picture Is Nothing Then Return Nothing
        Dim result As New Global.System.Drawing.Bitmap(picture.Width, picture.Height)
        Dim matrix As New ColorMatrix(New Single()() {
            New Single() {red / 255.0!, 0, 0, 0, 0},
            New Single() {0, green / 255.0!, 0, 0, 0},
            New Single() {0, 0, blue / 255.0!, 0, 0},
            New Single() {0, 0, 0, alpha / 255.0!, 0},
            New Single() {0, 0, 0, 0, 1}})
        Using attributes As New ImageAttributes()
            attributes.SetColorMatrix(matrix)
            Using g As Graphics = Graphics.FromImage(result)
                g.DrawImage(picture, New Rectangle(0, 0, picture.Width, picture.Height), 0, 0, picture.Width, picture.Height, GraphicsUnit.Pixel, attributes)
            End Using
        End Using
        Return result
    End Function

    Public Shared Function GetFont(ByVal name As String) As SymbolFont
        Return New SymbolFont(name)
    End Function

    Public NotInheritable Class SymbolFont
        Private ReadOnly fontName As String

        Public Sub New(ByVal name As String)
            fontName = name
        End Sub

        Public Function GetSymbol(ByVal symbol As String) As Symbol
            Return New Symbol(fontName, symbol)
        End Function
    End Class

    Public NotInheritable Class Symbol
        Private ReadOnly fontName As String
        Private ReadOnly text As String

        Public Sub New(ByVal font As String, ByVal symbol As String)
            fontName = font
            text = symbol
        End Sub

        ''' <summary>An empty size gives a square of the given pixel size.</summary>
        Public Function ToImage(ByVal size As Size, ByVal pixels As Integer) As Image
            If size.IsEmpty Then size = New Size(pixels, pixels)
            Dim result As New Global.System.Drawing.Bitmap(size.Width, size.Height)
            Using g As Graphics = Graphics.FromImage(result)
                Using f As New Font(If(String.IsNullOrEmpty(fontName), SystemFonts.DefaultFont.FontFamily.Name, fontName), pixels * 0.75!, GraphicsUnit.Pixel)
                    g.DrawString(text, f, Brushes.White, 0, 0)
                End Using
            End Using
            Return result
        End Function
    End Class

End Class
