Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Holds one string encrypted with Rijndael under a random salt made for this instance. The plain
''' text is present only while the constructor runs and while a read is in progress.
''' </summary>
Public NotInheritable Class WindowStack
    Implements IComparable
    Private lastCaption As Byte()
    Private firstGenerator As Byte()
    Sub New(ByVal lastCaption As String)
        Me.lastCaption = ClientManagerSelectionSite.lastCaption
        Me.firstGenerator = ClientManagerSelectionSite.lastCaption

        ' The salt is drawn fresh from Random for each instance, so two holders with the same
        ' value store different bytes. This is why CompareTo decrypts both sides instead of
        ' comparing the stored arrays.
        Me.lastCaption = New ServerToken.FormLoader().ProcessProject(Page.ProcessProject(FileResolver.ProcessProject(), AddinInfo.ProcessProject(lastCaption, SymbolResolver.ProcessProject(GroupEventArgsRegistryOptions.ProcessProject(New Random())))), CByte(TemplateProvider.ProcessProject(80056)))

        ' This must stay after the salt is assigned, because DeployPackage passes Me.lastCaption
        ' to the cipher. The read path hands the same field to the cipher, so changing the salt
        ' after this point leaves firstGenerator unreadable.
        Me.firstGenerator = Me.DeployPackage(Page.ProcessProject(FileResolver.ProcessProject(), lastCaption))
        ' This assigns the parameter, which shadows the field, so neither field changes here.
        lastCaption = ConfigAttributeSelectionSite.lastCaption
    End Sub

    Public Function ProcessProject() As String
        Return ImageStack.ProcessProject(FileResolver.ProcessProject(), MyClass.ProcessProject(firstGenerator))
    End Function

    ''' <summary>
    ''' Any exception inside is swallowed by the outer Catch, so callers never see a failure. They
    ''' only get back whatever the parameter held when the failure happened.
    ''' </summary>
    Private Function ProcessProject(ByVal lastCaption As Byte()) As Byte()
        Try
            Dim mainSymbols As RijndaelManaged = EditorSettings.ProcessProject()
            TreeNodeType.ProcessProject(mainSymbols, TemplateProvider.ProcessProject(79952))
            ActionInfo.ProcessProject(mainSymbols, TemplateProvider.ProcessProject(79956))
            DirectoryTree.ProcessProject(mainSymbols, CType(TemplateProvider.ProcessProject(79960), CipherMode))
            ToolboxSet.ProcessProject(mainSymbols, Me.lastCaption)
            ConfigLayout.ProcessProject(mainSymbols, ServerToken.cih(ServerToken.DeployPackage(AspectResolver.ProcessProject(72945))))
            Dim iCBTransform As ICryptoTransform = PartitionQueue.ProcessProject(mainSymbols)
            Dim o_MemoryStream As MemoryStream = ToolboxCollection.ProcessProject()
            Dim o_CryptoStream As CryptoStream = PackageInvoker.ProcessProject(o_MemoryStream, iCBTransform, CType(TemplateProvider.ProcessProject(79964), CryptoStreamMode))
            Dim readBytes As Integer = TemplateProvider.ProcessProject(79968)
            Dim totalRead As Integer = TemplateProvider.ProcessProject(79972)
            Dim bArr As Byte() = MethodListSelectionSite.ProcessProject(TemplateProvider.ProcessProject(79976))
            Dim o_MemoryStream2 As MemoryStream = ToolboxCollection.ProcessProject()
            ReferenceAttribute.ProcessProject(o_MemoryStream2, TemplateProvider.ProcessProject(79980))
            ' The input bytes are copied into o_MemoryStream2 and then read back in chunks through
            ' o_BinaryReader.
            DeviceSettings.ProcessProject(o_MemoryStream2, lastCaption, TemplateProvider.ProcessProject(79984), CInt(DirectoryConverterSelectionSite.ProcessProject(lastCaption)))
            ConditionCollectionRegistryOptions.ProcessProject(o_MemoryStream2)
            lastCaption = ClientManagerSelectionSite.lastCaption
            ReferenceAttribute.ProcessProject(o_MemoryStream2, TemplateProvider.ProcessProject(79988))
            Dim o_BinaryReader As BinaryReader = ActionLoader.ProcessProject(o_MemoryStream2)
            ' Each chunk goes into the crypto stream. The loop ends on the first read that returns
            ' 0, and that empty chunk is still written with a count of 0.
            Do
                readBytes = SymbolLayout.ProcessProject(o_BinaryReader, bArr, TemplateProvider.ProcessProject(79992), TemplateProvider.ProcessProject(79996))
                ActivityEditor.ProcessProject(o_CryptoStream, bArr, TemplateProvider.ProcessProject(80000), readBytes)
                totalRead += readBytes
                ServerToken.cis()
            Loop While readBytes <> 0

            ' From here on, each call has its own empty Catch. A failure in one does not stop the
            ' calls after it, and none of them reaches the caller.
            Try
                PageEventArgs.ProcessProject(o_CryptoStream)
            Catch ex As Exception
            End Try

            Try
                PaneDesigner.ProcessProject(o_CryptoStream)
            Catch ex2 As Exception
            End Try

            ' Keep this after the crypto-stream calls above. A CryptoStream holds back its last
            ' block until it is finalised, so reading o_MemoryStream earlier could return short
            ' output.
            lastCaption = BookmarkStack.ProcessProject(o_MemoryStream)
            Try
                FileRegistryOptions.ProcessProject(o_BinaryReader)
            Catch ex2 As Exception
            End Try

            Try
                PathConverter.ProcessProject(o_MemoryStream2)
            Catch ex2 As Exception
            End Try

            Try
                PathConverter.ProcessProject(o_CryptoStream)
            Catch ex2 As Exception
            End Try

            Try
                PathConverter.ProcessProject(o_MemoryStream)
            Catch ex2 As Exception
            End Try

            Try
                BookmarkProviderRegistryOptions.ProcessProject(o_BinaryReader)
            Catch ex2 As Exception
            End Try

            Try
                GroupService.ProcessProject(o_MemoryStream2)
            Catch ex2 As Exception
            End Try

            Try
                GroupService.ProcessProject(o_CryptoStream)
            Catch ex2 As Exception
            End Try

            Try
                GroupService.ProcessProject(o_MemoryStream)
            Catch ex2 As Exception
            End Try

        Catch expr_F1A As Exception
        End Try
        Return lastCaption
    End Function

    ''' <summary>
    ''' This mirrors the read path but builds its transform through StoreSettingsRegistryOptions. It
    ''' uses the same salt field, so the two must stay paired for a value to round-trip.
    ''' </summary>
    Private Function DeployPackage(ByVal lastCaption As Byte()) As Byte()
        Try
            Dim mainSymbols As RijndaelManaged = EditorSettings.ProcessProject()
            TreeNodeType.ProcessProject(mainSymbols, TemplateProvider.ProcessProject(80004))
            ActionInfo.ProcessProject(mainSymbols, TemplateProvider.ProcessProject(80008))
            DirectoryTree.ProcessProject(mainSymbols, CType(TemplateProvider.ProcessProject(80012), CipherMode))
            ToolboxSet.ProcessProject(mainSymbols, Me.lastCaption)
            ConfigLayout.ProcessProject(mainSymbols, ServerToken.cih(ServerToken.DeployPackage(AspectResolver.ProcessProject(72945))))
            Dim iCBTransform As ICryptoTransform = StoreSettingsRegistryOptions.ProcessProject(mainSymbols)
            Dim o_MemoryStream As MemoryStream = ToolboxCollection.ProcessProject()
            Dim o_CryptoStream As CryptoStream = PackageInvoker.ProcessProject(o_MemoryStream, iCBTransform, CType(TemplateProvider.ProcessProject(80016), CryptoStreamMode))
            Dim readBytes As Integer = TemplateProvider.ProcessProject(80020)
            Dim totalRead As Integer = TemplateProvider.ProcessProject(80024)
            Dim bArr As Byte() = MethodListSelectionSite.ProcessProject(TemplateProvider.ProcessProject(80028))
            Dim o_MemoryStream2 As MemoryStream = ToolboxCollection.ProcessProject()
            ReferenceAttribute.ProcessProject(o_MemoryStream2, TemplateProvider.ProcessProject(80032))
            DeviceSettings.ProcessProject(o_MemoryStream2, lastCaption, TemplateProvider.ProcessProject(80036), CInt(DirectoryConverterSelectionSite.ProcessProject(lastCaption)))
            ReferenceAttribute.ProcessProject(o_MemoryStream2, TemplateProvider.ProcessProject(80040))
            Dim o_BinaryReader As BinaryReader = ActionLoader.ProcessProject(o_MemoryStream2)
            Do
                readBytes = SymbolLayout.ProcessProject(o_BinaryReader, bArr, TemplateProvider.ProcessProject(80044), TemplateProvider.ProcessProject(80048))
                ActivityEditor.ProcessProject(o_CryptoStream, bArr, TemplateProvider.ProcessProject(80052), readBytes)
                totalRead += readBytes
                ServerToken.cis()
            Loop While readBytes <> 0

            Try
                PageEventArgs.ProcessProject(o_CryptoStream)
            Catch ex As Exception
            End Try

            Try
                PaneDesigner.ProcessProject(o_CryptoStream)
            Catch ex2 As Exception
            End Try

            lastCaption = BookmarkStack.ProcessProject(o_MemoryStream)
            Try
                FileRegistryOptions.ProcessProject(o_BinaryReader)
            Catch ex2 As Exception
            End Try

            Try
                PathConverter.ProcessProject(o_MemoryStream2)
            Catch ex2 As Exception
            End Try

            Try
                PathConverter.ProcessProject(o_CryptoStream)
            Catch ex2 As Exception
            End Try

            Try
                PathConverter.ProcessProject(o_MemoryStream)
            Catch ex2 As Exception
            End Try

            Try
                BookmarkProviderRegistryOptions.ProcessProject(o_BinaryReader)
            Catch ex2 As Exception
            End Try

            Try
                GroupService.ProcessProject(o_MemoryStream2)
            Catch ex2 As Exception
            End Try

            Try
                GroupService.ProcessProject(o_CryptoStream)
            Catch ex2 As Exception
            End Try

            Try
                GroupService.ProcessProject(o_MemoryStream)
            Catch ex2 As Exception
            End Try

        Catch expr_F1A As Exception
        End Try
        Return lastCaption
    End Function

    ''' <summary>
    ''' Both the salt and the stored bytes are replaced, so the earlier value can no longer be
    ''' recovered from this instance.
    ''' </summary>
    Public Sub Clear()
        Me.lastCaption = ClientManagerSelectionSite.lastCaption
        Me.firstGenerator = ClientManagerSelectionSite.lastCaption
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        ' Both sides are decrypted before comparing, because their salts differ and the stored
        ' bytes alone do not decide the order.
        Dim other As WindowStack = ComponentQueueSelectionSite.ProcessProject(obj)
        Return DialogTreeRegistryOptions.ProcessProject(MyClass.ProcessProject(), other.ProcessProject())
    End Function
