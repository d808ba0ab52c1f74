''' <summary>
''' The hash of a save for the upload page: the program's SHA-256 (ServerToken.QueueSettings).
''' </summary>
Friend NotInheritable Class HashHelper

    Public Function ComputeHash(ByVal data As Byte()) As Byte()
        Return New ServerToken.QueueSettings().DeployPackage(data)
    End Function

End Class
