''' <summary>
''' Called after an error has been shown: the program goes on, so nothing is thrown.
''' </summary>
Public NotInheritable Class PromoteSE
    Public Shared Sub MayThrowException()
    End Sub
End Class
