' Call proxies of the save model (one framework operation each) that the shells lack.

Partial Friend NotInheritable Class ProcessProviderRegistryOptions
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByVal dictionary As Global.System.Collections.Generic.Dictionary(Of TKey, TValue), ByVal key As TKey) As TValue
        Return dictionary(key)
    End Function
End Class

Partial Friend NotInheritable Class EmulatorResolverSelectionSite
    Friend Shared Function ProcessProject() As Dictionary(Of UInteger, Integer)
        Return New Dictionary(Of UInteger, Integer)()
    End Function
End Class