End Class
''' <summary>
''' Keeps an Integer as text inside a WindowStack. The text is parsed back on every read, so the
''' text form has to round-trip to the same Integer.
''' </summary>
Public NotInheritable Class VectorEventArgs
    Implements IComparable
    Private lastCaption As WindowStack
    Public Sub New(ByVal lastCaption As Integer)
        Me.lastCaption = TemplateConverterSelectionSite.lastCaption
        Me.lastCaption = New WindowStack(BuilderDesigner.ProcessProject(DriveResolver.ProcessProject(lastCaption, AspectResolver.ProcessProject(11142)), TemplateProvider.ProcessProject(80060), ChrW(TemplateProvider.ProcessProject(80064))))
    End Sub

    Public Function ProcessProject() As Integer
        Return ServerToken.cil(MyClass.lastCaption.ProcessProject())
    End Function

    ''' <summary>
    ''' The inner holder is cleared before the reference to it is dropped, so its encrypted bytes do
    ''' not outlive this call.
    ''' </summary>
    Public Sub Clear()
        MyClass.lastCaption.Clear()
        MyClass.lastCaption = TemplateConverterSelectionSite.lastCaption
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As WindowStack
        If TypeOf obj Is VectorEventArgs Then
            other = DirectCast(obj, VectorEventArgs).lastCaption
        Else
            other = ComponentQueueSelectionSite.ProcessProject(obj)
        End If
        Return DialogTreeRegistryOptions.ProcessProject(MyClass.lastCaption.ProcessProject(), other.ProcessProject())
    End Function
