Partial Public NotInheritable Class Emulator

    ''' <summary>
    ''' True once LoadSave has read every section of the save.
    ''' </summary>
    Public Function SearchPage() As Boolean
        Return awo
    End Function

    ''' <summary>
    ''' The partition table of the save (the horses, camp and activities pages).
    ''' </summary>
    Public ReadOnly Property Partitions As PartitionOptions
        Get
            Return axh
        End Get
    End Property

    Public Function GetDomainFactory() As DomainFactory
        Return awr
    End Function

    Public Function GetPageInvoker() As PageInvoker
        Return aws
    End Function

    Public Function GetSelectionLoader() As SelectionLoader
        Return awt
    End Function

    Public Function GetConfigInvoker() As ConfigInvoker
        Return awu
    End Function

    Public Function GetActivatorToken() As ActivatorToken
        Return awv
    End Function

    Public Function GetStoreContext() As StoreContext
        Return awx
    End Function

    Public Function GetDeviceLoader() As DeviceLoader
        Return awy
    End Function

    ''' <summary>
    ''' The statistics of an RDR1 save. This save model holds no such section, so there is none.
    ''' </summary>
    Public Function GetDeploymentStats() As DeploymentStats
        Return Nothing
    End Function

    ''' <summary>
    ''' The compendium of the save over the records of the StreamDictionary section, named through
    ''' the id/name table LoadSave reads; Nothing when the save has no records.
    ''' </summary>
    Public ReadOnly Property Compendium As CompendiumTable
        Get
            If axe Is Nothing OrElse axe.Contexts.Count = 0 Then Return Nothing
            Return New CompendiumTable(axe.Contexts, awq)
        End Get
    End Property

    Public NotInheritable Class CompendiumTable
        ''' <summary>
        ''' Entry pictures by entry name; the save holds none.
        ''' </summary>
        Public Data As Dictionary(Of String, Image)
        Private ReadOnly entries As List(Of CompendiumEntry)

        Public Sub New(ByVal contexts As List(Of StreamDictionary.DriveQueue.EmulatorContext), ByVal names As Dictionary(Of ULong, String))
            entries = New List(Of CompendiumEntry)()
            For Each context As StreamDictionary.DriveQueue.EmulatorContext In contexts
                Dim name As String = Nothing
                If Not names.TryGetValue(context.cpd(), name) Then name = context.cpd().ToString("X8")
                ' The table of each entry's parts and codes is not in the files: a record read from
                ' the save is handed empty ones (no parts) instead of none, which its progress reads.
                context.ProcessProject("", "")
                entries.Add(New CompendiumEntry(name, context))
            Next
        End Sub

        Public Function GetEntries() As IEnumerable(Of CompendiumEntry)
            Return entries
        End Function

        ''' <summary>
        ''' The entries of one tree tab: those whose record lists the tab's key among its parts.
        ''' </summary>
        Public Function GetEntries(ByVal tabName As String) As IEnumerable(Of CompendiumEntry)
            Return entries.Where(Function(entry) Enumerable.Range(0, entry.Context.DeployPackage()).Any(Function(index) entry.Context.ProcessProject(index) = tabName))
        End Function

        Public Function GetNames() As IEnumerable(Of String)
            Return entries.Select(Function(entry) entry.Name)
        End Function

        ''' <summary>
        ''' Sets (or clears) every part of every entry that its progress counts.
        ''' </summary>
        Public Sub ApplyAll(ByVal value As Boolean)
            For Each entry As CompendiumEntry In entries
                entry.Context.PrimaryValue = CByte(If(value, 1, 0))
                entry.Context.SecondaryValue = CByte(If(value, 1, 0))
                entry.Context.StoredCount = CUInt(If(value, 1, 0))
                entry.Context.IsFlagSet = value
            Next
        End Sub
    End Class

    Partial Public NotInheritable Class StreamDictionary
        Public ReadOnly Contexts As New List(Of DriveQueue.EmulatorContext)()
    End Class

    Partial Public NotInheritable Class DomainFactory
        Public bub As New List(Of IconEditor)()
        Partial Public NotInheritable Class IconEditor
            Private name As String
            ''' <summary>
            ''' The entry's name.
            ''' </summary>
            Public Function ProcessProject() As String
                Return name
            End Function
        End Class
    End Class

    Partial Public NotInheritable Class PageInvoker
        Public buf, bug, buh, bui As Boolean
        Public parentQuery, dataList, lineDisposed, syncObjectEnabled, firstOutput, wrapperMap, propStoreAvailable, firstGenerator As Integer
        Public buj As New List(Of Integer)()
        Public buk As New List(Of MethodInfo)()
        Public bul As New List(Of EmulatorEditor)()
        Public bum As New List(Of TemplateToken)()
        Public bun As New List(Of Line)()
    End Class

    Partial Public NotInheritable Class SelectionLoader
        Public buu, but, buv, buw As Boolean
        Public firstGenerator, bux, bva, buy, buz As Integer
        Public bur As New List(Of Integer)()
        Public dataList As New List(Of Integer)()
        Public parentQuery As New List(Of Integer)()
        Public wrapperMap As New List(Of Integer)()
        Public firstOutput As New List(Of Integer)()
        Public bus As New List(Of Integer)()
        Public propStoreAvailable As New List(Of Integer)()
        Public lineDisposed As New List(Of Integer)()
        Public bup As New List(Of ContextToken)()
        Public buq As New List(Of Path)()
    End Class

    Partial Public NotInheritable Class ConfigInvoker
        Public bve As Integer
        Public bvc As New List(Of DirectoryResolver)()
        Public firstGenerator As New List(Of Integer)()
        Public bvd As New List(Of Integer)()
    End Class

    Partial Public NotInheritable Class ActivatorToken
        Public bvg As New List(Of DatabaseService)()
    End Class

    Partial Public NotInheritable Class DeviceLoader
        Partial Public NotInheritable Class IconType
            Public firstOutput, propStoreAvailable, wrapperMap As Integer
        End Class
        Partial Public NotInheritable Class ContextManager
            Public lastCaption As Integer
            Public cdr, firstGenerator, firstOutput As Single
        End Class
        Partial Public NotInheritable Class ReferenceFactory
            Public cdp As Boolean
            Public firstGenerator, lastCaption, firstOutput As Integer
        End Class
    End Class

    Partial Public NotInheritable Class TemplateContext
        Partial Public NotInheritable Class StoreLoader
            ''' <summary>
            ''' The stat's value.
            ''' </summary>
            Public bxf As Single
            ''' <summary>
            ''' The stat's kind; None leaves the stat off the page.
            ''' </summary>
            Public bxg As StatKind
            Public bxh As Owners
            ''' <summary>
            ''' The stat's record; Nothing leaves the stat off the page.
            ''' </summary>
            Public bxi As Object

            ''' <summary>
            ''' The stat's record as text (the page's name column).
            ''' </summary>
            Public Function coo() As String
                Return Convert.ToString(bxi)
            End Function

            ''' <summary>
            ''' The stored value.
            ''' </summary>
            Public Function ProcessProject() As Single
                Return bxf
            End Function

            Public Enum StatKind
                None = 0
            End Enum
        End Class
    End Class

    Partial Public NotInheritable Class PartitionConverter

        ''' <summary>
        ''' The stats of the save's TemplateContext, by stat type.
        ''' </summary>
        Public Function bps() As Dictionary(Of TemplateContext.StoreLoader.Types, Dictionary(Of ULong, TemplateContext.StoreLoader))
            Return rootContainer.axa.bps
        End Function

        ''' <summary>
        ''' Seven Int32 fields and a flag (1 or 0), each value followed by its separator.
        ''' </summary>
        Public NotInheritable Class ActivitySite
            Public lastCaption, firstGenerator, firstOutput, propStoreAvailable, wrapperMap, lineDisposed, parentQuery As Integer
            Public cat As Boolean
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                lastCaption = ReadValue(reader) : firstGenerator = ReadValue(reader) : firstOutput = ReadValue(reader) : propStoreAvailable = ReadValue(reader)
                wrapperMap = ReadValue(reader) : lineDisposed = ReadValue(reader) : parentQuery = ReadValue(reader) : cat = ReadValue(reader) <> 0
            End Sub
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                For Each value As Integer In {lastCaption, firstGenerator, firstOutput, propStoreAvailable, wrapperMap, lineDisposed, parentQuery, If(cat, 1, 0)}
                    WriteInt32(writer, value)
                Next
            End Sub
        End Class

        ''' <summary>
        ''' Two Int32 fields, each followed by its separator.
        ''' </summary>
        Public NotInheritable Class TextFileContext
            Public lastCaption, firstGenerator As Integer
            Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                lastCaption = ReadValue(reader) : firstGenerator = ReadValue(reader)
            End Sub
            Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                WriteInt32(writer, lastCaption) : WriteInt32(writer, firstGenerator)
            End Sub
        End Class

        Partial Public NotInheritable Class PackageTable
            ''' <summary>
            ''' The stat records, in their order in the entry.
            ''' </summary>
            Public ReadOnly Property Entries As List(Of BookmarkOptions)
                Get
                    Return lastCaption
                End Get
            End Property
            Partial Public NotInheritable Class BookmarkOptions
                ''' <summary>
                ''' The stat's value: the record's first field.
                ''' </summary>
                Public Property Value As Integer
                    Get
                        Return lastCaption
                    End Get
                    Set(ByVal value As Integer)
                        lastCaption = value
                    End Set
                End Property
            End Class
        End Class

        Partial Public NotInheritable Class DriveDesigner
            ''' <summary>
            ''' Five Int32 fields, each followed by its separator.
            ''' </summary>
            Public NotInheritable Class DiskSerializer
                Public lastCaption, firstGenerator, firstOutput, propStoreAvailable, wrapperMap As Integer
                Public Sub New(ByVal reader As IconToken.DirectoryFactory)
                    lastCaption = ReadValue(reader) : firstGenerator = ReadValue(reader) : firstOutput = ReadValue(reader) : propStoreAvailable = ReadValue(reader) : wrapperMap = ReadValue(reader)
                End Sub
                Public Sub ProcessProject(ByVal writer As IconToken.VectorDesigner)
                    For Each value As Integer In {lastCaption, firstGenerator, firstOutput, propStoreAvailable, wrapperMap}
                        WriteInt32(writer, value)
                    Next
                End Sub
            End Class
        End Class
    End Class

End Class
