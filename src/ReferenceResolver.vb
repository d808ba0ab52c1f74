Public NotInheritable Class ReferenceResolver
    ''' <summary>
    ''' Checks the player's details, then uploads sessionCache with them. parentOutput is set to
    ''' Nothing only on a matched success reply, and only that path takes the early Return.
    ''' Every other path sets a reason and ends at the final Return.
    ''' </summary>
    Public Shared Function ProcessProject(lastCaption As String, firstGenerator As String, firstOutput As String, propStoreAvailable As String, wrapperMap As String, lineDisposed As String, parentQuery As String, dataList As String, syncObjectEnabled As String, sessionCache As Byte(), ByRef parentOutput As Exception) As Boolean
        ' The checks run in argument order and stop at the first hit, so when several fields
        ' fail only the first is reported. Each field has its own message, so keep arguments
        ' and messages paired if the order changes.
        If TemplateManager.ProcessProject(lastCaption) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(61811)))
        ElseIf TemplateManager.ProcessProject(firstGenerator) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(92027)))
        ElseIf TemplateManager.ProcessProject(firstOutput) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91978)))
        ElseIf TemplateManager.ProcessProject(propStoreAvailable) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91921)))
        ElseIf TemplateManager.ProcessProject(wrapperMap) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91872)))
        ElseIf TemplateManager.ProcessProject(lineDisposed) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91815)))
        ElseIf TemplateManager.ProcessProject(parentQuery) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91766)))
        ElseIf TemplateManager.ProcessProject(dataList) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91725)))
        ElseIf TemplateManager.ProcessProject(syncObjectEnabled) Then
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91668)))
        ElseIf sessionCache IsNot Nothing Then
            ' Reached only when every field passed its check above, so nothing here checks
            ' them again.
            Dim propStore As MultipartForm = AddinFactoryRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91185)))
            EditorCollectionRegistryOptions.ProcessProject(propStore, ServerToken.DeployPackage(AspectResolver.ProcessProject(91331)))
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91396), firstGenerator)
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91407), firstOutput)
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91418), propStoreAvailable)
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91429), wrapperMap)
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91440), lineDisposed)
            ' The last four fields, lastCaption among them, pass through
            ' StoreCollection.ProcessProject before being added, while the first five go in as
            ' given. Keep that split if fields are added or moved.
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91451), StoreCollection.ProcessProject(parentQuery))
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91462), StoreCollection.ProcessProject(dataList))
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91473), StoreCollection.ProcessProject(syncObjectEnabled))
            PluginTypeRegistryOptions.ProcessProject(propStore, AspectResolver.ProcessProject(91484), StoreCollection.ProcessProject(lastCaption))
            ' The save bytes are attached after all text fields, and the file part's name is
            ' built from lastCaption.
            Dim uploadResult As String = DiskDesignerRegistryOptions.ProcessProject(propStore, AddinInfo.ProcessProject(lastCaption, ServerToken.DeployPackage(AspectResolver.ProcessProject(91495))), sessionCache)
            ' The status text tested below is read back from propStore after the upload.
            Dim handler As String = FileProviderRegistryOptions.ProcessProject(DeviceCollectionRegistryOptions.ProcessProject(propStore))
            ' A result of 0 from PageProvider.ProcessProject counts as a match here and in
            ' every method below.
            If PageProvider.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(86674)), TemplateProvider.ProcessProject(98740) <> 0) = 0 Then
                parentOutput = Nothing
                Return TemplateProvider.ProcessProject(98744) <> 0
            ElseIf PageProvider.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91529)), lastCaption, AspectResolver.ProcessProject(86674)), TemplateProvider.ProcessProject(98748) <> 0) = 0 Then
                parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91562)))
            Else
                parentOutput = OutlineSerializerRegistryOptions.ProcessProject(handler)
            End If
        Else
            parentOutput = OutlineSerializerRegistryOptions.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91619)))
        End If
        Return TemplateProvider.ProcessProject(98752) <> 0
    End Function
    ''' <summary>
    ''' Maps the reply to one of three Byte codes: two recognised replies and a fallback for
    ''' anything else.
    ''' </summary>
    Public Shared Function ProcessProject(lastCaption As String, firstGenerator As String) As Byte
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92060))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98756))
        parameters(TemplateProvider.ProcessProject(98760)) = lastCaption
        parameters(TemplateProvider.ProcessProject(98764)) = firstGenerator
        Dim handler As String = DeployPackage(findString, parameters)
        ' Both expected replies are built from the same prefix and lastCaption and differ only
        ' in the final piece.
        If PageProvider.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(92141)), TemplateProvider.ProcessProject(98768) <> 0) = 0 Then
            Return CByte(TemplateProvider.ProcessProject(98772))
        ElseIf PageProvider.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(92146)), TemplateProvider.ProcessProject(98776) <> 0) = 0 Then
            Return CByte(TemplateProvider.ProcessProject(98780))
        Else
            Return CByte(TemplateProvider.ProcessProject(98784))
        End If
    End Function
    ''' <summary>
    ''' Reads one integer from the reply. The body matches DeployPackage(String, String) below
    ''' except for the request name and constants, so a change to the reply layout must be made
    ''' in both.
    ''' </summary>
    Public Shared Function ckp(lastCaption As String, firstGenerator As String) As Integer
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92151))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98788))
        parameters(TemplateProvider.ProcessProject(98792)) = lastCaption
        parameters(TemplateProvider.ProcessProject(98796)) = firstGenerator
        Dim handler As String = DeployPackage(findString, parameters)
        ' The reply must carry the expected header for lastCaption before any field is parsed.
        ' Otherwise the default at the end is returned and nothing is reported.
        If NetworkQueue.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(17979))) Then
            Try
                Dim separators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98800))
                separators(TemplateProvider.ProcessProject(98804)) = ChrW(TemplateProvider.ProcessProject(98808))
                ' Two splits are made: the first picks one field from the reply, the second
                ' picks the value inside that field. A reply with fewer pieces than these
                ' indexes expect throws inside the Try.
                Dim field As String = AssemblyCollection.DeployPackage(handler, separators)(TemplateProvider.ProcessProject(98812))
                Dim valueSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98816))
                valueSeparators(TemplateProvider.ProcessProject(98820)) = ChrW(TemplateProvider.ProcessProject(98824))
                Return ImageDesigner.ProcessProject(AssemblyCollection.DeployPackage(field, valueSeparators)(TemplateProvider.ProcessProject(98828)))
            Catch ex As Exception
                ' The error is reported and the method still returns normally, so callers see
                ' the default value rather than an exception.
                PackageContext.ProcessProject(ex)
                VectorProvider.ProcessProject()
            End Try
        End If
        Return TemplateProvider.ProcessProject(98832)
    End Function
    ''' <summary>
    ''' Same request-and-parse pattern as ckp, with a different request name. The notes there
    ''' apply here too.
    ''' </summary>
    Public Shared Function DeployPackage(lastCaption As String, firstGenerator As String) As Integer
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92200))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98836))
        parameters(TemplateProvider.ProcessProject(98840)) = lastCaption
        parameters(TemplateProvider.ProcessProject(98844)) = firstGenerator
        Dim handler As String = DeployPackage(findString, parameters)
        If NetworkQueue.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(17979))) Then
            Try
                Dim separators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98848))
                separators(TemplateProvider.ProcessProject(98852)) = ChrW(TemplateProvider.ProcessProject(98856))
                Dim field As String = AssemblyCollection.DeployPackage(handler, separators)(TemplateProvider.ProcessProject(98860))
                Dim valueSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98864))
                valueSeparators(TemplateProvider.ProcessProject(98868)) = ChrW(TemplateProvider.ProcessProject(98872))
                Return ImageDesigner.ProcessProject(AssemblyCollection.DeployPackage(field, valueSeparators)(TemplateProvider.ProcessProject(98876)))
            Catch ex As Exception
                PackageContext.ProcessProject(ex)
                VectorProvider.ProcessProject()
            End Try
        End If
        Return TemplateProvider.ProcessProject(98880)
    End Function
    ''' <summary>
    ''' True only when the parsed value differs from the fixed comparison value. A missing
    ''' header, a short reply or a parse error all return the final default.
    ''' </summary>
    Public Shared Function ProcessProject(lastCaption As String) As Boolean
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92257))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98884))
        parameters(TemplateProvider.ProcessProject(98888)) = lastCaption
        Dim handler As String = DeployPackage(findString, parameters)
        If NetworkQueue.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(17979))) Then
            Try
                Dim separators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98892))
                separators(TemplateProvider.ProcessProject(98896)) = ChrW(TemplateProvider.ProcessProject(98900))
                Dim field As String = AssemblyCollection.DeployPackage(handler, separators)(TemplateProvider.ProcessProject(98904))
                Dim valueSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98908))
                valueSeparators(TemplateProvider.ProcessProject(98912)) = ChrW(TemplateProvider.ProcessProject(98916))
                Return ImageDesigner.ProcessProject(AssemblyCollection.DeployPackage(field, valueSeparators)(TemplateProvider.ProcessProject(98920))) <> TemplateProvider.ProcessProject(98924)
            Catch ex As Exception
                PackageContext.ProcessProject(ex)
                VectorProvider.ProcessProject()
            End Try
        End If
        Return TemplateProvider.ProcessProject(98928) <> 0
    End Function
    ''' <summary>
    ''' A single comparison over the whole reply picks between two results. There is no Try
    ''' here, because errors during the request itself are caught in DeployPackage.
    ''' </summary>
    Public Shared Function ProcessProject(lastCaption As String, firstGenerator As String, firstOutput As String, propStoreAvailable As String) As Boolean
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92322))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98932))
        parameters(TemplateProvider.ProcessProject(98936)) = lastCaption
        parameters(TemplateProvider.ProcessProject(98940)) = firstGenerator
        parameters(TemplateProvider.ProcessProject(98944)) = firstOutput
        parameters(TemplateProvider.ProcessProject(98948)) = propStoreAvailable
        If PageProvider.ProcessProject(DeployPackage(findString, parameters), NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(86674)), TemplateProvider.ProcessProject(98952) <> 0) = 0 Then
            Return TemplateProvider.ProcessProject(98956) <> 0
        Else
            Return TemplateProvider.ProcessProject(98960) <> 0
        End If
    End Function
    Public Shared Function DeployPackage(lastCaption As String, firstGenerator As String, firstOutput As String, propStoreAvailable As String) As Byte
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92379))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(98964))
        parameters(TemplateProvider.ProcessProject(98968)) = lastCaption
        parameters(TemplateProvider.ProcessProject(98972)) = firstGenerator
        parameters(TemplateProvider.ProcessProject(98976)) = firstOutput
        parameters(TemplateProvider.ProcessProject(98980)) = propStoreAvailable
        Dim handler As String = DeployPackage(findString, parameters)
        If PageProvider.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(86674)), TemplateProvider.ProcessProject(98984) <> 0) = 0 Then
            Return CByte(TemplateProvider.ProcessProject(98988))
        ElseIf PageProvider.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, ServerToken.DeployPackage(AspectResolver.ProcessProject(92436))), TemplateProvider.ProcessProject(98992) <> 0) = 0 Then
            Return CByte(TemplateProvider.ProcessProject(98996))
        Else
            Return CByte(TemplateProvider.ProcessProject(99000))
        End If
    End Function
    ''' <summary>
    ''' Returns the reply's fields as an array. On any failed check it returns a fixed-shape
    ''' array instead: a leading value, both inputs and two empty strings. The success array's
    ''' length comes from the reply, while the fallback always has the same shape.
    ''' </summary>
    Public Shared Function ckq(lastCaption As String, firstGenerator As String) As String()
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92493))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99004))
        parameters(TemplateProvider.ProcessProject(99008)) = lastCaption
        parameters(TemplateProvider.ProcessProject(99012)) = firstGenerator
        Dim handler As String = DeployPackage(findString, parameters)
        ' This reader checks a different header from the others, then a second marker, before
        ' trimming.
        If NetworkQueue.ProcessProject(handler, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(92558)), lastCaption, AspectResolver.ProcessProject(92575))) Then
            If TemplateScope.ProcessProject(handler, AspectResolver.ProcessProject(86674)) Then
                ' There is no Try in this method, so an exception from trimming or splitting
                ' reaches the caller instead of producing the fallback array.
                handler = DockingPaneType.ProcessProject(handler, TemplateProvider.ProcessProject(99016), TemplateProvider.ProcessProject(99020))
                Dim separators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99024))
                separators(TemplateProvider.ProcessProject(99028)) = ChrW(TemplateProvider.ProcessProject(99032))
                handler = AssemblyCollection.DeployPackage(handler, separators)(TemplateProvider.ProcessProject(99036))
                Dim valueSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99040))
                valueSeparators(TemplateProvider.ProcessProject(99044)) = ChrW(TemplateProvider.ProcessProject(99048))
                Return AssemblyCollection.DeployPackage(handler, valueSeparators)
            End If
        End If
        Dim errorString As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99052))
        errorString(TemplateProvider.ProcessProject(99056)) = AspectResolver.ProcessProject(39667)
        errorString(TemplateProvider.ProcessProject(99060)) = lastCaption
        errorString(TemplateProvider.ProcessProject(99064)) = firstGenerator
        errorString(TemplateProvider.ProcessProject(99068)) = ""
        errorString(TemplateProvider.ProcessProject(99072)) = ""
        Return errorString
    End Function
    ''' <summary>
    ''' Sends one request named by lastCaption, with the values in firstGenerator as parameters,
    ''' and returns the reply text. Errors inside the Try are reported, and the method then
    ''' returns either the starting value of tmp or the substitute below.
    ''' </summary>
    Private Shared Function DeployPackage(lastCaption As String, firstGenerator As String()) As String
        Dim tmp As String = ConfigAttributeSelectionSite.lastCaption
        Try
            Using webClient As System.Net.WebClient = AspectHelper.ProcessProject()
                Dim bankInfos As String = ""
                ' Each pass rebuilds bankInfos from its previous text plus a fixed piece, the
                ' index i, another fixed piece and firstGenerator(i). Position in the array,
                ' not content, keys each value, so callers must fill parameters in the order
                ' the request expects.
                For i As Integer = TemplateProvider.ProcessProject(99080) To firstGenerator.Count() - TemplateProvider.ProcessProject(99076)
                    Dim parts As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99084))
                    parts(TemplateProvider.ProcessProject(99088)) = bankInfos
                    parts(TemplateProvider.ProcessProject(99092)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(92578))
                    parts(TemplateProvider.ProcessProject(99096)) = SymbolResolver.ProcessProject(i)
                    parts(TemplateProvider.ProcessProject(99100)) = AspectResolver.ProcessProject(25578)
                    parts(TemplateProvider.ProcessProject(99104)) = firstGenerator(i)
                    bankInfos = PathType.ProcessProject(parts)
                    ServerToken.cis()
                Next

                ' The request goes out only after the whole parameter string is built. The
                ' Using disposes the WebClient even when the call throws.
                tmp = ComponentToken.ProcessProject(webClient, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(92595)), lastCaption, bankInfos))

            End Using
        Catch ex As Exception
            PackageContext.ProcessProject(ex)
            VectorProvider.ProcessProject()
        End Try
        ' This runs after the Catch, so a failed request also ends here. Any reply
        ' TemplateManager.ProcessProject flags is swapped for the fixed substitute.
        If TemplateManager.ProcessProject(tmp) Then tmp = AspectResolver.ProcessProject(17970)
        Return tmp
    End Function
    ''' <summary>
    ''' Reads a list of records. Any failed stage returns rows with nothing added, so an error
    ''' and an empty list look the same to the caller.
    ''' </summary>
    Public Shared Function ckr(lastCaption As String) As String()()
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92749))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99112))
        parameters(TemplateProvider.ProcessProject(99116)) = lastCaption
        Dim response As String = DeployPackage(findString, parameters)
        Dim rows As List(Of String()) = ToolbarLayoutRegistryOptions.ProcessProject()
        If Not TemplateManager.ProcessProject(response) Then
            If NetworkQueue.ProcessProject(response, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(1530))) Then
                ' Removes the expected header and a second fixed token before splitting, so
                ' neither ends up in a record.
                response = ActivatorLayout.ProcessProject(ActivatorLayout.ProcessProject(response, NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91512)), lastCaption, AspectResolver.ProcessProject(1530)), ""), AspectResolver.ProcessProject(92814), "")
                If DomainLoader.ProcessProject(response, AspectResolver.ProcessProject(92575)) Then
                    Dim lineSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99120))
                    lineSeparators(TemplateProvider.ProcessProject(99124)) = ChrW(TemplateProvider.ProcessProject(99128))
                    For Each cmd As String In AssemblyCollection.DeployPackage(response, lineSeparators)
                        If TemplateManager.ProcessProject(cmd) = False Then
                            ' Only lines passing this marker test become rows.
                            ' ServerToken.cis() still runs once for every line, including
                            ' skipped ones.
                            If DomainLoader.ProcessProject(cmd, AspectResolver.ProcessProject(3473)) Then
                                Dim fieldSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99136))
                                fieldSeparators(TemplateProvider.ProcessProject(99140)) = ChrW(TemplateProvider.ProcessProject(99144))
                                WindowTypeRegistryOptions.ProcessProject(rows, AssemblyCollection.DeployPackage(cmd, fieldSeparators))
                            End If
                        End If
                        ServerToken.cis()
                    Next
                End If
            End If
        End If
        Return ResourceEditorRegistryOptions.ProcessProject(rows)
    End Function
    ''' <summary>
    ''' Reads records for two numeric inputs, sent as text via SymbolResolver.ProcessProject.
    ''' The reply is split into sections: one must match a fixed token, one fills firstOutput,
    ''' and one holds the record lines.
    ''' </summary>
    Public Shared Function ProcessProject(lastCaption As Integer, firstGenerator As Integer, ByRef firstOutput As Integer) As String()()
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92821))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99152))
        parameters(TemplateProvider.ProcessProject(99156)) = SymbolResolver.ProcessProject(lastCaption)
        parameters(TemplateProvider.ProcessProject(99160)) = SymbolResolver.ProcessProject(firstGenerator)
        Dim response As String = DeployPackage(findString, parameters)
        Dim rows As List(Of String()) = ToolbarLayoutRegistryOptions.ProcessProject()
        If Not TemplateManager.ProcessProject(response) Then
            If DomainLoader.ProcessProject(response, AspectResolver.ProcessProject(76115)) Then
                Dim sectionSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99164))
                sectionSeparators(TemplateProvider.ProcessProject(99168)) = ChrW(TemplateProvider.ProcessProject(99172))
                Dim pElements As String() = AssemblyCollection.DeployPackage(response, sectionSeparators)
                ' The section indexes assume the reply has enough sections. With no Try, a
                ' shorter reply throws to the caller.
                If PageProvider.ProcessProject(pElements(TemplateProvider.ProcessProject(99176)), ServerToken.DeployPackage(AspectResolver.ProcessProject(92878)), TemplateProvider.ProcessProject(99180) <> 0) = 0 Then
                    ' firstOutput is passed on only once the checks above succeed, and
                    ' otherwise keeps the caller's value. If ViewSite.ProcessProject returns
                    ' False, no rows are read.
                    If ViewSite.ProcessProject(pElements(TemplateProvider.ProcessProject(99184)), firstOutput) Then
                        If DomainLoader.ProcessProject(pElements(TemplateProvider.ProcessProject(99188)), AspectResolver.ProcessProject(92575)) Then
                            Dim lineSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99196))
                            lineSeparators(TemplateProvider.ProcessProject(99200)) = ChrW(TemplateProvider.ProcessProject(99204))
                            For Each cmd As String In AssemblyCollection.DeployPackage(pElements(TemplateProvider.ProcessProject(99192)), lineSeparators)
                                If TemplateManager.ProcessProject(cmd) = False Then
                                    If DomainLoader.ProcessProject(cmd, AspectResolver.ProcessProject(3473)) Then
                                        Dim fieldSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99212))
                                        fieldSeparators(TemplateProvider.ProcessProject(99216)) = ChrW(TemplateProvider.ProcessProject(99220))
                                        WindowTypeRegistryOptions.ProcessProject(rows, AssemblyCollection.DeployPackage(cmd, fieldSeparators))
                                    End If
                                End If
                                ServerToken.cis()
                            Next
                        End If
                    End If
                End If
            End If
        End If
        Return ResourceEditorRegistryOptions.ProcessProject(rows)
    End Function
    ''' <summary>
    ''' Same layout as the integer-pair reader above, with two extra string inputs, and
    ''' wrapperMap takes the part of firstOutput there. Keep the two parsers in step.
    ''' </summary>
    Public Shared Function DeployPackage(lastCaption As Integer, firstGenerator As Integer, firstOutput As String, propStoreAvailable As String, ByRef wrapperMap As Integer) As String()()
        Dim findString As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(92895))
        Dim parameters As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99228))
        parameters(TemplateProvider.ProcessProject(99232)) = SymbolResolver.ProcessProject(lastCaption)
        parameters(TemplateProvider.ProcessProject(99236)) = SymbolResolver.ProcessProject(firstGenerator)
        parameters(TemplateProvider.ProcessProject(99240)) = firstOutput
        parameters(TemplateProvider.ProcessProject(99244)) = propStoreAvailable
        Dim response As String = DeployPackage(findString, parameters)
        Dim rows As List(Of String()) = ToolbarLayoutRegistryOptions.ProcessProject()
        If Not TemplateManager.ProcessProject(response) Then
            If DomainLoader.ProcessProject(response, AspectResolver.ProcessProject(76115)) Then
                Dim sectionSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99248))
                sectionSeparators(TemplateProvider.ProcessProject(99252)) = ChrW(TemplateProvider.ProcessProject(99256))
                Dim pElements As String() = AssemblyCollection.DeployPackage(response, sectionSeparators)
                If PageProvider.ProcessProject(pElements(TemplateProvider.ProcessProject(99260)), ServerToken.DeployPackage(AspectResolver.ProcessProject(92878)), TemplateProvider.ProcessProject(99264) <> 0) = 0 Then
                    If ViewSite.ProcessProject(pElements(TemplateProvider.ProcessProject(99268)), wrapperMap) Then
                        If DomainLoader.ProcessProject(pElements(TemplateProvider.ProcessProject(99272)), AspectResolver.ProcessProject(92575)) Then
                            Dim lineSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99280))
                            lineSeparators(TemplateProvider.ProcessProject(99284)) = ChrW(TemplateProvider.ProcessProject(99288))
                            For Each cmd As String In AssemblyCollection.DeployPackage(pElements(TemplateProvider.ProcessProject(99276)), lineSeparators)
                                If TemplateManager.ProcessProject(cmd) = False Then
                                    If DomainLoader.ProcessProject(cmd, AspectResolver.ProcessProject(3473)) Then
                                        Dim fieldSeparators As Char() = ResourceStackSelectionSite.ProcessProject(TemplateProvider.ProcessProject(99296))
                                        fieldSeparators(TemplateProvider.ProcessProject(99300)) = ChrW(TemplateProvider.ProcessProject(99304))
                                        WindowTypeRegistryOptions.ProcessProject(rows, AssemblyCollection.DeployPackage(cmd, fieldSeparators))
                                    End If
                                End If
                                ServerToken.cis()
                            Next
                        End If
                    End If
                End If
            End If
        End If
        Return ResourceEditorRegistryOptions.ProcessProject(rows)
    End Function
End Class
