Imports System.Runtime.CompilerServices

''' <summary>
''' Picture helpers of the percent slider (ToolboxStream).
''' </summary>
Friend Module ToolboxImages

    ''' <summary>
    ''' Gives the size that means "the picture's own size" (an empty size).
    ''' </summary>
    Friend Sub GetSize(ByRef size As Size)
        size = New Size()
    End Sub

    ''' <summary>
    ''' A copy of the picture drawn at size with the given InterpolationMode; an empty size keeps
    ''' the picture's own size.
    ''' </summary>
    <Extension()>
    Friend Function ResizeImageEx(ByVal picture As Image, ByVal size As Size, ByVal mode As Integer) As Image
        If size.IsEmpty Then size = picture.Size
        Dim result As New Global.System.Drawing.Bitmap(size.Width, size.Height)
        Using g As Graphics = Graphics.FromImage(result)
            g.InterpolationMode = CType(mode, Global.System.Drawing.Drawing2D.InterpolationMode)
            g.DrawImage(picture, New Rectangle(0, 0, size.Width, size.Height))
        End Using
        Return result
    End Function

    ''' <summary>
    ''' The background with the left part (value of maximum) of the active picture drawn over it.
    ''' </summary>
    Friend Function CreateScaledImageFromImages(ByVal background As Image, ByVal active As Image, ByVal value As Integer, ByVal maximum As Single) As Image
        Dim result As New Global.System.Drawing.Bitmap(background.Width, background.Height)
        Using g As Graphics = Graphics.FromImage(result)
            g.DrawImage(background, New Rectangle(0, 0, background.Width, background.Height))
            Dim width As Integer = CInt(Math.Round(active.Width * value / maximum))
            If width > 0 Then
                g.DrawImage(active, New Rectangle(0, 0, width, background.Height), New Rectangle(0, 0, width, active.Height), GraphicsUnit.Pixel)
            End If
        End Using
        Return result
    End Function

    ''' <summary>
    ''' The slider position as a ratio of the maximum, e.g. 25/100.
    ''' </summary>
    Friend Function GenerateTooltipByValue(ByVal value As Integer, ByVal maximum As Integer) As String
        Return String.Format("{0}/{1}", value, maximum)
    End Function
End Module
