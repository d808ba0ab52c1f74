Partial Public NotInheritable Class Emulator

    ''' <summary>
    ''' One block of a save file: a name and a stack of entries.
    ''' </summary>
    Public NotInheritable Class FileQueue

        Private ReadOnly stack As BitmapStack

        Public Sub New(ByVal name As String, ByVal folder As Boolean, ByVal entries As BitmapStack)
            DisplayName = name
            IsFolder = folder
            stack = entries
        End Sub

        Public ReadOnly Property DisplayName As String

        Public ReadOnly Property IsFolder As Boolean

        Public Function GetStack() As BitmapStack
            Return stack
        End Function

        Public Function ProcessProject() As BitmapStack
            Return GetStack()
        End Function

    End Class

    ''' <summary>
    ''' The entries of a block by id. An entry's name (a hex number, as the section addresses
    ''' are written) gives its id.
    ''' </summary>
    Public NotInheritable Class BitmapStack

        Public ReadOnly Property Entries As New Dictionary(Of Integer, StubFactory)()

        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return Entries.Count > 0
            End Get
        End Property

        Public Function ProcessProject() As Dictionary(Of Integer, StubFactory)
            Return Entries
        End Function

        Public Function ProcessProject(ByVal name As String) As Integer
            Return ServerToken.cil(ServerToken.DeployPackage(name))
        End Function

        ''' <summary>
        ''' The block is written whole from Entries on save, so nothing is kept to rebuild.
        ''' </summary>
        Public Function Rebuild() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Entries are read whole when the file is loaded, so they are always unpacked.
        ''' </summary>
        Public Function Unpack(ByVal force As Boolean) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' One entry: its id and data. ProcessProject(Boolean) reads the data, ProcessProject()
        ''' writes over a copy of it (a temp-file writer holding the data, so cmb gives the
        ''' bytes); bwf takes the finished bytes back.
        ''' </summary>
        Public NotInheritable Class StubFactory

            Private ReadOnly parent As BitmapStack

            Public Sub New(ByVal owner As BitmapStack, ByVal entryId As Integer, ByVal entryData As Byte())
                parent = owner
                Id = entryId
                Data = entryData
            End Sub

            Public ReadOnly Property Id As Integer

            Public Property Data As Byte()

            Public Property bwf As Byte()
                Get
                    Return Data
                End Get
                Set(ByVal value As Byte())
                    Data = value
                End Set
            End Property

            Public Function GetParent() As BitmapStack
                Return parent
            End Function

            Public Function ProcessProject(ByVal asReader As Boolean) As IconToken.DirectoryFactory
                Return New IconToken.DirectoryFactory(Data)
            End Function

            Public Function ProcessProject() As IconToken.VectorDesigner
                ProcessProject = New IconToken.VectorDesigner()
                ProcessProject.WriteBytes(Data)
            End Function

        End Class

    End Class

End Class
