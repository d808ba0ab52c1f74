Partial Public NotInheritable Class Emulator

    ''' <summary>
    ''' The blocks of the opened save; sections reach their block through ProcessProject(index).
    ''' </summary>
    Friend axn As List(Of FileQueue)

    Public Sub New(ByVal save As SaveFile)
        axn = New List(Of FileQueue)(save.Blocks)
        awk = New DialogSet()
        awq = New Dictionary(Of ULong, String)()
    End Sub

    Public Function ProcessProject(ByVal index As Integer) As FileQueue
        Return axn(index)
    End Function

    Public Function ProcessProject() As StoreLayout
        Return axb
    End Function

    Public ReadOnly Property SaveGame As PartitionConverter
        Get
            Return axg
        End Get
    End Property

    Public ReadOnly Property Weapons As MenuLoader
        Get
            Return axi
        End Get
    End Property

    ''' <summary>
    ''' Lets the window update between two sections.
    ''' </summary>
    Private Sub ckl()
        ServerToken.cis()
    End Sub

    ''' <summary>
    ''' Each section that has a writer writes itself back into its entry.
    ''' </summary>
    Public Sub Save()
        axi.cnh()
        axh.ProcessProject()
        aww.Save()
        awx.Save()
    End Sub

    ''' <summary>
    ''' The loading status LoadSave reports through cfu.
    ''' </summary>
    Public NotInheritable Class DialogSet
        Public Property Status As String
        Public Sub cfu(ByVal text As String)
            Status = text
        End Sub
    End Class

    Public NotInheritable Class ContextAttribute
    End Class

    Public NotInheritable Class QueueQueue
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class SymbolType
        Private ReadOnly stack As BitmapStack
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal entries As BitmapStack, ByVal emulator As Emulator)
            stack = entries
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class ReferenceSite
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class ServerDesigner
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class ActivityResolver
        End Class
    End Class

    Public NotInheritable Class DomainEditor
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Public NotInheritable Class BitmapEditor
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class DialogResolver
        End Class
    End Class

    Public NotInheritable Class DomainFactory
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class IconEditor
        End Class
    End Class

    Public NotInheritable Class PageInvoker
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class MethodInfo
        End Class
        Public NotInheritable Class EmulatorEditor
        End Class
        Public NotInheritable Class TemplateToken
        End Class
        Public NotInheritable Class Line
        End Class
    End Class

    Public NotInheritable Class SelectionLoader
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class ContextToken
        End Class
        Public NotInheritable Class Path
            Public NotInheritable Class OptionsList
            End Class
        End Class
    End Class

    Public NotInheritable Class ConfigInvoker
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class DirectoryResolver
        End Class
    End Class

    Public NotInheritable Class ActivatorToken
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
        Public NotInheritable Class DatabaseService
        End Class
    End Class

    Partial Public NotInheritable Class ContextCollection
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Partial Public NotInheritable Class StreamDictionary
        Private ReadOnly owner As Emulator
        Public Sub New(ByVal emulator As Emulator)
            owner = emulator
        End Sub
    End Class

    Partial Public NotInheritable Class TemplateContext
        Public Sub New(ByVal entries As BitmapStack)
            lastCaption = entries
            bpr = New Dictionary(Of ULong, StoreLoader)()
            bps = New Dictionary(Of StoreLoader.Types, Dictionary(Of ULong, StoreLoader))()
            bpt = New Dictionary(Of Integer, List(Of StoreLoader))()
        End Sub

        ''' <summary>
        ''' One stat of the save.
        ''' </summary>
        Public NotInheritable Class StoreLoader
            Public Enum Types
                General
            End Enum
            Public Enum Owners
                All
            End Enum
        End Class
    End Class

    Partial Public NotInheritable Class StoreLayout
        Public Sub New(ByVal entries As BitmapStack, ByVal emulator As Emulator, ByVal player As Players)
            bpk = entries
            bpl = emulator
            lastCaption = player
            bpm = New Dictionary(Of UInteger, Dictionary(Of UShort, SolutionScope))()
            bpn = New Dictionary(Of UInteger, String)()
            firstGenerator = New Dictionary(Of UInteger, String)()
        End Sub

        ''' <summary>
        ''' The name of a player's inventory list: the lower-cased Players name, as ReduceImage
        ''' builds it.
        ''' </summary>
        Private Shared Function cme(ByVal player As Players) As String
            Return [Enum].GetName(GetType(Players), player).ToLower()
        End Function

        ''' <summary>
        ''' The slot records by account, as the partition lookups of PartitionOptions read them.
        ''' </summary>
        Public ReadOnly Property SpNmDctnry As Dictionary(Of UInteger, Dictionary(Of UShort, SolutionScope))
            Get
                Return bpm
            End Get
        End Property
    End Class

    Partial Public NotInheritable Class PathSerializer
        Public Sub New(ByVal emulator As Emulator)
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83031))))
            bvh = emulator
            bvj = New List(Of MethodProvider)()
        End Sub
    End Class

    Partial Public NotInheritable Class DeviceLoader
        Public Sub New(ByVal emulator As Emulator)
            lastCaption = CInt(ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83121))))
            bvo = emulator
            bvp = New List(Of ReferenceFactory)()
            bvq = New List(Of IconType)()
            bvr = New List(Of ContextManager)()
        End Sub
        Public NotInheritable Class ReferenceFactory
        End Class
        Public NotInheritable Class IconType
        End Class
        Public NotInheritable Class ContextManager
        End Class
    End Class

    Partial Public NotInheritable Class PartitionConverter
        Public Sub New(ByVal emulator As Emulator)
            bqj = emulator
        End Sub
        ''' <summary>
        ''' Lets the window update inside the record loops of the nested sections.
        ''' </summary>
        Friend Shared Sub DirectoryWatcherEvent()
            ServerToken.cis()
        End Sub
        Public NotInheritable Class IconOptions
        End Class
        Public NotInheritable Class ActivitySite
        End Class
        Public NotInheritable Class TextFileContext
        End Class
        Public NotInheritable Class ToolbarContext
        End Class
        Partial Public NotInheritable Class DriveDesigner
            Public NotInheritable Class DiskSerializer
            End Class
        End Class
    End Class

End Class
