' Reads and writes the state of two nested classes from and to the reader and writer types nested
' in IconToken. DeploymentContext holds five scalar fields, and ActivatorConverter holds an
' integer list, a boolean list and one trailing integer. In each class, the constructor takes an
' IconToken.DirectoryFactory and reads the fields in a fixed order. The ProcessProject overload
' takes an IconToken.VectorDesigner and writes the same fields in the same order. Each value read
' is followed by one more reader call, and each value written by one more write. Both sides must
' change together, or the writer's output no longer lines up with the reader.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class TemplateAttribute
            Partial Public NotInheritable Class DeploymentContext

                ''' <summary>
                ''' Builds the object from the reader. Each of the five fields is read in turn:
                ''' lastCaption, firstGenerator, firstOutput, propStoreAvailable and then
                ''' wrapperMap. The parameter is also named lastCaption, so the bare name means the
                ''' reader and Me.lastCaption means the field.
                ''' </summary>
                Public Sub New(lastCaption As IconToken.DirectoryFactory)
                    ' These five fields first take values from TemplateProvider, and the reads
                    ' below replace each of them. After construction, all five hold what came from
                    ' the reader.
                    Me.lastCaption = TemplateProvider.ProcessProject(150192)
                    Me.firstGenerator = TemplateProvider.ProcessProject(150196)
                    Me.firstOutput = TemplateProvider.ProcessProject(150200)
                    Me.propStoreAvailable = TemplateProvider.ProcessProject(150204)
                    Me.wrapperMap = TemplateProvider.ProcessProject(150208)

                    ' Each read passes a TemplateProvider value, cast to TreeNodeSite, to choose
                    ' how the reader decodes it. The result goes into the matching field.
                    Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150212), IconToken.DirectoryFactory.TreeNodeSite))
                    ' A second reader call follows every field read and passes one more
                    ' TemplateProvider value. Dropping or reordering these calls would shift every
                    ' later read.
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150216))
                    Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150220), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150224))
                    Me.firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150228), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150232))
                    Me.propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150236), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150240))
                    Me.wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(150244), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150248))
                End Sub

                ''' <summary>
                ''' Writes the five fields in the constructor's read order. Each field write is
                ''' followed by a write of a TemplateProvider value, which mirrors the extra reader
                ''' call after each read.
                ''' </summary>
                Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                    ' Every write passes a value plus a TemplateProvider value cast to
                    ' SelectionSerializer, which selects how the writer encodes it.
                    lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(150132), IconToken.VectorDesigner.SelectionSerializer))
                    ' This write carries no field data, only TemplateProvider values. It sits
                    ' between field writes in the same places where the constructor makes its
                    ' extra reader calls.
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150136), CType(TemplateProvider.ProcessProject(150140), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(150144), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150148), CType(TemplateProvider.ProcessProject(150152), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(150156), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150160), CType(TemplateProvider.ProcessProject(150164), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(150168), IconToken.VectorDesigner.SelectionSerializer))

                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150172), CType(TemplateProvider.ProcessProject(150176), IconToken.VectorDesigner.SelectionSerializer))
                    ' wrapperMap is the last field written, matching its place as the last field
                    ' read.
                    lastCaption.ProcessProject(Me.wrapperMap, CType(TemplateProvider.ProcessProject(150180), IconToken.VectorDesigner.SelectionSerializer))

                    ' This closing write follows wrapperMap, just as a reader call follows the
                    ' wrapperMap read in the constructor.
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(150184), CType(TemplateProvider.ProcessProject(150188), IconToken.VectorDesigner.SelectionSerializer))

                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Holds a list of integers, a list of booleans and one integer. The constructor fills them
        ''' from a reader, and ProcessProject writes them back as a count followed by the items.
        ''' </summary>
        Public NotInheritable Class ActivatorConverter
            ''' <summary>
            ''' Integer items, read one per loop step in the constructor. The writer emits their
            ''' count before the items.
            ''' </summary>
            Public lastCaption As List(Of Integer)
            ''' <summary>
            ''' Boolean items. The reader stores each one as the result of comparing the decoded
            ''' value with a TemplateProvider value.
            ''' </summary>
            Public bze As List(Of Boolean)
            ''' <summary>
            ''' Single integer read and written after both lists.
            ''' </summary>
            Public bzf As Integer

            ''' <summary>
            ''' The lists start out empty and only grow here, so the item counts always match what
            ''' the reader reported. The bare name lastCaption is the reader parameter, and
            ''' Me.lastCaption is the list.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of Integer)
                Me.bze = New List(Of Boolean)
                Me.bzf = TemplateProvider.ProcessProject(136876)

                ' The upper bound comes from ReadInt32 on the reader, adjusted by a
                ' TemplateProvider value. The start and step also come from TemplateProvider. If
                ' the count read makes the range empty, the loop adds no items.
                For i = TemplateProvider.ProcessProject(136888) To ReadInt32(lastCaption, 136880) - TemplateProvider.ProcessProject(136884) Step TemplateProvider.ProcessProject(136904)
                    ' Each step decodes one value and appends it. An extra reader call follows,
                    ' the same pattern used for the scalar fields.
                    Me.lastCaption.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136896), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(136900))
                    ' ServerToken.cis is called once per loop step, in both the reading and the
                    ' writing loops of this class.
                    ServerToken.cis()
                Next

                ' The boolean list is read the same way as the integer list, with its own count
                ' taken from ReadInt32.
                For i = TemplateProvider.ProcessProject(136916) To ReadInt32(lastCaption, 136908) - TemplateProvider.ProcessProject(136912) Step TemplateProvider.ProcessProject(136936)
                    ' A decoded value is stored as True only when it equals the TemplateProvider
                    ' value. Any other value becomes False.
                    Me.bze.Add(lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136924), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(136928))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(136932))
                    ServerToken.cis()
                Next

                ' bzf is read last, after both lists, and replaces the default it was given
                ' earlier.
                Me.bzf = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(136940), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136944))
            End Sub

            ''' <summary>
            ''' Writes the state in the constructor's read order: the integer count and items, then
            ''' the boolean count and items, then bzf.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As IconToken.VectorDesigner)
                ' The count is written from the list's Count, so it always matches the number of
                ' items that follow.
                lastCaption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(136772), IconToken.VectorDesigner.SelectionSerializer))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136776), CType(TemplateProvider.ProcessProject(136780), IconToken.VectorDesigner.SelectionSerializer))
                ' The loop variable indexes Me.lastCaption directly. The TemplateProvider start
                ' and end adjustment must therefore keep i inside the list's range, or the indexer
                ' throws.
                For i = TemplateProvider.ProcessProject(136788) To Me.lastCaption.Count - TemplateProvider.ProcessProject(136784) Step TemplateProvider.ProcessProject(136804)
                    lastCaption.ProcessProject(Me.lastCaption(i), CType(TemplateProvider.ProcessProject(136792), IconToken.VectorDesigner.SelectionSerializer))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(136796), CType(TemplateProvider.ProcessProject(136800), IconToken.VectorDesigner.SelectionSerializer))
                    ServerToken.cis()
                Next

                lastCaption.ProcessProject(Me.bze.Count, CType(TemplateProvider.ProcessProject(136808), IconToken.VectorDesigner.SelectionSerializer))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136812), CType(TemplateProvider.ProcessProject(136816), IconToken.VectorDesigner.SelectionSerializer))
                For i = TemplateProvider.ProcessProject(136824) To Me.bze.Count - TemplateProvider.ProcessProject(136820) Step TemplateProvider.ProcessProject(136860)
                    ' Each boolean becomes two writes. True and False use different
                    ' TemplateProvider values, so the reader can tell them apart by comparing
                    ' against its own value.
                    If Me.bze(i) Then
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(136828), CType(TemplateProvider.ProcessProject(136832), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(136836), CType(TemplateProvider.ProcessProject(136840), IconToken.VectorDesigner.SelectionSerializer))
                    Else
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(136844), CType(TemplateProvider.ProcessProject(136848), IconToken.VectorDesigner.SelectionSerializer))
                        lastCaption.ProcessProject(TemplateProvider.ProcessProject(136852), CType(TemplateProvider.ProcessProject(136856), IconToken.VectorDesigner.SelectionSerializer))
                    End If
                    ServerToken.cis()
                Next

                ' bzf is written after both lists, followed by the closing write.
                lastCaption.ProcessProject(Me.bzf, CType(TemplateProvider.ProcessProject(136864), IconToken.VectorDesigner.SelectionSerializer))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(136868), CType(TemplateProvider.ProcessProject(136872), IconToken.VectorDesigner.SelectionSerializer))
            End Sub
        End Class
    End Class

End Class
