' Serializes and restores nested records of PartitionConverter through two stream-like objects.
' Constructors taking an IconToken.DirectoryFactory pull fields in a fixed order, and
' ProcessProject methods taking an IconToken.VectorDesigner push them back out in that same order.
' Every value is followed by a companion call that passes TemplateProvider constants, so reading
' and writing must keep the same value-then-companion rhythm. Lists go out as a count and then
' their elements, while fixed-size Single arrays carry no length of their own and rely on both
' sides using matching provider bounds. PluginCollection hands one reader or writer to each of its
' IconTree elements in turn. DirectoryStack also writes a flag as one of two constant pairs and
' ends with three values that are emitted only when its versionHandle reaches a provider
' threshold.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionConverter


        Partial Public NotInheritable Class DirectoryStack
            ''' <summary>
            ''' First thing ProcessProject emits: its count, then one value-and-companion pair per
            ''' entry.
            ''' </summary>
            Public lastCaption As List(Of Single)
            ''' <summary>
            ''' Each inner array is emitted element by element with no length of its own, so only
            ''' the outer count is written; anyone reading the groups back must already know how
            ''' long each one is.
            ''' </summary>
            Public bzg As List(Of Single())
            ''' <summary>
            ''' Emitted third, in the same count-then-pairs shape as lastCaption.
            ''' </summary>
            Public firstGenerator As List(Of Single)
            ''' <summary>
            ''' The scalar fields from here on are emitted in exactly the order of the write
            ''' statements in ProcessProject, which matches this declaration order. Reordering those
            ''' statements changes the stream, while reordering declarations alone does not.
            ''' </summary>
            Public bzh As Integer
            Public bzi As Integer
            Public firstOutput As Integer
            Public propStoreAvailable As Integer
            Public bzj As Single
            Public bzk As Single
            Public bzl As Single
            Public wrapperMap As Integer
            ''' <summary>
            ''' The value of this field is never written itself; ProcessProject chooses between two
            ''' fixed constant pairs depending on it.
            ''' </summary>
            Public bzm As Boolean
            Public bzn As Single
            Public bzo As Single
            Public lineDisposed As Integer
            Public parentQuery As Integer
            Public dataList As Integer
            Public bzp As Single
            Public bzq As Single
            Public bzr As Single
            Public syncObjectEnabled As Single
            Public sessionCache As Single
            Public parentOutput As Single
            Public captionInitialized As Single
            Public pathLength As Single
            Public fontInstance As Single
            Public lineHandle As Single
            Public uriToken As Single
            Public activeKeywords As Single
            Public handlerList As Single
            Public filterEnabled As Single
            Public color As Single
            Public childUri As Single
            Public bzs As Integer
            Public bzt As Integer
            Public bzu As Integer
            ''' <summary>
            ''' These three Singles form the only conditional tail of the record and are emitted
            ''' only when versionHandle passes the gate at the end of ProcessProject.
            ''' </summary>
            Public queryAvailable As Single
            Public logID As Single
            Public generatorCache As Single
            ''' <summary>
            ''' Read only by the final gate in ProcessProject, where it is compared with a
            ''' TemplateProvider.cfz threshold to decide whether the last three fields are emitted.
            ''' </summary>
            Private versionHandle As Single

            ''' <summary>
            ''' Emits the whole record into the given VectorDesigner: the three lists first, then
            ''' the scalars, the flag pair, more scalars and finally the version-gated trio. Each
            ''' list's Count is taken when its count is written and again at loop entry, so the
            ''' lists must not change while this runs or the emitted count and the emitted elements
            ''' would disagree.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)

                ' The count goes out before any element so that a reader can size its loop from
                ' it. The companion call right after it belongs to the layout just as it does
                ' after every element.
                Dim captionCountWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(137272), IconToken.VectorDesigner.SelectionSerializer))
                Dim captionCountWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137276), CType(TemplateProvider.ProcessProject(137280), IconToken.VectorDesigner.SelectionSerializer))
                ' A For loop evaluates its upper bound once, on entry, so the iteration range is
                ' fixed from the same Count that was just emitted.
                For index = TemplateProvider.ProcessProject(137288) To Me.lastCaption.Count - TemplateProvider.ProcessProject(137284) Step TemplateProvider.ProcessProject(137304)
                    Dim captionValueWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption(index), CType(TemplateProvider.ProcessProject(137292), IconToken.VectorDesigner.SelectionSerializer))
                    Dim captionValueWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137296), CType(TemplateProvider.ProcessProject(137300), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                ' The outer count is the only length ever written for bzg.
                Dim groupCountWritten As Boolean = lastCaption.ProcessProject(bzg.Count, CType(TemplateProvider.ProcessProject(137308), IconToken.VectorDesigner.SelectionSerializer))
                Dim groupCountWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137312), CType(TemplateProvider.ProcessProject(137316), IconToken.VectorDesigner.SelectionSerializer))
                ' Outer loop over groups; each group is emitted in full before the next, so the
                ' stream holds the groups one after another with nothing marking where a group
                ' ends.
                For groupIndex = TemplateProvider.ProcessProject(137324) To bzg.Count - TemplateProvider.ProcessProject(137320) Step TemplateProvider.ProcessProject(137352)
                    ' Bounded by the array's own Count(), so each group is emitted at whatever
                    ' length it currently has. That works only if the consumer expects the same
                    ' length per group.
                    For index = TemplateProvider.ProcessProject(137332) To bzg(groupIndex).Count() - TemplateProvider.ProcessProject(137328) Step TemplateProvider.ProcessProject(137348)
                        Dim groupValueWritten As Boolean = lastCaption.ProcessProject(bzg(groupIndex)(index), CType(TemplateProvider.ProcessProject(137336), IconToken.VectorDesigner.SelectionSerializer))
                        Dim groupValueWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137340), CType(TemplateProvider.ProcessProject(137344), IconToken.VectorDesigner.SelectionSerializer))
                        ServerToken.cis()
                    Next
                    ServerToken.cis()
                Next

                ' Third list, same shape as the first: count and companion, then value pairs.
                Dim generatorCountWritten As Boolean = lastCaption.ProcessProject(firstGenerator.Count, CType(TemplateProvider.ProcessProject(137356), IconToken.VectorDesigner.SelectionSerializer))
                Dim generatorCountWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137360), CType(TemplateProvider.ProcessProject(137364), IconToken.VectorDesigner.SelectionSerializer))
                For index = TemplateProvider.ProcessProject(137372) To firstGenerator.Count - TemplateProvider.ProcessProject(137368) Step TemplateProvider.ProcessProject(137388)
                    Dim generatorValueWritten As Boolean = lastCaption.ProcessProject(firstGenerator(index), CType(TemplateProvider.ProcessProject(137376), IconToken.VectorDesigner.SelectionSerializer))
                    Dim generatorValueWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137380), CType(TemplateProvider.ProcessProject(137384), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' Scalars follow the lists directly. Each one is a single value call followed by
                ' its companion call, with no field tag, so position alone identifies a field.
                Dim bzhWritten As Boolean = lastCaption.ProcessProject(Me.bzh, CType(TemplateProvider.ProcessProject(137392), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzhWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137396), CType(TemplateProvider.ProcessProject(137400), IconToken.VectorDesigner.SelectionSerializer))

                Dim bziWritten As Boolean = lastCaption.ProcessProject(Me.bzi, CType(TemplateProvider.ProcessProject(137404), IconToken.VectorDesigner.SelectionSerializer))
                Dim bziWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137408), CType(TemplateProvider.ProcessProject(137412), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstOutputWritten As Boolean = lastCaption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(137416), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstOutputWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137420), CType(TemplateProvider.ProcessProject(137424), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreAvailableWritten As Boolean = lastCaption.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(137428), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreAvailableWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137432), CType(TemplateProvider.ProcessProject(137436), IconToken.VectorDesigner.SelectionSerializer))
                ' The write calls pass a mix of Integer and Single fields; a field's type is part
                ' of what goes out at this position.
                Dim bzjWritten As Boolean = lastCaption.ProcessProject(Me.bzj, CType(TemplateProvider.ProcessProject(137440), IconToken.VectorDesigner.SelectionSerializer))

                Dim bzjWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137444), CType(TemplateProvider.ProcessProject(137448), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzkWritten As Boolean = lastCaption.ProcessProject(Me.bzk, CType(TemplateProvider.ProcessProject(137452), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzkWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137456), CType(TemplateProvider.ProcessProject(137460), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzlWritten As Boolean = lastCaption.ProcessProject(Me.bzl, CType(TemplateProvider.ProcessProject(137464), IconToken.VectorDesigner.SelectionSerializer))

                Dim bzlWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137468), CType(TemplateProvider.ProcessProject(137472), IconToken.VectorDesigner.SelectionSerializer))
                Dim wrapperMapWritten As Boolean = lastCaption.ProcessProject(Me.wrapperMap, CType(TemplateProvider.ProcessProject(137476), IconToken.VectorDesigner.SelectionSerializer))
                Dim wrapperMapWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137480), CType(TemplateProvider.ProcessProject(137484), IconToken.VectorDesigner.SelectionSerializer))
                ' Both branches issue exactly two calls, so the record has the same number of
                ' entries whether bzm is True or False. Only the constants passed tell the two
                ' states apart.
                If Me.bzm Then
                    Dim flagWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137488), CType(TemplateProvider.ProcessProject(137492), IconToken.VectorDesigner.SelectionSerializer))
                    Dim flagWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137496), CType(TemplateProvider.ProcessProject(137500), IconToken.VectorDesigner.SelectionSerializer))
                Else
                    Dim flagWritten3 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137504), CType(TemplateProvider.ProcessProject(137508), IconToken.VectorDesigner.SelectionSerializer))
                    Dim flagWritten4 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137512), CType(TemplateProvider.ProcessProject(137516), IconToken.VectorDesigner.SelectionSerializer))
                End If
                ' The scalar sequence resumes after the flag pair, so bzn's position depends on
                ' the flag always taking exactly two calls.
                Dim bznWritten As Boolean = lastCaption.ProcessProject(Me.bzn, CType(TemplateProvider.ProcessProject(137520), IconToken.VectorDesigner.SelectionSerializer))

                Dim bznWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137524), CType(TemplateProvider.ProcessProject(137528), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzoWritten As Boolean = lastCaption.ProcessProject(Me.bzo, CType(TemplateProvider.ProcessProject(137532), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzoWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137536), CType(TemplateProvider.ProcessProject(137540), IconToken.VectorDesigner.SelectionSerializer))
                Dim lineDisposedWritten As Boolean = lastCaption.ProcessProject(Me.lineDisposed, CType(TemplateProvider.ProcessProject(137544), IconToken.VectorDesigner.SelectionSerializer))

                Dim lineDisposedWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137548), CType(TemplateProvider.ProcessProject(137552), IconToken.VectorDesigner.SelectionSerializer))
                Dim parentQueryWritten As Boolean = lastCaption.ProcessProject(Me.parentQuery, CType(TemplateProvider.ProcessProject(137556), IconToken.VectorDesigner.SelectionSerializer))
                Dim parentQueryWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137560), CType(TemplateProvider.ProcessProject(137564), IconToken.VectorDesigner.SelectionSerializer))
                Dim dataListWritten As Boolean = lastCaption.ProcessProject(Me.dataList, CType(TemplateProvider.ProcessProject(137568), IconToken.VectorDesigner.SelectionSerializer))

                Dim dataListWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137572), CType(TemplateProvider.ProcessProject(137576), IconToken.VectorDesigner.SelectionSerializer))

                ' Start of the long run of Single fields that ends at childUri. Each field takes
                ' one value call plus one companion call.
                Dim bzpWritten As Boolean = lastCaption.ProcessProject(Me.bzp, CType(TemplateProvider.ProcessProject(137580), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzpWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137584), CType(TemplateProvider.ProcessProject(137588), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzqWritten As Boolean = lastCaption.ProcessProject(Me.bzq, CType(TemplateProvider.ProcessProject(137592), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzqWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137596), CType(TemplateProvider.ProcessProject(137600), IconToken.VectorDesigner.SelectionSerializer))

                Dim bzrWritten As Boolean = lastCaption.ProcessProject(Me.bzr, CType(TemplateProvider.ProcessProject(137604), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzrWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137608), CType(TemplateProvider.ProcessProject(137612), IconToken.VectorDesigner.SelectionSerializer))
                Dim syncObjectEnabledWritten As Boolean = lastCaption.ProcessProject(Me.syncObjectEnabled, CType(TemplateProvider.ProcessProject(137616), IconToken.VectorDesigner.SelectionSerializer))
                Dim syncObjectEnabledWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137620), CType(TemplateProvider.ProcessProject(137624), IconToken.VectorDesigner.SelectionSerializer))

                Dim sessionCacheWritten As Boolean = lastCaption.ProcessProject(Me.sessionCache, CType(TemplateProvider.ProcessProject(137628), IconToken.VectorDesigner.SelectionSerializer))
                Dim sessionCacheWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137632), CType(TemplateProvider.ProcessProject(137636), IconToken.VectorDesigner.SelectionSerializer))
                Dim parentOutputWritten As Boolean = lastCaption.ProcessProject(Me.parentOutput, CType(TemplateProvider.ProcessProject(137640), IconToken.VectorDesigner.SelectionSerializer))

                Dim parentOutputWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137644), CType(TemplateProvider.ProcessProject(137648), IconToken.VectorDesigner.SelectionSerializer))
                Dim captionInitializedWritten As Boolean = lastCaption.ProcessProject(Me.captionInitialized, CType(TemplateProvider.ProcessProject(137652), IconToken.VectorDesigner.SelectionSerializer))
                Dim captionInitializedWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137656), CType(TemplateProvider.ProcessProject(137660), IconToken.VectorDesigner.SelectionSerializer))
                Dim pathLengthWritten As Boolean = lastCaption.ProcessProject(Me.pathLength, CType(TemplateProvider.ProcessProject(137664), IconToken.VectorDesigner.SelectionSerializer))
                Dim pathLengthWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137668), CType(TemplateProvider.ProcessProject(137672), IconToken.VectorDesigner.SelectionSerializer))

                Dim fontInstanceWritten As Boolean = lastCaption.ProcessProject(Me.fontInstance, CType(TemplateProvider.ProcessProject(137676), IconToken.VectorDesigner.SelectionSerializer))
                Dim fontInstanceWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137680), CType(TemplateProvider.ProcessProject(137684), IconToken.VectorDesigner.SelectionSerializer))
                Dim lineHandleWritten As Boolean = lastCaption.ProcessProject(Me.lineHandle, CType(TemplateProvider.ProcessProject(137688), IconToken.VectorDesigner.SelectionSerializer))
                Dim lineHandleWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137692), CType(TemplateProvider.ProcessProject(137696), IconToken.VectorDesigner.SelectionSerializer))

                ' Still part of the unconditional Single run; adding or removing a field anywhere
                ' in this run shifts every later field in the stream.
                Dim uriTokenWritten As Boolean = lastCaption.ProcessProject(Me.uriToken, CType(TemplateProvider.ProcessProject(137700), IconToken.VectorDesigner.SelectionSerializer))
                Dim uriTokenWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137704), CType(TemplateProvider.ProcessProject(137708), IconToken.VectorDesigner.SelectionSerializer))
                Dim activeKeywordsWritten As Boolean = lastCaption.ProcessProject(Me.activeKeywords, CType(TemplateProvider.ProcessProject(137712), IconToken.VectorDesigner.SelectionSerializer))
                Dim activeKeywordsWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137716), CType(TemplateProvider.ProcessProject(137720), IconToken.VectorDesigner.SelectionSerializer))

                Dim handlerListWritten As Boolean = lastCaption.ProcessProject(Me.handlerList, CType(TemplateProvider.ProcessProject(137724), IconToken.VectorDesigner.SelectionSerializer))
                Dim handlerListWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137728), CType(TemplateProvider.ProcessProject(137732), IconToken.VectorDesigner.SelectionSerializer))
                Dim filterEnabledWritten As Boolean = lastCaption.ProcessProject(Me.filterEnabled, CType(TemplateProvider.ProcessProject(137736), IconToken.VectorDesigner.SelectionSerializer))
                Dim filterEnabledWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137740), CType(TemplateProvider.ProcessProject(137744), IconToken.VectorDesigner.SelectionSerializer))
                Dim colorWritten As Boolean = lastCaption.ProcessProject(Me.color, CType(TemplateProvider.ProcessProject(137748), IconToken.VectorDesigner.SelectionSerializer))
                Dim colorWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137752), CType(TemplateProvider.ProcessProject(137756), IconToken.VectorDesigner.SelectionSerializer))
                Dim childUriWritten As Boolean = lastCaption.ProcessProject(Me.childUri, CType(TemplateProvider.ProcessProject(137760), IconToken.VectorDesigner.SelectionSerializer))

                Dim childUriWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137764), CType(TemplateProvider.ProcessProject(137768), IconToken.VectorDesigner.SelectionSerializer))
                ' The three Integers bzs, bzt and bzu close the unconditional part of the record.
                Dim bzsWritten As Boolean = lastCaption.ProcessProject(Me.bzs, CType(TemplateProvider.ProcessProject(137772), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzsWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137776), CType(TemplateProvider.ProcessProject(137780), IconToken.VectorDesigner.SelectionSerializer))
                Dim bztWritten As Boolean = lastCaption.ProcessProject(Me.bzt, CType(TemplateProvider.ProcessProject(137784), IconToken.VectorDesigner.SelectionSerializer))

                Dim bztWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137788), CType(TemplateProvider.ProcessProject(137792), IconToken.VectorDesigner.SelectionSerializer))
                Dim bzuWritten As Boolean = lastCaption.ProcessProject(Me.bzu, CType(TemplateProvider.ProcessProject(137796), IconToken.VectorDesigner.SelectionSerializer))

                Dim bzuWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137800), CType(TemplateProvider.ProcessProject(137804), IconToken.VectorDesigner.SelectionSerializer))



                ' When versionHandle is below the threshold, the record ends after bzu's pair, so
                ' a consumer must apply the same comparison to know whether more follows. For
                ' example, at or above the threshold six extra calls are made: three values, each
                ' with its companion.
                If Me.versionHandle >= TemplateProvider.cfz(137808) Then
                    Dim queryAvailableWritten As Boolean = lastCaption.ProcessProject(Me.queryAvailable, CType(TemplateProvider.ProcessProject(137812), IconToken.VectorDesigner.SelectionSerializer))
                    Dim queryAvailableWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137816), CType(TemplateProvider.ProcessProject(137820), IconToken.VectorDesigner.SelectionSerializer))
                    Dim logIDWritten As Boolean = lastCaption.ProcessProject(Me.logID, CType(TemplateProvider.ProcessProject(137824), IconToken.VectorDesigner.SelectionSerializer))
                    Dim logIDWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137828), CType(TemplateProvider.ProcessProject(137832), IconToken.VectorDesigner.SelectionSerializer))
                    Dim generatorCacheWritten As Boolean = lastCaption.ProcessProject(Me.generatorCache, CType(TemplateProvider.ProcessProject(137836), IconToken.VectorDesigner.SelectionSerializer))
                    Dim generatorCacheWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(137840), CType(TemplateProvider.ProcessProject(137844), IconToken.VectorDesigner.SelectionSerializer))
                End If
            End Sub
        End Class


        ''' <summary>
        ''' Ordered list of IconTree records. The constructor and ProcessProject mirror each other:
        ''' each handles the count first and then passes the same reader or writer to every element
        ''' in list order.
        ''' </summary>
        Public NotInheritable Class PluginCollection
            ''' <summary>
            ''' List order is stream order: element i is read and written as the i-th block after
            ''' the count.
            ''' </summary>
            Public lastCaption As List(Of IconTree)

            ''' <summary>
            ''' Builds the list straight from the reader into a fresh List, so a new instance holds
            ''' exactly what the reader yields, in the order it yields it.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of IconTree)

                ' ReadInt32 supplies the element count once, at loop entry. Each IconTree
                ' constructor then consumes its own fields from the shared reader and leaves it
                ' positioned for the next element.
                For index = TemplateProvider.ProcessProject(138440) To ReadInt32(lastCaption, 138432) - TemplateProvider.ProcessProject(138436) Step TemplateProvider.ProcessProject(138448)
                    ' With a zero count the loop body never runs, so an empty list consumes only
                    ' the count and its separator.
                    Me.lastCaption.Add(New IconTree(lastCaption))
                    ServerToken.cis()
                Next
            End Sub

            ''' <summary>
            ''' Writes the count with its companion and then lets each IconTree emit itself,
            ''' producing the layout the constructor reads back.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim countWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(138408), IconToken.VectorDesigner.SelectionSerializer))
                Dim countWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138412), CType(TemplateProvider.ProcessProject(138416), IconToken.VectorDesigner.SelectionSerializer))
                For index = TemplateProvider.ProcessProject(138424) To Me.lastCaption.Count - TemplateProvider.ProcessProject(138420) Step TemplateProvider.ProcessProject(138428)
                    ' Elements are delegated without any per-element length, so a change to
                    ' IconTree's fields changes how many calls every element spans and shifts
                    ' everything after it.
                    Me.lastCaption(index).ProcessProject(lastCaption)
                    ServerToken.cis()
                Next
            End Sub
            ''' <summary>
            ''' A single record made of one Integer, a fixed-length Single array and a Boolean flag.
            ''' Its constructor and ProcessProject handle these three in the same order.
            ''' </summary>
            Public NotInheritable Class IconTree
                Public lastCaption As Integer
                ''' <summary>
                ''' Sized by a provider constant rather than by a count from the stream. Both the
                ''' read and the write loops use fixed provider bounds, so this array is emitted
                ''' with no count before it.
                ''' </summary>
                Public cek As Single()
                Public cel As Boolean

                ''' <summary>
                ''' Sets every field to a default first and then overwrites each one from the
                ''' reader, in the order Integer, array values, flag.
                ''' </summary>
                Public Sub New(lastCaption As IconToken.DirectoryFactory)
                    Me.lastCaption = TemplateProvider.ProcessProject(150320)

                    ' Allocates the array at its provider-given size so that the fixed-bound read
                    ' loop below has a slot for every index it visits.
                    Me.cek = New Single(TemplateProvider.ProcessProject(150324) - 1) {}
                    Me.cel = TemplateProvider.ProcessProject(150328) <> 0

                    ' Each read through a TreeNodeSite selector is followed by a reader call with
                    ' a provider constant, matching the companion call the writer makes after each
                    ' value.
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150332), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150336))

                    ' The bounds are fixed, not read from the stream: the number of Singles is
                    ' part of the format itself. The bounds must stay within the array allocated
                    ' above.
                    For index = TemplateProvider.ProcessProject(150340) To TemplateProvider.ProcessProject(150356) Step TemplateProvider.ProcessProject(150352)
                        ' clx is the reader call that yields a Single, used here because cek holds
                        ' Single values, while the Integer fields use the ProcessProject overload.
                        Me.cek(index) = lastCaption.clx(CType(TemplateProvider.ProcessProject(150344), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(150348))
                        ServerToken.cis()
                    Next
                    ' The flag arrives as an Integer and becomes True only when it equals one
                    ' specific provider constant. Any other value, including an unexpected one,
                    ' yields False instead of an error.
                    Me.cel = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150360), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(150364)
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150368))
                End Sub

                ''' <summary>
                ''' Writes the Integer, the fixed run of Singles and then the flag pair, in the
                ''' order the constructor reads them.
                ''' </summary>
                Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                    Dim captionWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(150252), IconToken.VectorDesigner.SelectionSerializer))
                    Dim captionWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150256), CType(TemplateProvider.ProcessProject(150260), IconToken.VectorDesigner.SelectionSerializer))
                    ' These bounds come from different provider constants than the constructor's
                    ' loop. Both must cover the same range, or the array and the stream fall out
                    ' of step.
                    For index = TemplateProvider.ProcessProject(150264) To TemplateProvider.ProcessProject(150284) Step TemplateProvider.ProcessProject(150280)
                        Dim valueWritten As Boolean = lastCaption.ProcessProject(Me.cek(index), CType(TemplateProvider.ProcessProject(150268), IconToken.VectorDesigner.SelectionSerializer))
                        Dim valueWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150272), CType(TemplateProvider.ProcessProject(150276), IconToken.VectorDesigner.SelectionSerializer))
                        ServerToken.cis()
                    Next


                    ' As in DirectoryStack, the flag is encoded by which constant pair is written,
                    ' and both branches make two calls so the record length does not depend on
                    ' cel.
                    If Me.cel Then
                        Dim flagWritten As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150288), CType(TemplateProvider.ProcessProject(150292), IconToken.VectorDesigner.SelectionSerializer))
                        Dim flagWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150296), CType(TemplateProvider.ProcessProject(150300), IconToken.VectorDesigner.SelectionSerializer))
                    Else
                        Dim flagWritten3 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150304), CType(TemplateProvider.ProcessProject(150308), IconToken.VectorDesigner.SelectionSerializer))
                        Dim flagWritten4 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(150312), CType(TemplateProvider.ProcessProject(150316), IconToken.VectorDesigner.SelectionSerializer))
                    End If

                End Sub
            End Class
        End Class

        ''' <summary>
        ''' A record of four Integers, a list of fixed-size Single groups, a list of Integers and
        ''' one trailing Integer. The constructor reads this sequence and ProcessProject writes the
        ''' same one.
        ''' </summary>
        Public NotInheritable Class ToolbarManager
            Public lastCaption As Integer
            Public firstGenerator As Integer
            Public firstOutput As Integer
            Public propStoreAvailable As Integer
            ''' <summary>
            ''' Every group the constructor creates has the same provider-given length, and no
            ''' per-group length is written.
            ''' </summary>
            Public bzv As List(Of Single())
            ''' <summary>
            ''' Stored in the stream as a count followed by one Integer per entry.
            ''' </summary>
            Public bzw As List(Of Integer)
            Public wrapperMap As Integer

            ''' <summary>
            ''' Sets defaults and empty lists first, then reads every field from the reader in
            ''' stream order, each read followed by its fixed companion reader call.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                ' These defaults are overwritten by the reads below.
                Me.lastCaption = TemplateProvider.ProcessProject(138596)
                Me.firstGenerator = TemplateProvider.ProcessProject(138600)
                Me.firstOutput = TemplateProvider.ProcessProject(138604)
                Me.propStoreAvailable = TemplateProvider.ProcessProject(138608)
                Me.bzv = New List(Of Single())
                Me.bzw = New List(Of Integer)
                Me.wrapperMap = TemplateProvider.ProcessProject(138612)

                ' The four leading Integers are read one after another, in the same order
                ' ProcessProject writes them.
                Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138616), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138620))
                Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138624), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138628))
                Me.firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138632), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138636))
                Me.propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138640), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138644))

                ' The group count is read once at loop entry. Each pass builds one complete group
                ' before the next count-driven pass begins.
                For index = TemplateProvider.ProcessProject(138656) To ReadInt32(lastCaption, 138648) - TemplateProvider.ProcessProject(138652) Step TemplateProvider.ProcessProject(138688)
                    ' A fresh array at the provider-defined size for each group, since the stream
                    ' itself gives no length for it.
                    Dim values As Single() = New Single(TemplateProvider.ProcessProject(138664) - 1) {}
                    ' A fixed inner range, not driven by the stream: every group takes the same
                    ' number of Single reads.
                    For valueIndex = TemplateProvider.ProcessProject(138668) To TemplateProvider.ProcessProject(138684) Step TemplateProvider.ProcessProject(138680)
                        values(valueIndex) = lastCaption.clx(CType(TemplateProvider.ProcessProject(138672), IconToken.DirectoryFactory.TreeNodeSite))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(138676))
                        ServerToken.cis()
                    Next

                    ' Each group is its own array instance, so changing one group later has no
                    ' effect on the others.
                    Me.bzv.Add(values)
                    ServerToken.cis()
                Next

                ' The Integer list follows the same shape: count and separator, then each entry
                ' followed by a fixed reader call.
                For index = TemplateProvider.ProcessProject(138700) To ReadInt32(lastCaption, 138692) - TemplateProvider.ProcessProject(138696) Step TemplateProvider.ProcessProject(138716)

                    ' One Integer per entry, read with the same selector-and-companion pattern as
                    ' the scalar fields.
                    Me.bzw.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138708), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(138712))
                    ServerToken.cis()
                Next

                ' The trailing Integer is read last, after both lists, matching where
                ' ProcessProject writes it.
                Me.wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138720), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138724))
            End Sub

            ''' <summary>
            ''' Writes the four Integers, the groups, the Integer list and wrapperMap, in the exact
            ''' order the constructor reads them.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                Dim captionWritten As Boolean = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(138452), IconToken.VectorDesigner.SelectionSerializer))
                Dim captionWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138456), CType(TemplateProvider.ProcessProject(138460), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstGeneratorWritten As Boolean = lastCaption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(138464), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstGeneratorWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138468), CType(TemplateProvider.ProcessProject(138472), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstOutputWritten As Boolean = lastCaption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(138476), IconToken.VectorDesigner.SelectionSerializer))
                Dim firstOutputWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138480), CType(TemplateProvider.ProcessProject(138484), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreAvailableWritten As Boolean = lastCaption.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(138488), IconToken.VectorDesigner.SelectionSerializer))
                Dim propStoreAvailableWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138492), CType(TemplateProvider.ProcessProject(138496), IconToken.VectorDesigner.SelectionSerializer))

                ' Only the number of groups is written, not any group's length.
                Dim groupCountWritten As Boolean = lastCaption.ProcessProject(Me.bzv.Count, CType(TemplateProvider.ProcessProject(138500), IconToken.VectorDesigner.SelectionSerializer))
                Dim groupCountWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138504), CType(TemplateProvider.ProcessProject(138508), IconToken.VectorDesigner.SelectionSerializer))

                ' Each group is written in full before the next one starts.
                For index = TemplateProvider.ProcessProject(138516) To Me.bzv.Count - TemplateProvider.ProcessProject(138512) Step TemplateProvider.ProcessProject(138544)
                    ' Bounded by the array's own length, while the constructor reads a fixed
                    ' provider-sized count. Groups placed in bzv must therefore keep that size, or
                    ' a later read will misalign.
                    For valueIndex = TemplateProvider.ProcessProject(138524) To Me.bzv(index).Count() - TemplateProvider.ProcessProject(138520) Step TemplateProvider.ProcessProject(138540)
                        Dim groupValueWritten As Boolean = lastCaption.ProcessProject(Me.bzv(index)(valueIndex), CType(TemplateProvider.ProcessProject(138528), IconToken.VectorDesigner.SelectionSerializer))
                        Dim groupValueWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138532), CType(TemplateProvider.ProcessProject(138536), IconToken.VectorDesigner.SelectionSerializer))
                    Next
                    ServerToken.cis()
                Next

                ' The Integer list goes out as its count followed by each entry with its companion
                ' write. An empty list writes only the count and its separator.
                Dim entryCountWritten As Boolean = lastCaption.ProcessProject(Me.bzw.Count, CType(TemplateProvider.ProcessProject(138548), IconToken.VectorDesigner.SelectionSerializer))
                Dim entryCountWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138552), CType(TemplateProvider.ProcessProject(138556), IconToken.VectorDesigner.SelectionSerializer))
                For index = TemplateProvider.ProcessProject(138564) To Me.bzw.Count - TemplateProvider.ProcessProject(138560) Step TemplateProvider.ProcessProject(138580)
                    Dim entryWritten As Boolean = lastCaption.ProcessProject(Me.bzw(index), CType(TemplateProvider.ProcessProject(138568), IconToken.VectorDesigner.SelectionSerializer))
                    Dim entryWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138572), CType(TemplateProvider.ProcessProject(138576), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next
                ' The trailing Integer comes last, after the Integer list, just as the constructor
                ' expects.
                Dim wrapperMapWritten As Boolean = lastCaption.ProcessProject(Me.wrapperMap, CType(TemplateProvider.ProcessProject(138584), IconToken.VectorDesigner.SelectionSerializer))
                Dim wrapperMapWritten2 As Boolean = lastCaption.ProcessProject(TemplateProvider.ProcessProject(138588), CType(TemplateProvider.ProcessProject(138592), IconToken.VectorDesigner.SelectionSerializer))
            End Sub
        End Class

        Partial Public NotInheritable Class OutlineEditor

            ''' <summary>
            ''' Replaces lastCaption with a new list of SelectionStream records, each one built from
            ''' the given reader.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of SelectionStream)

                ' The count and its separator are read once in the loop header, and each
                ' SelectionStream is constructed in file order so that it reads from where the
                ' previous one stopped.
                For index = TemplateProvider.ProcessProject(138760) To ReadInt32(lastCaption, 138752) - TemplateProvider.ProcessProject(138756) Step TemplateProvider.ProcessProject(138768)

                    Me.lastCaption.Add(New SelectionStream(lastCaption))
                    ServerToken.cis()
                Next
            End Sub

        End Class

    End Class

End Class