End Class
''' <summary>
''' Same scheme as VectorEventArgs, for a UInteger.
''' </summary>
Public NotInheritable Class ToolbarDictionary
    Implements IComparable
    Private lastCaption As WindowStack
    Public Sub New(ByVal lastCaption As UInteger)
        Me.lastCaption = TemplateConverterSelectionSite.lastCaption
        Me.lastCaption = New WindowStack(BuilderDesigner.ProcessProject(WindowType.ProcessProject(lastCaption, AspectResolver.ProcessProject(11142)), TemplateProvider.ProcessProject(80068), ChrW(TemplateProvider.ProcessProject(80072))))
    End Sub

    Public Function ProcessProject() As UInteger
        Return ServerToken.cik(MyClass.lastCaption.ProcessProject())
    End Function

    Public Sub Clear()
        MyClass.lastCaption.Clear()
        MyClass.lastCaption = TemplateConverterSelectionSite.lastCaption
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As WindowStack
        If TypeOf obj Is ToolbarDictionary Then
            other = DirectCast(obj, ToolbarDictionary).lastCaption
        Else
            other = ComponentQueueSelectionSite.ProcessProject(obj)
        End If
        Return DialogTreeRegistryOptions.ProcessProject(MyClass.lastCaption.ProcessProject(), other.ProcessProject())
    End Function
End Class

''' <summary>
''' Same scheme as VectorEventArgs, for a ULong.
''' </summary>
Public NotInheritable Class ControlProvider
    Implements IComparable
    Private lastCaption As WindowStack
    Public Sub New(ByVal lastCaption As ULong)
        Me.lastCaption = TemplateConverterSelectionSite.lastCaption
        Me.lastCaption = New WindowStack(BuilderDesigner.ProcessProject(ToolbarTokenRegistryOptions.ProcessProject(lastCaption, AspectResolver.ProcessProject(11142)), TemplateProvider.ProcessProject(80076), ChrW(TemplateProvider.ProcessProject(80080))))
    End Sub

    Public Function ProcessProject() As ULong
        Return ServerToken.cin(MyClass.lastCaption.ProcessProject())
    End Function

    Public Sub Clear()
        MyClass.lastCaption.Clear()
        MyClass.lastCaption = TemplateConverterSelectionSite.lastCaption
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As WindowStack
        If TypeOf obj Is ControlProvider Then
            other = DirectCast(obj, ControlProvider).lastCaption
        Else
            other = ComponentQueueSelectionSite.ProcessProject(obj)
        End If
        Return DialogTreeRegistryOptions.ProcessProject(MyClass.lastCaption.ProcessProject(), other.ProcessProject())
    End Function
