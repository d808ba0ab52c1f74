''' <summary>
''' Names of the horses page's resources and messages; each is the program's hidden string of
''' that number.
''' </summary>
Friend NotInheritable Class MainResource
    Friend Shared ReadOnly Property PxBUTTON_4551 As String
        Get
            Return ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))
        End Get
    End Property
    Friend Shared ReadOnly Property PxOPTION_Button74276 As String
        Get
            Return ServerToken.DeployPackage(AspectResolver.ProcessProject(74276))
        End Get
    End Property
    Friend Shared ReadOnly Property PxTITLE_9956 As String
        Get
            Return ServerToken.DeployPackage(AspectResolver.ProcessProject(9956))
        End Get
    End Property
    Friend Shared ReadOnly Property PxERROR_4230 As String
        Get
            Return ServerToken.DeployPackage(AspectResolver.ProcessProject(4230))
        End Get
    End Property
    Friend Shared Function searchPath(ByVal failure As Exception) As String
        Return failure.Message
    End Function
End Class
