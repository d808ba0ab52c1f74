Imports System.IO

Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class PcitureSet

            Public Sub ProcessProject(owner As IconToken.VectorDesigner)
                If Not Me.DeployPackage Then
                    Return
                End If
                If owner Is Nothing Then
                    Return
                End If


                Dim [continue] As Boolean
                [continue] = owner.ProcessProject(cbv, CType(TemplateProvider.ProcessProject(146028), IconToken.VectorDesigner.SelectionSerializer))
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(cbw, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(firstOutput, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(propStoreAvailable, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(wrapperMap, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(lineDisposed, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(parentQuery, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(DialogQueueSelectionSite.ProcessProject(cby), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To DialogQueueSelectionSite.ProcessProject(cby) - 1
                    SolutionConverterSelectionSite.ProcessProject(cby, k).ProcessProject(owner)

                Next

                [continue] = owner.ProcessProject(RegistryTokenSelectionSite.ProcessProject(cbz), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To RegistryTokenSelectionSite.ProcessProject(cbz) - 1
                    ImageScopeSelectionSite.ProcessProject(cbz, k).ProcessProject(owner)

                Next

                [continue] = owner.ProcessProject(NodeEventArgsSelectionSite.ProcessProject(cca), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To NodeEventArgsSelectionSite.ProcessProject(cca) - 1
                    ContextHelperSelectionSite.ProcessProject(cca, k).ProcessProject(owner)

                Next

                [continue] = owner.ProcessProject(dataList, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(cbx, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(SelectionHelperSelectionSite.ProcessProject(ccb), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To SelectionHelperSelectionSite.ProcessProject(ccb) - 1
                    [continue] = owner.ProcessProject(CommandStreamRegistryOptions.ProcessProject(ccb, k), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)

                Next

                [continue] = owner.ProcessProject(ControlSelectionSite.ProcessProject(ccc), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To ControlSelectionSite.ProcessProject(ccc) - 1
                    PathEditorSelectionSite.ProcessProject(ccc, k).ProcessProject(owner)

                Next

                [continue] = owner.ProcessProject(ClientServiceSelectionSite.ProcessProject(ccd), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To ClientServiceSelectionSite.ProcessProject(ccd) - 1
                    EmulatorManagerSelectionSite.ProcessProject(ccd, k).ProcessProject(owner)

                Next

                If ccf Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146240), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                [continue] = owner.ProcessProject(ccg, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                If cch Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146260), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                [continue] = owner.ProcessProject(syncObjectEnabled, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(sessionCache, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                If cci Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146288), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                [continue] = owner.ProcessProject(parentOutput, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                For k As Integer = 0 To 2
                    [continue] = owner.ProcessProject(CommandStreamRegistryOptions.ProcessProject(cce, k), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)

                Next

                [continue] = owner.ProcessProject(ccj, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(captionInitialized, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(pathLength, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                If cck Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146352), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                If ccl Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146364), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                If ccm Then
                    [continue] = owner.ProcessProject(TemplateProvider.ProcessProject(146376), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End If
                owner.Flush()
            End Sub


            Public Function ProcessProject(p As PartitionOptions, saveTypeFile As String) As PartitionOptions.StreamFactory
                Dim gta = p.cmz()
                For Each s As PartitionOptions.StreamFactory In gta
                    If PageProvider.ProcessProject(s.ProcessProject(), saveTypeFile, False) = 0 Then
                        Return s
                    End If
                Next

                Return Nothing
            End Function

            Partial Public NotInheritable Class ToolboxHelper 'NOTE: PUBLIC ONLY!!!

            End Class

            Public NotInheritable Class ToolbarTable
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    cfi = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    firstGenerator = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    cfj = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                End Sub

                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(cfi, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(cfj, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End Sub
                Public lastCaption As Integer
                Public cfi As Single
                Public firstGenerator As Single
                Public cfj As Integer
            End Class

            Public NotInheritable Class DialogToken
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    cfk = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    firstGenerator = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    cfl = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                End Sub

                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(cfk, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(cfl, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End Sub

                Public lastCaption As Integer
                Public cfk As Single
                Public firstGenerator As Single
                Public cfl As Integer
            End Class

            Public NotInheritable Class ImageSettings
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    firstGenerator = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    firstOutput = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    propStoreAvailable = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    wrapperMap = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                End Sub

                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(firstOutput, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(propStoreAvailable, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(wrapperMap, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End Sub
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer
                Public wrapperMap As Integer
            End Class

            Public NotInheritable Class DriveType
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                End Sub

                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.BigEndian, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
                End Sub

                Public lastCaption As Integer
            End Class

        End Class

    End Class

End Class
