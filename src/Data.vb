Namespace Data.Client

    ''' <summary>
    ''' The size the changelog window opens with.
    ''' </summary>
    Public NotInheritable Class [Set]
        Public Shared Property Value As Size = New Size(298, 280)
    End Class
End Namespace

Namespace Data.Resource.Application

    Public NotInheritable Class AssemblyInfo

        Public Shared ReadOnly Property VersionFull As String
            Get
                Return My.Application.Info.Version.ToString()
            End Get
        End Property

        Public Shared ReadOnly Property ProductName As String
            Get
                Return My.Application.Info.ProductName
            End Get
        End Property
    End Class
End Namespace

Namespace Data.Resource

    ''' <summary>
    ''' Addresses and the file name of the changelog window. The addresses are hidden and are not
    ''' in this tree, so they are empty and nothing is requested.
    ''' </summary>
    Public NotInheritable Class Constant
        Public Const isVaildNetworkAddressHide As String = ""
        Public Const ProgramVersionsChangesLogAddress As String = ""
        Public Const ProgramVersionsDatabaseAddress As String = ""
        Public Const ProgramVersionsDatabaseName As String = ""
    End Class
End Namespace
