''' <summary>
''' Image helpers of the star picker: layered images from the resource pack, a strip of stars,
''' cropping.
''' </summary>
Friend Module ImagePainter

    ''' <summary>An image from the Images folder of the resource pack, or Nothing.</summary>
    Public Function GetResource(ByVal name As String) As Image
        Try
            Return ServerToken.OpenResource(ServerToken.ResourcePath("Images")).GetImage(name).GetImage(Nothing, 0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function CreatePainter(ByVal picture As Image) As Layer
        Return New Layer(picture)
    End Function

    ''' <summary>The strip holds 24 stars, each 12 pixels wide and 18 high.</summary>
    Public Sub LoadStarSize(ByRef starSize As Size)
        starSize = New Size(24 * 12, 18)
    End Sub

    Public Function CropImage(ByVal picture As Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As Image
        Dim result As New Global.System.Drawing.Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(result)
            g.DrawImage(picture, New Rectangle(0, 0, width, height), New Rectangle(x, y, width, height), GraphicsUnit.Pixel)
        End Using
        Return result
    End Function

    Public Sub ClearMemory()
        GC.Collect(0)
    End Sub

    Public NotInheritable Class Layer
        Private ReadOnly pictures As New List(Of Image)

        Public Sub New(ByVal picture As Image)
            pictures.Add(picture)
        End Sub

        ''' <summary>Adds an image drawn over the ones before it.</summary>
        Public Function Blend(ByVal picture As Image) As Layer
            pictures.Add(picture)
            Return Me
        End Function

        ''' <summary>Draws the layered star count times side by side, each 12 pixels wide.</summary>
        Public Function Render(ByVal size As Size, ByVal count As Integer) As Image
            Dim result As New Global.System.Drawing.Bitmap(size.Width, size.Height)
            Dim cell As Integer = size.Width \ count
            Using g As Graphics = Graphics.FromImage(result)
                For i As Integer = 0 To count - 1
                    For Each picture As Image In pictures
                        If picture IsNot Nothing Then g.DrawImage(picture, New Rectangle(i * cell, 0, cell, size.Height))
                    Next
                Next
            End Using
            Return result
        End Function
    End Class

End Module

Friend NotInheritable Class Language
    Public Shared ReadOnly Property HonorDescribe As String
        Get
            Return My.Resources.ResourceManager.GetString("HonorDescribe")
        End Get
    End Property
End Class

Friend NotInheritable Class StarCaptions
    Public Shared Function GetText(ByVal value As Integer) As String
        Return value.ToString()
    End Function
End Class

Namespace Helpers
    Friend NotInheritable Class NumberHelper
        Public Shared Function Normalize(ByVal value As Double) As Double
            Return Math.Max(0, Math.Round(value))
        End Function
    End Class
End Namespace
