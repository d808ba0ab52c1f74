''' <summary>
''' The status icons of the upload page, by kind. The pictures come from the icon provider; when
''' it has none (the resource pack is absent), a blank 32-pixel picture stands in, so the page's
''' loading strip still has one frame.
''' </summary>
Friend NotInheritable Class IconHelper

    Public Enum IconType
        None = 0
        Info = 1
        Success = 2
        [Error] = 3
        Loading = 4
    End Enum

    Public Shared Function GetIcon(ByVal type As IconType) As Image
        Dim icon As Image = Nothing
        Try
            Dim kind As Object = Nothing
            If [Enum].IsDefined(GetType(IconProvider.AssistantInvoker), type.ToString()) Then kind = [Enum].Parse(GetType(IconProvider.AssistantInvoker), type.ToString())
            If kind IsNot Nothing Then icon = IconProvider.GetImage(CType(kind, IconProvider.AssistantInvoker))
        Catch ex As Exception
        End Try
        If icon Is Nothing Then icon = New Global.System.Drawing.Bitmap(32, 32)
        Return icon
    End Function

End Class
