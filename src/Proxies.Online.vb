' Call proxies of the obfuscated files (one framework operation each).


Friend NotInheritable Class DeviceCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceCollectionRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As MultipartForm) As String
        Return form.ResponseText
    End Function
End Class
