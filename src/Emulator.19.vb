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
                [continue] = owner.ProcessProject(cbv, IconToken.VectorDesigner.SelectionSerializer.ConfigDataStoreFactory)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.PageSet2, IconToken.VectorDesigner.SelectionSerializer.WorkQueue2)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.TemplateProcessor3, IconToken.VectorDesigner.SelectionSerializer.FormSet3)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.DataStore4, IconToken.VectorDesigner.SelectionSerializer.PageProcessor4)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.DialogServerWorker5, IconToken.VectorDesigner.SelectionSerializer.LanguageServer5)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HeaderSet1, IconToken.VectorDesigner.SelectionSerializer.HeaderOptions1)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HeaderSet2, IconToken.VectorDesigner.SelectionSerializer.HeaderOptions2)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HeaderSet3, IconToken.VectorDesigner.SelectionSerializer.HeaderOptions3)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HeaderSet4, IconToken.VectorDesigner.SelectionSerializer.HeaderOptions4)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HeaderSet5, IconToken.VectorDesigner.SelectionSerializer.HeaderOptions5)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HeaderSet6, IconToken.VectorDesigner.SelectionSerializer.HeaderOptions6)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HeaderSet7, IconToken.VectorDesigner.SelectionSerializer.HeaderOptions7)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HeaderSet8, IconToken.VectorDesigner.SelectionSerializer.HeaderOptions8)
                [continue] = owner.ProcessProject(cbw, IconToken.VectorDesigner.SelectionSerializer.PropertyStoreFactory6)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.DirectoryFile7, IconToken.VectorDesigner.SelectionSerializer.DocumentWorker7)
                [continue] = owner.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.GeneratorSite7)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ConversationSelectionSite8, IconToken.VectorDesigner.SelectionSerializer.CommandProcessor8)
                [continue] = owner.ProcessProject(firstOutput, IconToken.VectorDesigner.SelectionSerializer.DataManager9)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.DialogSet9, IconToken.VectorDesigner.SelectionSerializer.UpdateCaption10)
                [continue] = owner.ProcessProject(propStoreAvailable, IconToken.VectorDesigner.SelectionSerializer.PropStoreSite10)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.PropStoreSet10, IconToken.VectorDesigner.SelectionSerializer.PropStoreOptions10)
                [continue] = owner.ProcessProject(wrapperMap, IconToken.VectorDesigner.SelectionSerializer.WrapperSite10)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.WrapperSet10, IconToken.VectorDesigner.SelectionSerializer.WrapperOptions10)
                [continue] = owner.ProcessProject(lineDisposed, IconToken.VectorDesigner.SelectionSerializer.DataOptions11)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.AnswerEventArgs11, IconToken.VectorDesigner.SelectionSerializer.AnswerStreamRegistry11)
                [continue] = owner.ProcessProject(parentQuery, IconToken.VectorDesigner.SelectionSerializer.SessionHelper12)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.AnswerSelectionSite12, IconToken.VectorDesigner.SelectionSerializer.SelectionCollection13)
                [continue] = owner.ProcessProject(DialogQueueSelectionSite.ProcessProject(cby), IconToken.VectorDesigner.SelectionSerializer.LineCollection14)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ContextHelperSelectionSite14, IconToken.VectorDesigner.SelectionSerializer.PropertyOptionsSelectionSite14)
                For k As Integer = 0 To DialogQueueSelectionSite.ProcessProject(cby) - 1
                    SolutionConverterSelectionSite.ProcessProject(cby, k).ProcessProject(owner)

                Next

                [continue] = owner.ProcessProject(RegistryTokenSelectionSite.ProcessProject(cbz), IconToken.VectorDesigner.SelectionSerializer.SelectionSite15)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.SourceCollection16, IconToken.VectorDesigner.SelectionSerializer.SourceDictionary16)
                For k As Integer = 0 To RegistryTokenSelectionSite.ProcessProject(cbz) - 1
                    ImageScopeSelectionSite.ProcessProject(cbz, k).ProcessProject(owner)

                Next

                [continue] = owner.ProcessProject(NodeEventArgsSelectionSite.ProcessProject(cca), IconToken.VectorDesigner.SelectionSerializer.LanguageTokenCollection17)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.LanguageTokenSelectionSite17, IconToken.VectorDesigner.SelectionSerializer.DctionaryScope17)
                For k As Integer = 0 To NodeEventArgsSelectionSite.ProcessProject(cca) - 1
                    ContextHelperSelectionSite.ProcessProject(cca, k).ProcessProject(owner)

                Next

                [continue] = owner.ProcessProject(dataList, IconToken.VectorDesigner.SelectionSerializer.GetSite18)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CaptionOptionsSelectionSite18, IconToken.VectorDesigner.SelectionSerializer.ControlSelectionSite18)
                [continue] = owner.ProcessProject(cbx, IconToken.VectorDesigner.SelectionSerializer.LockCollection19)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.SelectionHelperSelectionSite19, IconToken.VectorDesigner.SelectionSerializer.Collection20)
                [continue] = owner.ProcessProject(SelectionHelperSelectionSite.ProcessProject(ccb), IconToken.VectorDesigner.SelectionSerializer.ListSite20)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ListSet20, IconToken.VectorDesigner.SelectionSerializer.ListOptions20)
                For k As Integer = 0 To SelectionHelperSelectionSite.ProcessProject(ccb) - 1
                    [continue] = owner.ProcessProject(CommandStreamRegistryOptions.ProcessProject(ccb, k), IconToken.VectorDesigner.SelectionSerializer.WorkSiteScope20)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ControllerSelectionSite21, IconToken.VectorDesigner.SelectionSerializer.ModelSelectionSite20)

                Next

                [continue] = owner.ProcessProject(ControlSelectionSite.ProcessProject(ccc), IconToken.VectorDesigner.SelectionSerializer.DialogOptions21)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.FoldersDisposed21, IconToken.VectorDesigner.SelectionSerializer.MikeEventArgsSelectionSite21)
                For k As Integer = 0 To ControlSelectionSite.ProcessProject(ccc) - 1
                    PathEditorSelectionSite.ProcessProject(ccc, k).ProcessProject(owner)

                Next

                [continue] = owner.ProcessProject(ClientServiceSelectionSite.ProcessProject(ccd), IconToken.VectorDesigner.SelectionSerializer.DataCollection22)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ProviderSelectionSite22, IconToken.VectorDesigner.SelectionSerializer.GlobalCollection22)
                For k As Integer = 0 To ClientServiceSelectionSite.ProcessProject(ccd) - 1
                    EmulatorManagerSelectionSite.ProcessProject(ccd, k).ProcessProject(owner)

                Next

                If ccf Then
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.KeyBackupOptions23, IconToken.VectorDesigner.SelectionSerializer.HistoryOptions23)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CollectionDisposed24, IconToken.VectorDesigner.SelectionSerializer.EventArgsSelectionSite24)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.UserOptions23, IconToken.VectorDesigner.SelectionSerializer.UserFactory23)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.FolderTokenSet24, IconToken.VectorDesigner.SelectionSerializer.TokenSet24)
                End If
                [continue] = owner.ProcessProject(ccg, IconToken.VectorDesigner.SelectionSerializer.ContextSelectionSite24)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CaptionOptions25, IconToken.VectorDesigner.SelectionSerializer.ProcessOptions25)
                If cch Then
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueTrue26, IconToken.VectorDesigner.SelectionSerializer.ValueTrueEnd26)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseTrue26, IconToken.VectorDesigner.SelectionSerializer.CloseTrueEnd26)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueFalse26, IconToken.VectorDesigner.SelectionSerializer.ValueFalseEnd26)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseFalse26, IconToken.VectorDesigner.SelectionSerializer.CloseFalseEnd26)
                End If
                [continue] = owner.ProcessProject(syncObjectEnabled, IconToken.VectorDesigner.SelectionSerializer.SourceCollection25)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HelperSelectionSite25, IconToken.VectorDesigner.SelectionSerializer.SelectionSite26)
                [continue] = owner.ProcessProject(sessionCache, IconToken.VectorDesigner.SelectionSerializer.LockCollection26)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CollectionStoreSelectionSite26, IconToken.VectorDesigner.SelectionSerializer.ServiceFactory26)
                If cci Then
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueTrue28, IconToken.VectorDesigner.SelectionSerializer.ValueTrueEnd28)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseTrue28, IconToken.VectorDesigner.SelectionSerializer.CloseTrueEnd28)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueFalse28, IconToken.VectorDesigner.SelectionSerializer.ValueFalseEnd28)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseFalse28, IconToken.VectorDesigner.SelectionSerializer.CloseFalseEnd28)
                End If
                [continue] = owner.ProcessProject(parentOutput, IconToken.VectorDesigner.SelectionSerializer.ImageCollection27)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.WorkServiceSelectionSite27, IconToken.VectorDesigner.SelectionSerializer.SelectionScope27)
                For k As Integer = 0 To 2
                    [continue] = owner.ProcessProject(CommandStreamRegistryOptions.ProcessProject(cce, k), IconToken.VectorDesigner.SelectionSerializer.ItemSite29)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ItemSet29, IconToken.VectorDesigner.SelectionSerializer.ItemOptions29)

                Next

                [continue] = owner.ProcessProject(ccj, IconToken.VectorDesigner.SelectionSerializer.ValueSite30)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueSet30, IconToken.VectorDesigner.SelectionSerializer.ValueOptions30)
                [continue] = owner.ProcessProject(captionInitialized, IconToken.VectorDesigner.SelectionSerializer.ValueSite31)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueSet31, IconToken.VectorDesigner.SelectionSerializer.ValueOptions31)
                [continue] = owner.ProcessProject(pathLength, IconToken.VectorDesigner.SelectionSerializer.ValueSite32)
                [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueSet32, IconToken.VectorDesigner.SelectionSerializer.ValueOptions32)
                If cck Then
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueTrue33, IconToken.VectorDesigner.SelectionSerializer.ValueTrueEnd33)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseTrue33, IconToken.VectorDesigner.SelectionSerializer.CloseTrueEnd33)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueFalse33, IconToken.VectorDesigner.SelectionSerializer.ValueFalseEnd33)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseFalse33, IconToken.VectorDesigner.SelectionSerializer.CloseFalseEnd33)
                End If
                If ccl Then
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueTrue34, IconToken.VectorDesigner.SelectionSerializer.ValueTrueEnd34)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseTrue34, IconToken.VectorDesigner.SelectionSerializer.CloseTrueEnd34)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueFalse34, IconToken.VectorDesigner.SelectionSerializer.ValueFalseEnd34)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseFalse34, IconToken.VectorDesigner.SelectionSerializer.CloseFalseEnd34)
                End If
                If ccm Then
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueTrue35, IconToken.VectorDesigner.SelectionSerializer.ValueTrueEnd35)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseTrue35, IconToken.VectorDesigner.SelectionSerializer.CloseTrueEnd35)
                Else
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ValueFalse35, IconToken.VectorDesigner.SelectionSerializer.ValueFalseEnd35)
                    [continue] = owner.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.CloseFalse35, IconToken.VectorDesigner.SelectionSerializer.CloseFalseEnd35)
                End If
                owner.DeployPackage()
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
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.caftan)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.capeline)
                    cfi = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.lapel)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.collar)
                    firstGenerator = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.cuffs)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.shirt)
                    cfj = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.spat)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.hat)
                End Sub

                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.BehaviourToken)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ParameterToken, IconToken.VectorDesigner.SelectionSerializer.DirectiveServerWorker)
                    [continue] = tkn.ProcessProject(cfi, IconToken.VectorDesigner.SelectionSerializer.LanguageToken)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.Collection, IconToken.VectorDesigner.SelectionSerializer.Selection)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.MobileToken)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ToolboxHelperSelectionSite, IconToken.VectorDesigner.SelectionSerializer.MultiScope)
                    [continue] = tkn.ProcessProject(cfj, IconToken.VectorDesigner.SelectionSerializer.DialogScope)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.ImageScopeSelectionSite, IconToken.VectorDesigner.SelectionSerializer.SerializerFactory)
                End Sub
                Public lastCaption As Integer
                Public cfi As Single
                Public firstGenerator As Single
                Public cfj As Integer
            End Class

            Public NotInheritable Class DialogToken
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.waterline)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.deck)
                    cfk = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.scuppers)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.paddle)
                    firstGenerator = tkn.clx(IconToken.DirectoryFactory.TreeNodeSite.oars)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.anchor)
                    cfl = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.bow)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.bowsprit)
                End Sub

                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.ServiceCollection)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.PathEditorSelectionSite, IconToken.VectorDesigner.SelectionSerializer.NetworkSelectionSite)
                    [continue] = tkn.ProcessProject(cfk, IconToken.VectorDesigner.SelectionSerializer.LinkEventArgs)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.PropertyEventArgsSelectionSite, IconToken.VectorDesigner.SelectionSerializer.ServerToken)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.PropertyOptions)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.UserServerWorker, IconToken.VectorDesigner.SelectionSerializer.PropIdentifierSet)
                    [continue] = tkn.ProcessProject(cfl, IconToken.VectorDesigner.SelectionSerializer.SerializationSelectionSite)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.PageTokenSet, IconToken.VectorDesigner.SelectionSerializer.SpecificationFactory)
                End Sub

                Public lastCaption As Integer
                Public cfk As Single
                Public firstGenerator As Single
                Public cfl As Integer
            End Class

            Public NotInheritable Class ImageSettings
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.Keel)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.pitch)
                    firstGenerator = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.yawl)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.kayak)
                    firstOutput = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.roll)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.rudder)
                    propStoreAvailable = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.tiller)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.gudgeon)
                    wrapperMap = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.knot)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.keelson)
                End Sub

                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.PageFile)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.MikeServerWorker, IconToken.VectorDesigner.SelectionSerializer.ServerEventArgs)
                    [continue] = tkn.ProcessProject(firstGenerator, IconToken.VectorDesigner.SelectionSerializer.ImageSite)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.PropertyCollection, IconToken.VectorDesigner.SelectionSerializer.LanguageOptions)
                    [continue] = tkn.ProcessProject(firstOutput, IconToken.VectorDesigner.SelectionSerializer.WorkToken)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.MultiSelectionSiteSelectionSite, IconToken.VectorDesigner.SelectionSerializer.MikeSelectionSite)
                    [continue] = tkn.ProcessProject(propStoreAvailable, IconToken.VectorDesigner.SelectionSerializer.PageSite)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.PageSet, IconToken.VectorDesigner.SelectionSerializer.PageOptions)
                    [continue] = tkn.ProcessProject(wrapperMap, IconToken.VectorDesigner.SelectionSerializer.PageWrapperSite)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.PageWrapperSet, IconToken.VectorDesigner.SelectionSerializer.PageWrapperOptions)
                End Sub
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer
                Public wrapperMap As Integer
            End Class

            Public NotInheritable Class DriveType
                Public Sub New(tkn As IconToken.DirectoryFactory)
                    lastCaption = tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.Blackberry)
                    tkn.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.Boysenberry)
                End Sub

                Public Sub ProcessProject(tkn As IconToken.VectorDesigner)
                    Dim [continue] As Boolean
                    [continue] = tkn.ProcessProject(lastCaption, IconToken.VectorDesigner.SelectionSerializer.ConfigStoreOptions)
                    [continue] = tkn.ProcessProject(IconToken.VectorDesigner.SelectionSerializer.HistoryService, IconToken.VectorDesigner.SelectionSerializer.PartitionWorker)
                End Sub

                Public lastCaption As Integer
            End Class

        End Class

    End Class

End Class
