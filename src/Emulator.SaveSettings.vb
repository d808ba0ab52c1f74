' Serializes a large set of PartitionConverter fields into one IconToken.VectorDesigner writer,
' then stores the writer's cmb result on an item found under rootContainer and keyed by
' lastCaption. SaveSettings walks the fields in one fixed order. Plain values go through
' writer.ProcessProject with a second argument from TemplateProvider. Lists are written as a count
' followed by their elements. Boolean flags choose between two fixed pairs of constants. Composite
' members write themselves when handed the writer. Keys, constants, loop bounds and indexes all
' come from TemplateProvider.ProcessProject with an integer argument, so the exact layout depends
' on that provider as much as on this code.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionConverter

        ''' <summary>
        ''' Builds a new writer on each call and fills it in a strictly sequential order. Each step
        ''' appends after the previous one, so the position of every value in the output is set only
        ''' by where its line sits here. Moving, adding or removing a line shifts everything written
        ''' after it. The content leaves the method only through the bwf assignment after Flush.
        ''' </summary>
        Public Sub SaveSettings()
            ' The whole save is skipped when rootContainer is Nothing. rootContainer is also where
            ' the result is stored at the end, so checking it first avoids building the full
            ' output with nowhere to put it.
            If rootContainer IsNot Nothing Then
                ' The writer is local to this call and is not shared with other code, except the
                ' members that receive it through their own ProcessProject(writer) calls further
                ' down.
                Dim writer As IconToken.VectorDesigner = New IconToken.VectorDesigner()

                ' DeployPackage is assigned before anything is written. Every later ProcessProject
                ' call therefore runs with it already set, and moving this line below the first
                ' write would change the writer's state for the early writes.
                writer.DeployPackage = TemplateProvider.ProcessProject(124704)

                ' The flag itself is never written. Instead it picks which of two fixed pairs of
                ' provider constants goes out. Both branches make exactly two calls, so the output
                ' keeps the same number of entries whichever way isTitleUpdate is set, and only
                ' the constants differ.
                If isTitleUpdate Then
                    Dim ok1 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124708), TemplateProvider.ProcessProject(124712))
                    Dim ok2 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124716), TemplateProvider.ProcessProject(124720))
                Else
                    Dim ok3 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124724), TemplateProvider.ProcessProject(124728))
                    Dim ok4 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124732), TemplateProvider.ProcessProject(124736))
                End If

                ' firstGenerator is encoded the same way as isTitleUpdate: two calls in either
                ' branch, with the flag visible only through which provider constants were chosen.
                If firstGenerator Then
                    Dim ok5 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124740), TemplateProvider.ProcessProject(124744))
                    Dim ok6 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124748), TemplateProvider.ProcessProject(124752))
                Else
                    Dim ok7 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124756), TemplateProvider.ProcessProject(124760))
                    Dim ok8 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124764), TemplateProvider.ProcessProject(124768))
                End If

                ' Unlike the later lists, this loop's start, end and step all come from
                ' TemplateProvider and not from detailsList.Count, and no count is written first.
                ' detailsList must therefore hold an element at every index this range reaches, or
                ' the indexer fails partway through, after earlier entries have already been
                ' written.
                For index As Integer = TemplateProvider.ProcessProject(124772) To TemplateProvider.ProcessProject(124792) Step TemplateProvider.ProcessProject(124788)
                    ' Each element is written with a provider key and is then followed by its own
                    ' two-constant call. Every element therefore adds two calls to the output.
                    Dim itemWritten As Boolean = writer.ProcessProject(detailsList(index), TemplateProvider.ProcessProject(124776))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124780), TemplateProvider.ProcessProject(124784))
                    ' ServerToken.DoEvents is called once per element, after both of that
                    ' element's writes. Any code it lets run sees the writer with this element
                    ' complete.
                    ServerToken.DoEvents()
                Next

                ' currentDevice comes straight after the detailsList range. Because no count
                ' precedes detailsList, the number of entries before this value is fixed by the
                ' provider-supplied bounds alone.
                Dim ok9 As Boolean = writer.ProcessProject(currentDevice, TemplateProvider.ProcessProject(124796))
                Dim ok10 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124800), TemplateProvider.ProcessProject(124804))

                ' bqo uses the same fixed, provider-bounded range pattern as detailsList, so it
                ' has the same requirement: an element must exist at every index the range visits.
                For index As Integer = TemplateProvider.ProcessProject(124808) To TemplateProvider.ProcessProject(124828) Step TemplateProvider.ProcessProject(124824)
                    Dim itemWritten As Boolean = writer.ProcessProject(bqo(index), TemplateProvider.ProcessProject(124812))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124816), TemplateProvider.ProcessProject(124820))
                    ServerToken.DoEvents()
                Next

                ' btg receives the writer and appends its own content at this exact point, between
                ' the bqo entries and nameID. Its output is nested inside this sequence, not kept
                ' separate.
                btg.ProcessProject(writer)
                ' nameID is written as a single value between two self-writing members, btg and
                ' bth. Its slot depends on how much those two members emit.
                Dim ok11 As Boolean = writer.ProcessProject(nameID, TemplateProvider.ProcessProject(124832))
                Dim ok12 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124836), TemplateProvider.ProcessProject(124840))
                bth.ProcessProject(writer)

                ' From here on, lists use a count-prefixed layout. First Count is written with its
                ' key and a two-constant call. Then each element follows with its own key and
                ' two-constant call. Writing the count first puts the number of following elements
                ' into the output ahead of them.
                Dim ok13 As Boolean = writer.ProcessProject(requestSites.Count, TemplateProvider.ProcessProject(124844))
                Dim ok14 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124848), TemplateProvider.ProcessProject(124852))
                ' VB evaluates the To and Step expressions once, when the loop starts. The end
                ' bound is Count minus a provider value, taken at that moment. The list must keep
                ' at least that many elements for the whole loop, including across each DoEvents
                ' call. Growth during the loop is not picked up, which would make the written
                ' count disagree with the elements that follow.
                For index As Integer = TemplateProvider.ProcessProject(124860) To requestSites.Count - TemplateProvider.ProcessProject(124856) Step TemplateProvider.ProcessProject(124876)
                    Dim itemWritten As Boolean = writer.ProcessProject(requestSites(index), TemplateProvider.ProcessProject(124864))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124868), TemplateProvider.ProcessProject(124872))
                    ServerToken.DoEvents()
                Next

                ' referralSites has the same count-then-elements layout as requestSites. The two
                ' lists sit back to back with no value between them.
                Dim ok15 As Boolean = writer.ProcessProject(referralSites.Count, TemplateProvider.ProcessProject(124880))
                Dim ok16 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124884), TemplateProvider.ProcessProject(124888))
                For index As Integer = TemplateProvider.ProcessProject(124896) To referralSites.Count - TemplateProvider.ProcessProject(124892) Step TemplateProvider.ProcessProject(124912)
                    Dim itemWritten As Boolean = writer.ProcessProject(referralSites(index), TemplateProvider.ProcessProject(124900))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124904), TemplateProvider.ProcessProject(124908))
                    ServerToken.DoEvents()
                Next

                ' bti writes its own content into the stream here, between the referralSites
                ' elements and the firstOutput count.
                bti.ProcessProject(writer)

                ' firstOutput is another count-prefixed list. Its Count is written before the loop
                ' reads the same property for its end bound, so both see the same value unless the
                ' list changes in between.
                Dim ok17 As Boolean = writer.ProcessProject(firstOutput.Count, TemplateProvider.ProcessProject(124916))
                Dim ok18 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124920), TemplateProvider.ProcessProject(124924))
                For index As Integer = TemplateProvider.ProcessProject(124932) To firstOutput.Count - TemplateProvider.ProcessProject(124928) Step TemplateProvider.ProcessProject(124948)
                    Dim itemWritten As Boolean = writer.ProcessProject(firstOutput(index), TemplateProvider.ProcessProject(124936))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124940), TemplateProvider.ProcessProject(124944))
                    ServerToken.DoEvents()
                Next

                ' currentProperty is a single value with its key and trailing two-constant call.
                ' It separates the firstOutput elements from the propStoreAvailable count.
                Dim ok19 As Boolean = writer.ProcessProject(currentProperty, TemplateProvider.ProcessProject(124952))
                Dim ok20 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124956), TemplateProvider.ProcessProject(124960))

                ' propStoreAvailable, wrapperMap, lineDisposed and parentQuery follow one after
                ' another. Each writes its own count before its elements, so the boundaries
                ' between them are given by those counts and not by any marker from this method.
                Dim ok21 As Boolean = writer.ProcessProject(propStoreAvailable.Count, TemplateProvider.ProcessProject(124964))
                Dim ok22 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124968), TemplateProvider.ProcessProject(124972))
                For index As Integer = TemplateProvider.ProcessProject(124980) To propStoreAvailable.Count - TemplateProvider.ProcessProject(124976) Step TemplateProvider.ProcessProject(124996)
                    Dim itemWritten As Boolean = writer.ProcessProject(propStoreAvailable(index), TemplateProvider.ProcessProject(124984))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(124988), TemplateProvider.ProcessProject(124992))
                    ServerToken.DoEvents()
                Next

                ' wrapperMap is read by integer index here, so whatever type it is must support
                ' positional indexing from the provider-given start up to Count minus the provider
                ' offset.
                Dim ok23 As Boolean = writer.ProcessProject(wrapperMap.Count, TemplateProvider.ProcessProject(125000))
                Dim ok24 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125004), TemplateProvider.ProcessProject(125008))
                For index As Integer = TemplateProvider.ProcessProject(125016) To wrapperMap.Count - TemplateProvider.ProcessProject(125012) Step TemplateProvider.ProcessProject(125032)
                    Dim itemWritten As Boolean = writer.ProcessProject(wrapperMap(index), TemplateProvider.ProcessProject(125020))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125024), TemplateProvider.ProcessProject(125028))
                    ServerToken.DoEvents()
                Next

                ' lineDisposed uses the same count-then-elements layout. Each element gets one key
                ' call and one two-constant call.
                Dim ok25 As Boolean = writer.ProcessProject(lineDisposed.Count, TemplateProvider.ProcessProject(125036))
                Dim ok26 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125040), TemplateProvider.ProcessProject(125044))
                For index As Integer = TemplateProvider.ProcessProject(125052) To lineDisposed.Count - TemplateProvider.ProcessProject(125048) Step TemplateProvider.ProcessProject(125068)
                    Dim itemWritten As Boolean = writer.ProcessProject(lineDisposed(index), TemplateProvider.ProcessProject(125056))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125060), TemplateProvider.ProcessProject(125064))
                    ServerToken.DoEvents()
                Next

                ' parentQuery closes the run of four count-prefixed lists that began with
                ' propStoreAvailable.
                Dim ok27 As Boolean = writer.ProcessProject(parentQuery.Count, TemplateProvider.ProcessProject(125072))
                Dim ok28 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125076), TemplateProvider.ProcessProject(125080))
                For index As Integer = TemplateProvider.ProcessProject(125088) To parentQuery.Count - TemplateProvider.ProcessProject(125084) Step TemplateProvider.ProcessProject(125104)
                    Dim itemWritten As Boolean = writer.ProcessProject(parentQuery(index), TemplateProvider.ProcessProject(125092))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125096), TemplateProvider.ProcessProject(125100))
                    ServerToken.DoEvents()
                Next

                ' currentEventName, renderingHandle and currentPath are written as three
                ' consecutive scalar entries. Each has its own provider key followed by a
                ' two-constant call, six calls in total.
                Dim ok29 As Boolean = writer.ProcessProject(currentEventName, TemplateProvider.ProcessProject(125108))
                Dim ok30 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125112), TemplateProvider.ProcessProject(125116))
                Dim ok31 As Boolean = writer.ProcessProject(renderingHandle, TemplateProvider.ProcessProject(125120))
                Dim ok32 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125124), TemplateProvider.ProcessProject(125128))
                Dim ok33 As Boolean = writer.ProcessProject(currentPath, TemplateProvider.ProcessProject(125132))
                Dim ok34 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125136), TemplateProvider.ProcessProject(125140))

                ' bte is count-prefixed like the earlier lists, but its elements are not passed as
                ' values. Each element is handed the writer instead, and no two-constant call
                ' follows it from this method, so how much each element adds is up to the element
                ' itself.
                Dim ok35 As Boolean = writer.ProcessProject(bte.Count, TemplateProvider.ProcessProject(125144))
                Dim ok36 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125148), TemplateProvider.ProcessProject(125152))
                ' The step again comes from TemplateProvider, as do the start and the subtracted
                ' offset. Only the Count term ties the range to the list.
                For index As Integer = TemplateProvider.ProcessProject(125160) To bte.Count - TemplateProvider.ProcessProject(125156) Step TemplateProvider.ProcessProject(125164)
                    ' Each bte element appends its own data at its position in the sequence.
                    ' Elements are processed in index order, so reordering bte changes the output
                    ' order.
                    bte(index).ProcessProject(writer)
                    ServerToken.DoEvents()
                Next

                ' Eight members write themselves back to back, with no key or separator from this
                ' method between them. Where one member's data ends and the next begins is decided
                ' entirely by what each member writes.
                sectionsInstance.ProcessProject(writer)
                buffersSize.ProcessProject(writer)
                modulesSize.ProcessProject(writer)
                containersSize.ProcessProject(writer)
                eventsHandle.ProcessProject(writer)
                bsz.ProcessProject(writer)
                sessionSettings.ProcessProject(writer)
                assemblyRef.ProcessProject(writer)

                ' bsw is count-prefixed with self-writing elements, in the same layout as bte.
                Dim ok37 As Boolean = writer.ProcessProject(bsw.Count, TemplateProvider.ProcessProject(125168))
                Dim ok38 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125172), TemplateProvider.ProcessProject(125176))
                For index As Integer = TemplateProvider.ProcessProject(125184) To bsw.Count - TemplateProvider.ProcessProject(125180) Step TemplateProvider.ProcessProject(125188)
                    bsw(index).ProcessProject(writer)
                    ServerToken.DoEvents()
                Next

                ' bsv follows bsw directly and uses the same count-then-self-writing-elements
                ' layout. The two count entries mark where each list starts.
                Dim ok39 As Boolean = writer.ProcessProject(bsv.Count, TemplateProvider.ProcessProject(125192))
                Dim ok40 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125196), TemplateProvider.ProcessProject(125200))
                For index As Integer = TemplateProvider.ProcessProject(125208) To bsv.Count - TemplateProvider.ProcessProject(125204) Step TemplateProvider.ProcessProject(125212)
                    bsv(index).ProcessProject(writer)
                    ServerToken.DoEvents()
                Next

                ' rowsStack and connectionsStack each append their own content here, one after the
                ' other.
                rowsStack.ProcessProject(writer)
                connectionsStack.ProcessProject(writer)

                ' classesStack is passed as a single value, not iterated, and is followed by its
                ' two-constant call.
                Dim ok41 As Boolean = writer.ProcessProject(classesStack, TemplateProvider.ProcessProject(125216))
                Dim ok42 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125220), TemplateProvider.ProcessProject(125224))
                ' parametersStack is encoded only through which two fixed constant pairs are
                ' written. Either branch makes two calls, so the position of everything after it
                ' does not depend on the flag.
                If parametersStack Then
                    Dim ok43 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125228), TemplateProvider.ProcessProject(125232))
                    Dim ok44 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125236), TemplateProvider.ProcessProject(125240))
                Else
                    Dim ok45 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125244), TemplateProvider.ProcessProject(125248))
                    Dim ok46 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125252), TemplateProvider.ProcessProject(125256))
                End If

                ' bss writes itself just before a run of six scalar values, each written with its
                ' own key and trailing two-constant call.
                bss.ProcessProject(writer)
                Dim ok47 As Boolean = writer.ProcessProject(methodsStack, TemplateProvider.ProcessProject(125260))
                Dim ok48 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125264), TemplateProvider.ProcessProject(125268))
                Dim ok49 As Boolean = writer.ProcessProject(dataList, TemplateProvider.ProcessProject(125272))
                Dim ok50 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125276), TemplateProvider.ProcessProject(125280))
                ' syncObjectEnabled, sessionCache, parentOutput, captionInitialized and pathLength
                ' continue the scalar run started by methodsStack and dataList, in this exact
                ' order.
                Dim ok51 As Boolean = writer.ProcessProject(syncObjectEnabled, TemplateProvider.ProcessProject(125284))
                Dim ok52 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125288), TemplateProvider.ProcessProject(125292))
                Dim ok53 As Boolean = writer.ProcessProject(sessionCache, TemplateProvider.ProcessProject(125296))
                Dim ok54 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125300), TemplateProvider.ProcessProject(125304))
                Dim ok55 As Boolean = writer.ProcessProject(parentOutput, TemplateProvider.ProcessProject(125308))
                Dim ok56 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125312), TemplateProvider.ProcessProject(125316))
                Dim ok57 As Boolean = writer.ProcessProject(captionInitialized, TemplateProvider.ProcessProject(125320))
                Dim ok58 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125324), TemplateProvider.ProcessProject(125328))
                Dim ok59 As Boolean = writer.ProcessProject(pathLength, TemplateProvider.ProcessProject(125332))
                Dim ok60 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125336), TemplateProvider.ProcessProject(125340))

                ' bsr appends its own content between pathLength and the definitionsStack count.
                bsr.ProcessProject(writer)

                ' definitionsStack is written count-first with one value per element, like
                ' requestSites.
                Dim ok61 As Boolean = writer.ProcessProject(definitionsStack.Count, TemplateProvider.ProcessProject(125344))
                Dim ok62 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125348), TemplateProvider.ProcessProject(125352))
                For index As Integer = TemplateProvider.ProcessProject(125360) To definitionsStack.Count - TemplateProvider.ProcessProject(125356) Step TemplateProvider.ProcessProject(125376)
                    Dim itemWritten As Boolean = writer.ProcessProject(definitionsStack(index), TemplateProvider.ProcessProject(125364))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125368), TemplateProvider.ProcessProject(125372))
                    ServerToken.DoEvents()
                Next

                ' captionID, url and activeName are three scalar entries written consecutively
                ' between the definitionsStack elements and the columnWidths count.
                Dim ok63 As Boolean = writer.ProcessProject(captionID, TemplateProvider.ProcessProject(125380))
                Dim ok64 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125384), TemplateProvider.ProcessProject(125388))
                Dim ok65 As Boolean = writer.ProcessProject(url, TemplateProvider.ProcessProject(125392))
                Dim ok66 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125396), TemplateProvider.ProcessProject(125400))
                Dim ok67 As Boolean = writer.ProcessProject(activeName, TemplateProvider.ProcessProject(125404))
                Dim ok68 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125408), TemplateProvider.ProcessProject(125412))

                ' columnWidths follows the count-then-elements layout. Each width is written as a
                ' value with its key and a two-constant call.
                Dim ok69 As Boolean = writer.ProcessProject(columnWidths.Count, TemplateProvider.ProcessProject(125416))
                Dim ok70 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125420), TemplateProvider.ProcessProject(125424))
                For index As Integer = TemplateProvider.ProcessProject(125432) To columnWidths.Count - TemplateProvider.ProcessProject(125428) Step TemplateProvider.ProcessProject(125448)
                    Dim itemWritten As Boolean = writer.ProcessProject(columnWidths(index), TemplateProvider.ProcessProject(125436))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125440), TemplateProvider.ProcessProject(125444))
                    ServerToken.DoEvents()
                Next

                ' rowsHandle chooses between two fixed pairs of constants. Two calls are made
                ' either way, and the flag's value is carried only by which constants appear.
                If rowsHandle Then
                    Dim ok71 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125452), TemplateProvider.ProcessProject(125456))
                    Dim ok72 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125460), TemplateProvider.ProcessProject(125464))
                Else
                    Dim ok73 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125468), TemplateProvider.ProcessProject(125472))
                    Dim ok74 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125476), TemplateProvider.ProcessProject(125480))
                End If

                ' currentHandler is written as a value. Then nine members each append their own
                ' content in turn, with no keys written by this method between them.
                Dim ok75 As Boolean = writer.ProcessProject(currentHandler, TemplateProvider.ProcessProject(125484))
                Dim ok76 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125488), TemplateProvider.ProcessProject(125492))
                sourceCount.ProcessProject(writer)
                callbackID.ProcessProject(writer)
                composite.ProcessProject(writer)
                bsk.ProcessProject(writer)
                parameterLength.ProcessProject(writer)
                lengthID.ProcessProject(writer)
                bsh.ProcessProject(writer)
                bsg.ProcessProject(writer)
                filterList.ProcessProject(writer)

                ' lastCategory is written as a value immediately before bse writes itself.
                Dim ok77 As Boolean = writer.ProcessProject(lastCategory, TemplateProvider.ProcessProject(125496))
                Dim ok78 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125500), TemplateProvider.ProcessProject(125504))
                bse.ProcessProject(writer)

                ' idID is written as a scalar right before the titleNames count, so it sits
                ' between bse's content and the titleNames list.
                Dim ok79 As Boolean = writer.ProcessProject(idID, TemplateProvider.ProcessProject(125508))
                Dim ok80 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125512), TemplateProvider.ProcessProject(125516))
                ' titleNames is count-prefixed, with each name written as a value followed by its
                ' two-constant call.
                Dim ok81 As Boolean = writer.ProcessProject(titleNames.Count, TemplateProvider.ProcessProject(125520))
                Dim ok82 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125524), TemplateProvider.ProcessProject(125528))
                For index As Integer = TemplateProvider.ProcessProject(125536) To titleNames.Count - TemplateProvider.ProcessProject(125532) Step TemplateProvider.ProcessProject(125552)
                    Dim itemWritten As Boolean = writer.ProcessProject(titleNames(index), TemplateProvider.ProcessProject(125540))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125544), TemplateProvider.ProcessProject(125548))
                    ServerToken.DoEvents()
                Next

                ' bsc and blockStack append their own content back to back after the titleNames
                ' elements.
                bsc.ProcessProject(writer)
                blockStack.ProcessProject(writer)
                ' logHandle and options are two scalar entries, each with a key and a trailing
                ' two-constant call.
                Dim ok83 As Boolean = writer.ProcessProject(logHandle, TemplateProvider.ProcessProject(125556))
                Dim ok84 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125560), TemplateProvider.ProcessProject(125564))
                Dim ok85 As Boolean = writer.ProcessProject(options, TemplateProvider.ProcessProject(125568))
                Dim ok86 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125572), TemplateProvider.ProcessProject(125576))

                ' clearVirtual selects one of two fixed constant pairs, again two calls in either
                ' branch, keeping the layout after it unchanged.
                If clearVirtual Then
                    Dim ok87 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125580), TemplateProvider.ProcessProject(125584))
                    Dim ok88 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125588), TemplateProvider.ProcessProject(125592))
                Else
                    Dim ok89 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125596), TemplateProvider.ProcessProject(125600))
                    Dim ok90 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125604), TemplateProvider.ProcessProject(125608))
                End If

                ' brz and ifStack write themselves just before the stacksSites count.
                brz.ProcessProject(writer)
                ifStack.ProcessProject(writer)
                ' stacksSites uses the count-then-elements layout, with the end bound fixed at
                ' loop entry.
                Dim ok91 As Boolean = writer.ProcessProject(stacksSites.Count, TemplateProvider.ProcessProject(125612))
                Dim ok92 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125616), TemplateProvider.ProcessProject(125620))
                For index As Integer = TemplateProvider.ProcessProject(125628) To stacksSites.Count - TemplateProvider.ProcessProject(125624) Step TemplateProvider.ProcessProject(125644)
                    Dim itemWritten As Boolean = writer.ProcessProject(stacksSites(index), TemplateProvider.ProcessProject(125632))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125636), TemplateProvider.ProcessProject(125640))
                    ServerToken.DoEvents()
                Next

                ' Seven members write themselves consecutively, with nothing from this method
                ' between them, so only their own output separates them.
                formatProperty.ProcessProject(writer)
                fileList.ProcessProject(writer)
                validInitialized.ProcessProject(writer)
                currentFile.ProcessProject(writer)
                rowStack.ProcessProject(writer)
                brr.ProcessProject(writer)
                hasStack.ProcessProject(writer)
                ' groupsStacks is count-prefixed, with one value and one two-constant call per
                ' element.
                Dim ok93 As Boolean = writer.ProcessProject(groupsStacks.Count, TemplateProvider.ProcessProject(125648))
                Dim ok94 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125652), TemplateProvider.ProcessProject(125656))
                For index As Integer = TemplateProvider.ProcessProject(125664) To groupsStacks.Count - TemplateProvider.ProcessProject(125660) Step TemplateProvider.ProcessProject(125680)
                    Dim itemWritten As Boolean = writer.ProcessProject(groupsStacks(index), TemplateProvider.ProcessProject(125668))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125672), TemplateProvider.ProcessProject(125676))
                    ServerToken.DoEvents()
                Next

                ' eventSites is read at two fixed indexes taken from TemplateProvider, not
                ' iterated. It must have elements at both of those indexes, and no count for it is
                ' written.
                Dim ok95 As Boolean = writer.ProcessProject(eventSites(TemplateProvider.ProcessProject(125684)), TemplateProvider.ProcessProject(125688))
                Dim ok96 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125692), TemplateProvider.ProcessProject(125696))
                ' The second eventSites entry gets its own key and two-constant call, so the two
                ' entries take four calls in total.
                Dim ok97 As Boolean = writer.ProcessProject(eventSites(TemplateProvider.ProcessProject(125700)), TemplateProvider.ProcessProject(125704))
                Dim ok98 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125708), TemplateProvider.ProcessProject(125712))

                ' brn, configSites and settingsSites append their own content in this order.
                brn.ProcessProject(writer)
                configSites.ProcessProject(writer)
                settingsSites.ProcessProject(writer)

                ' getSites writes the count of its outer elements. Each outer element then
                ' produces two inner values, so the number of calls in the loop is four times that
                ' count.
                Dim ok99 As Boolean = writer.ProcessProject(getSites.Count, TemplateProvider.ProcessProject(125716))
                Dim ok100 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125720), TemplateProvider.ProcessProject(125724))
                For index As Integer = TemplateProvider.ProcessProject(125732) To getSites.Count - TemplateProvider.ProcessProject(125728) Step TemplateProvider.ProcessProject(125768)
                    ' Each getSites element is indexed again with a fixed provider index. Every
                    ' element must therefore support that inner index, and each of the two inner
                    ' values gets its own key and two-constant call.
                    Dim itemWritten As Boolean = writer.ProcessProject(getSites(index)(TemplateProvider.ProcessProject(125736)), TemplateProvider.ProcessProject(125740))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125744), TemplateProvider.ProcessProject(125748))
                    ' The second inner value uses a different fixed provider index from the first,
                    ' and is written after the first value's two-constant call.
                    Dim secondWritten As Boolean = writer.ProcessProject(getSites(index)(TemplateProvider.ProcessProject(125752)), TemplateProvider.ProcessProject(125756))
                    Dim secondEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125760), TemplateProvider.ProcessProject(125764))
                    ServerToken.DoEvents()
                Next

                ' brj writes itself between the getSites elements and the packagesStacks count.
                brj.ProcessProject(writer)

                ' packagesStacks is count-prefixed, with one value and one two-constant call per
                ' element.
                Dim ok101 As Boolean = writer.ProcessProject(packagesStacks.Count, TemplateProvider.ProcessProject(125772))
                Dim ok102 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125776), TemplateProvider.ProcessProject(125780))
                For index As Integer = TemplateProvider.ProcessProject(125788) To packagesStacks.Count - TemplateProvider.ProcessProject(125784) Step TemplateProvider.ProcessProject(125804)
                    Dim itemWritten As Boolean = writer.ProcessProject(packagesStacks(index), TemplateProvider.ProcessProject(125792))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125796), TemplateProvider.ProcessProject(125800))
                    ServerToken.DoEvents()
                Next

                ' syncObjectAvailable and timerCache are written as two scalar entries before the
                ' keySites list.
                Dim ok103 As Boolean = writer.ProcessProject(syncObjectAvailable, TemplateProvider.ProcessProject(125808))
                Dim ok104 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125812), TemplateProvider.ProcessProject(125816))
                Dim ok105 As Boolean = writer.ProcessProject(timerCache, TemplateProvider.ProcessProject(125820))
                Dim ok106 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125824), TemplateProvider.ProcessProject(125828))

                ' keySites follows the standard count-then-elements layout.
                Dim ok107 As Boolean = writer.ProcessProject(keySites.Count, TemplateProvider.ProcessProject(125832))
                Dim ok108 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125836), TemplateProvider.ProcessProject(125840))
                For index As Integer = TemplateProvider.ProcessProject(125848) To keySites.Count - TemplateProvider.ProcessProject(125844) Step TemplateProvider.ProcessProject(125864)
                    Dim itemWritten As Boolean = writer.ProcessProject(keySites(index), TemplateProvider.ProcessProject(125852))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125856), TemplateProvider.ProcessProject(125860))
                    ServerToken.DoEvents()
                Next

                ' blocksAvailable is encoded by choosing one of two fixed constant pairs, two
                ' calls in each branch.
                If blocksAvailable Then
                    Dim ok109 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125868), TemplateProvider.ProcessProject(125872))
                    Dim ok110 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125876), TemplateProvider.ProcessProject(125880))
                Else
                    Dim ok111 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125884), TemplateProvider.ProcessProject(125888))
                    Dim ok112 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125892), TemplateProvider.ProcessProject(125896))
                End If

                ' Five scalar values follow in a fixed order: lockInitialized, currentCaption,
                ' windowEnabled, sessionInitialized and generatorHandle. Each has its own key and
                ' two-constant call.
                Dim ok113 As Boolean = writer.ProcessProject(lockInitialized, TemplateProvider.ProcessProject(125900))
                Dim ok114 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125904), TemplateProvider.ProcessProject(125908))
                Dim ok115 As Boolean = writer.ProcessProject(currentCaption, TemplateProvider.ProcessProject(125912))
                Dim ok116 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125916), TemplateProvider.ProcessProject(125920))
                Dim ok117 As Boolean = writer.ProcessProject(windowEnabled, TemplateProvider.ProcessProject(125924))
                Dim ok118 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125928), TemplateProvider.ProcessProject(125932))
                Dim ok119 As Boolean = writer.ProcessProject(sessionInitialized, TemplateProvider.ProcessProject(125936))
                Dim ok120 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125940), TemplateProvider.ProcessProject(125944))
                Dim ok121 As Boolean = writer.ProcessProject(generatorHandle, TemplateProvider.ProcessProject(125948))
                Dim ok122 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125952), TemplateProvider.ProcessProject(125956))

                ' lockSites and validSites are two count-prefixed lists written back to back.
                ' Their counts mark where each begins.
                Dim ok123 As Boolean = writer.ProcessProject(lockSites.Count, TemplateProvider.ProcessProject(125960))
                Dim ok124 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125964), TemplateProvider.ProcessProject(125968))
                For index As Integer = TemplateProvider.ProcessProject(125976) To lockSites.Count - TemplateProvider.ProcessProject(125972) Step TemplateProvider.ProcessProject(125992)
                    Dim itemWritten As Boolean = writer.ProcessProject(lockSites(index), TemplateProvider.ProcessProject(125980))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(125984), TemplateProvider.ProcessProject(125988))
                    ServerToken.DoEvents()
                Next

                ' validSites uses the same layout as lockSites, with its end bound read once at
                ' loop entry.
                Dim ok125 As Boolean = writer.ProcessProject(validSites.Count, TemplateProvider.ProcessProject(125996))
                Dim ok126 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126000), TemplateProvider.ProcessProject(126004))
                For index As Integer = TemplateProvider.ProcessProject(126012) To validSites.Count - TemplateProvider.ProcessProject(126008) Step TemplateProvider.ProcessProject(126028)
                    Dim itemWritten As Boolean = writer.ProcessProject(validSites(index), TemplateProvider.ProcessProject(126016))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126020), TemplateProvider.ProcessProject(126024))
                    ServerToken.DoEvents()
                Next

                ' lock is written as a single scalar value, just ahead of the pendingRequests
                ' count.
                Dim ok127 As Boolean = writer.ProcessProject(lock, TemplateProvider.ProcessProject(126032))
                Dim ok128 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126036), TemplateProvider.ProcessProject(126040))
                ' pendingRequests follows the count-then-elements layout. Because its Count is
                ' read once for the count entry and once for the loop bound, it must not change
                ' between those two reads.
                Dim ok129 As Boolean = writer.ProcessProject(pendingRequests.Count, TemplateProvider.ProcessProject(126044))
                Dim ok130 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126048), TemplateProvider.ProcessProject(126052))
                For index As Integer = TemplateProvider.ProcessProject(126060) To pendingRequests.Count - TemplateProvider.ProcessProject(126056) Step TemplateProvider.ProcessProject(126076)
                    Dim itemWritten As Boolean = writer.ProcessProject(pendingRequests(index), TemplateProvider.ProcessProject(126064))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126068), TemplateProvider.ProcessProject(126072))
                    ServerToken.DoEvents()
                Next

                ' colorSet is written as a value, and conditionStack then appends its own content
                ' right after it.
                Dim ok131 As Boolean = writer.ProcessProject(colorSet, TemplateProvider.ProcessProject(126080))
                Dim ok132 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126084), TemplateProvider.ProcessProject(126088))
                conditionStack.ProcessProject(writer)

                ' blocksEnabled selects between two fixed constant pairs, making two calls in
                ' either branch.
                If blocksEnabled Then
                    Dim ok133 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126092), TemplateProvider.ProcessProject(126096))
                    Dim ok134 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126100), TemplateProvider.ProcessProject(126104))
                Else
                    Dim ok135 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126108), TemplateProvider.ProcessProject(126112))
                    Dim ok136 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126116), TemplateProvider.ProcessProject(126120))
                End If

                ' Five scalar values in fixed order: urlID, versionHandle, generatorCache, logID
                ' and queryAvailable, each with a key and a trailing two-constant call.
                Dim ok137 As Boolean = writer.ProcessProject(urlID, TemplateProvider.ProcessProject(126124))
                Dim ok138 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126128), TemplateProvider.ProcessProject(126132))
                Dim ok139 As Boolean = writer.ProcessProject(versionHandle, TemplateProvider.ProcessProject(126136))
                Dim ok140 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126140), TemplateProvider.ProcessProject(126144))
                Dim ok141 As Boolean = writer.ProcessProject(generatorCache, TemplateProvider.ProcessProject(126148))
                Dim ok142 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126152), TemplateProvider.ProcessProject(126156))
                Dim ok143 As Boolean = writer.ProcessProject(logID, TemplateProvider.ProcessProject(126160))
                Dim ok144 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126164), TemplateProvider.ProcessProject(126168))
                Dim ok145 As Boolean = writer.ProcessProject(queryAvailable, TemplateProvider.ProcessProject(126172))
                Dim ok146 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126176), TemplateProvider.ProcessProject(126180))

                ' This is the only optional entry in the sequence. color and its two-constant call
                ' are written only when colorSetAvailable is true. Unlike the earlier flags, the
                ' output here is two calls shorter when the flag is false, and every later entry
                ' moves up accordingly.
                If colorSetAvailable Then
                    Dim ok147 As Boolean = writer.ProcessProject(color, TemplateProvider.ProcessProject(126184))
                    Dim ok148 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126188), TemplateProvider.ProcessProject(126192))
                End If

                ' prefixes is count-prefixed, with one value and one two-constant call per
                ' element.
                Dim ok149 As Boolean = writer.ProcessProject(prefixes.Count, TemplateProvider.ProcessProject(126196))
                Dim ok150 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126200), TemplateProvider.ProcessProject(126204))
                For index As Integer = TemplateProvider.ProcessProject(126212) To prefixes.Count - TemplateProvider.ProcessProject(126208) Step TemplateProvider.ProcessProject(126228)
                    Dim itemWritten As Boolean = writer.ProcessProject(prefixes(index), TemplateProvider.ProcessProject(126216))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126220), TemplateProvider.ProcessProject(126224))
                    ServerToken.DoEvents()
                Next

                ' childUri and filterEnabled are two scalar entries between the prefixes elements
                ' and the columnsOptions count.
                Dim ok151 As Boolean = writer.ProcessProject(childUri, TemplateProvider.ProcessProject(126232))
                Dim ok152 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126236), TemplateProvider.ProcessProject(126240))
                Dim ok153 As Boolean = writer.ProcessProject(filterEnabled, TemplateProvider.ProcessProject(126244))
                Dim ok154 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126248), TemplateProvider.ProcessProject(126252))

                ' columnsOptions uses the same nested layout as getSites. Its count is written
                ' first, then each element contributes two inner values, taken at fixed provider
                ' indexes, each with its own key and two-constant call.
                Dim ok155 As Boolean = writer.ProcessProject(columnsOptions.Count, TemplateProvider.ProcessProject(126256))
                Dim ok156 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126260), TemplateProvider.ProcessProject(126264))
                For index As Integer = TemplateProvider.ProcessProject(126272) To columnsOptions.Count - TemplateProvider.ProcessProject(126268) Step TemplateProvider.ProcessProject(126308)
                    ' Every columnsOptions element must support the inner index used here and the
                    ' one on the next write.
                    Dim itemWritten As Boolean = writer.ProcessProject(columnsOptions(index)(TemplateProvider.ProcessProject(126276)), TemplateProvider.ProcessProject(126280))
                    Dim itemEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126284), TemplateProvider.ProcessProject(126288))
                    Dim secondWritten As Boolean = writer.ProcessProject(columnsOptions(index)(TemplateProvider.ProcessProject(126292)), TemplateProvider.ProcessProject(126296))
                    Dim secondEnded As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126300), TemplateProvider.ProcessProject(126304))
                    ServerToken.DoEvents()
                Next

                ' The final run of scalar values is handlerList, activeKeywords, uriToken,
                ' lineHandle and fontInstance. These are the last entries written before the
                ' writer is flushed.
                Dim ok157 As Boolean = writer.ProcessProject(handlerList, TemplateProvider.ProcessProject(126312))
                Dim ok158 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126316), TemplateProvider.ProcessProject(126320))
                Dim ok159 As Boolean = writer.ProcessProject(activeKeywords, TemplateProvider.ProcessProject(126324))
                Dim ok160 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126328), TemplateProvider.ProcessProject(126332))
                Dim ok161 As Boolean = writer.ProcessProject(uriToken, TemplateProvider.ProcessProject(126336))
                Dim ok162 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126340), TemplateProvider.ProcessProject(126344))
                Dim ok163 As Boolean = writer.ProcessProject(lineHandle, TemplateProvider.ProcessProject(126348))
                Dim ok164 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126352), TemplateProvider.ProcessProject(126356))
                Dim ok165 As Boolean = writer.ProcessProject(fontInstance, TemplateProvider.ProcessProject(126360))
                Dim ok166 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126364), TemplateProvider.ProcessProject(126368))

                ' Flush runs after the last write and before cmb is read, so the value taken from
                ' the writer on the next line is collected only once every entry has gone through.
                writer.Flush()

                ' The writer's cmb result is stored in the bwf field of an item reached from
                ' rootContainer through a chain of ProcessProject calls and an Item lookup by
                ' lastCaption. This is the only place the saved content leaves the method, so
                ' lastCaption must name an item the collection holds.
                rootContainer.ProcessProject(TemplateProvider.ProcessProject(126372)).ProcessProject().ProcessProject.Item(lastCaption).bwf = writer.cmb()
                ' One more writer call happens only after cmb has been stored. It receives a
                ' Boolean computed by comparing a provider value with zero, and its result is kept
                ' in the closed local.
                Dim closed As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(126376) <> 0)
            End If
        End Sub

    End Class

End Class
