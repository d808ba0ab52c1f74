''' <summary>
''' One record of the settings table of ContextCollection.AssistantConverter (bwu), read and
''' written in Emulator.Profiles.vb.
''' </summary>
Public NotInheritable Class DeploymentSettings
    Public lastCaption As UInteger
    Public firstGenerator As UInteger
    Public cdz As ULong
    Public cea As ULong
    Public firstOutput As UInteger
    Public propStoreAvailable As UInteger
    Public ceb As Byte()
    Public wrapperMap As UInteger
    Public cec As Byte()
End Class
