''' <summary>
''' Texts of the table tiles; hidden strings stay placeholders.
''' </summary>
Public NotInheritable Class PMCpp
    Public Shared ReadOnly Property IDS_MENUITEM_ENTER_FRIEND_CODE As String
        Get
            Return ServerToken.GetText("")
        End Get
    End Property
End Class