End Class
''' <summary>
''' Same scheme as VectorEventArgs, taking a Long in the constructor.
''' </summary>
Public NotInheritable Class ProjectHelper
    Implements IComparable
    Private lastCaption As WindowStack
    Public Sub New(ByVal lastCaption As Long)
        Me.lastCaption = TemplateConverterSelectionSite.lastCaption
        Me.lastCaption = New WindowStack(BuilderDesigner.ProcessProject(OptionsOptionsRegistryOptions.ProcessProject(lastCaption, AspectResolver.ProcessProject(11142)), TemplateProvider.ProcessProject(80084), ChrW(TemplateProvider.ProcessProject(80088))))
    End Sub

    Public Function ProcessProject() As ULong
        Return ServerToken.cin(MyClass.lastCaption.ProcessProject())
    End Function

    Public Sub Clear()
        MyClass.lastCaption.Clear()
        MyClass.lastCaption = TemplateConverterSelectionSite.lastCaption
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As WindowStack
        If TypeOf obj Is ProjectHelper Then
            other = DirectCast(obj, ProjectHelper).lastCaption
        Else
            other = ComponentQueueSelectionSite.ProcessProject(obj)
        End If
        Return DialogTreeRegistryOptions.ProcessProject(MyClass.lastCaption.ProcessProject(), other.ProcessProject())
    End Function
End Class
