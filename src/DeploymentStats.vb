''' <summary>
''' The statistics of an RDR1 save (PackageList): a name and a Single value per stat. Named so
''' that it does not bind to the System.Deployment namespace. The save model hands it out
''' (Emulator.GetDeploymentStats) over its own arrays, and writes those back with the save.
''' </summary>
Public NotInheritable Class DeploymentStats
    Private ReadOnly names As String()
    Private ReadOnly values As Single()

    Public Sub New(ByVal names As String(), ByVal values As Single())
        Me.names = names
        Me.values = values
    End Sub

    ''' <summary>
    ''' The page reads the stats of the editor's open save.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal save As Emulator) As DeploymentStats
        If save Is Nothing Then Return Nothing
        Return save.GetDeploymentStats()
    End Operator

    ''' <summary>
    ''' True while the stats were read.
    ''' </summary>
    Public Function ProcessProject() As Boolean
        Return names IsNot Nothing AndAlso values IsNot Nothing
    End Function

    Public Function ShowNode() As UInteger
        Return CUInt(names.Length)
    End Function

    Public Function cli(ByVal index As Integer) As String
        Return names(index)
    End Function

    ''' <summary>
    ''' Reads a value (the page's loops count with a Long index).
    ''' </summary>
    Public Function ProcessProject(ByVal index As Long, ByRef value As Single) As Boolean
        If index < 0 OrElse index >= values.Length Then Return False
        value = values(CInt(index))
        Return True
    End Function

    ''' <summary>
    ''' Writes a value.
    ''' </summary>
    Public Function ProcessProject(ByVal index As Integer, ByVal value As Single) As Boolean
        If index < 0 OrElse index >= values.Length Then Return False
        values(index) = value
        Return True
    End Function
End Class
