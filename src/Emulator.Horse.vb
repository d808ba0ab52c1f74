' Holds a nested record type that is filled once, in its constructor, from an
' IconToken.DirectoryFactory reader: scalar fields, several count-prefixed lists whose elements
' are constructed from the same reader, and a fixed-length run of Single values. The read calls
' differ only in looked-up tags, so the value each field receives depends on the order of the
' statements. After the reads, the constructor sets ccn by calling coz. coz asks the parameterless
' ProcessProject whether cbv, firstGenerator, parentQuery and fontInstance select a fixed string;
' if not, it decodes cbv as UTF-8 text. The string overload of ProcessProject can later replace
' cbv, and DeployPackage exposes the Boolean field lastCaption.
Partial Public NotInheritable Class Emulator

    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class PcitureSet
            ''' <summary>
            ''' Set from a looked-up constant here and again at the start and end of the
            ''' constructor. Inside the constructor the bare name means the reader parameter, so the
            ''' field is reached only through Me.
            ''' </summary>
            Private lastCaption As Boolean = CBool(TemplateProvider.ProcessProject(145924))
            ''' <summary>
            ''' Starting buffer only: the constructor replaces it with bytes from the reader, and
            ''' the string overload of ProcessProject can replace it again. coz and the
            ''' parameterless ProcessProject see whichever assignment came last.
            ''' </summary>
            Private cbv As Byte() = ClientManagerSelectionSite.lastCaption
            Public cbw As Int32 = TemplateProvider.ProcessProject(145928)
            Public firstGenerator As Int32 = TemplateProvider.ProcessProject(145932)
            Public firstOutput As Int32 = TemplateProvider.ProcessProject(145936)
            Public propStoreAvailable As Int32 = TemplateProvider.ProcessProject(145940)
            Public wrapperMap As Int32 = TemplateProvider.ProcessProject(145944)
            Public lineDisposed As Int32 = TemplateProvider.ProcessProject(145948)
            Public parentQuery As Int32 = TemplateProvider.ProcessProject(145952)
            Public dataList As Int32 = TemplateProvider.ProcessProject(145956)
            Public cbx As Single = TemplateProvider.cfz(145960)

            ''' <summary>
            ''' These lists start empty and are only appended to during construction. cce is filled
            ''' by a loop with fixed bounds, while the others use a count taken from the reader.
            ''' </summary>
            Public cby As New List(Of ToolboxHelper)
            Public cbz As New List(Of DriveType)
            Public cca As New List(Of ImageSettings)
            Public ccb As New List(Of Single)
            Public ccc As New List(Of DialogToken)
            Public ccd As New List(Of ToolbarTable)
            Public cce As New List(Of Single)

            Public ccf As Boolean = CBool(TemplateProvider.ProcessProject(145964))
            Public ccg As Single = TemplateProvider.cfz(145968)
            Public cch As Boolean = CBool(TemplateProvider.ProcessProject(145972))
            Public syncObjectEnabled As Int32 = TemplateProvider.ProcessProject(145976)
            Public sessionCache As Int32 = TemplateProvider.ProcessProject(145980)
            Public cci As Boolean = CBool(TemplateProvider.ProcessProject(145984))
            Public parentOutput As Int32 = TemplateProvider.ProcessProject(145988)
            Public ccj As Single = TemplateProvider.cfz(145992)
            Public captionInitialized As Int32 = TemplateProvider.ProcessProject(145996)
            Public pathLength As Int32 = TemplateProvider.ProcessProject(146000)
            Public cck As Boolean = CBool(TemplateProvider.ProcessProject(146004))
            Public ccl As Boolean = CBool(TemplateProvider.ProcessProject(146008))
            Public ccm As Boolean = CBool(TemplateProvider.ProcessProject(146012))
            ''' <summary>
            ''' Stays Nothing until the last step of the constructor. The string overload of
            ''' ProcessProject changes cbv but does not recompute this field.
            ''' </summary>
            Private ccn As String = Nothing
            ''' <summary>
            ''' Receives the constructor's firstGenerator argument, not a value from the reader. The
            ''' Select Case in the parameterless ProcessProject switches on it.
            ''' </summary>
            Private fontInstance As Int32 = TemplateProvider.ProcessProject(146016)

            ''' <summary>
            ''' The parameter lastCaption is the reader and shadows the Boolean field of that name.
            ''' The parameter firstGenerator shadows its field too, which is why the field is
            ''' written as Me.firstGenerator below.
            ''' </summary>
            Sub New(ByVal lastCaption As IconToken.DirectoryFactory, firstGenerator As Int32)
                Me.lastCaption = CBool(TemplateProvider.ProcessProject(146020))
                fontInstance = firstGenerator

                ' Each scalar is read by passing a looked-up tag to the reader, and each read is
                ' followed by a call passing another looked-up value. Keep these pairs together
                ' and in order when adding or moving fields.
                cbv = lastCaption.ProcessProject(TemplateProvider.ProcessProject(146024), CType(TemplateProvider.ProcessProject(146028), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146032))
                cbw = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146036), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146040))
                Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146044), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146048))
                firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146052), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146056))
                propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146060), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146064))
                wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146068), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146072))
                lineDisposed = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146076), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146080))
                parentQuery = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146084), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146088))

                ' VB evaluates For bounds once, so ReadInt32 runs a single time before the first
                ' element is built. Its result, less a looked-up constant, fixes the upper bound;
                ' if that bound lies below the start value with a positive step, the list stays
                ' empty.
                For index As Int32 = TemplateProvider.ProcessProject(146100) To ReadInt32(lastCaption, 146092) - TemplateProvider.ProcessProject(146096) Step TemplateProvider.ProcessProject(146108)
                    ' Each element constructor receives the same reader, so the reads after this
                    ' loop depend on how those constructors use it.
                    Me.cby.Add(New ToolboxHelper(lastCaption))
                    ' Called once per element added, here and in every loop of the constructor.
                    ServerToken.cis()
                Next

                For index As Int32 = TemplateProvider.ProcessProject(146120) To ReadInt32(lastCaption, 146112) - TemplateProvider.ProcessProject(146116) Step TemplateProvider.ProcessProject(146128)
                    Me.cbz.Add(New DriveType(lastCaption))
                    ServerToken.cis()
                Next

                For index As Int32 = TemplateProvider.ProcessProject(146140) To ReadInt32(lastCaption, 146132) - TemplateProvider.ProcessProject(146136) Step TemplateProvider.ProcessProject(146148)
                    Me.cca.Add(New ImageSettings(lastCaption))
                    ServerToken.cis()
                Next

                dataList = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146152), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146156))
                ' Single values come from clx rather than ProcessProject, but each is still
                ' followed by the same kind of extra call as the integer reads.
                cbx = lastCaption.clx(CType(TemplateProvider.ProcessProject(146160), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146164))

                For index As Int32 = TemplateProvider.ProcessProject(146176) To ReadInt32(lastCaption, 146168) - TemplateProvider.ProcessProject(146172) Step TemplateProvider.ProcessProject(146192)
                    ' Unlike the object lists, ccb holds plain Single values read inline, with
                    ' each read followed by its own extra call inside the loop.
                    Me.ccb.Add(lastCaption.clx(CType(TemplateProvider.ProcessProject(146184), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146188))
                    ServerToken.cis()
                Next

                For index As Int32 = TemplateProvider.ProcessProject(146204) To ReadInt32(lastCaption, 146196) - TemplateProvider.ProcessProject(146200) Step TemplateProvider.ProcessProject(146212)
                    Me.ccc.Add(New DialogToken(lastCaption))
                    ServerToken.cis()
                Next

                For index As Int32 = TemplateProvider.ProcessProject(146224) To ReadInt32(lastCaption, 146216) - TemplateProvider.ProcessProject(146220) Step TemplateProvider.ProcessProject(146232)
                    Me.ccd.Add(New ToolbarTable(lastCaption))
                    ServerToken.cis()
                Next

                ' True only when the integer read equals a looked-up constant. cch, cci, cck, ccl
                ' and ccm are derived the same way.
                ccf = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146236), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146240)
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146244))
                ccg = lastCaption.clx(CType(TemplateProvider.ProcessProject(146248), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146252))
                cch = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146256), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146260)
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146264))
                syncObjectEnabled = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146268), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146272))
                sessionCache = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146276), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146280))
                cci = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146284), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146288)
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146292))
                parentOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146296), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146300))

                ' The bounds come only from constants, so cce receives the same number of Single
                ' values whatever the data. Changing either constant changes how many values are
                ' taken from the reader.
                For index As Int32 = TemplateProvider.ProcessProject(146304) To TemplateProvider.ProcessProject(146320) Step TemplateProvider.ProcessProject(146316)
                    Me.cce.Add(lastCaption.clx(CType(TemplateProvider.ProcessProject(146308), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(146312))
                    ServerToken.cis()
                Next

                ccj = lastCaption.clx(CType(TemplateProvider.ProcessProject(146324), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146328))
                captionInitialized = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146332), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146336))
                pathLength = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146340), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146344))
                cck = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146348), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146352)
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146356))
                ccl = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146360), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146364)
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146368))
                ccm = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(146372), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(146376)
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(146380))
                ' The field is set from a constant again here, so DeployPackage reports this final
                ' value, not the one set at the start.
                Me.lastCaption = CBool(TemplateProvider.ProcessProject(146384))

                ' Must stay last: coz calls the parameterless ProcessProject, which reads
                ' firstGenerator, cbv, parentQuery and fontInstance, and these hold their final
                ' values only after the reads above.
                ccn = coz()
            End Sub

            ''' <summary>
            ''' Decides in stages. A zero firstGenerator goes straight to the final return.
            ''' Otherwise, any nonzero byte in the scanned range of cbv returns at once. Only when
            ''' that range is all zeros and parentQuery exceeds a threshold does fontInstance choose
            ''' the result.
            ''' </summary>
            Public Function ProcessProject() As Boolean
                If firstGenerator <> 0 Then
                    ' The scanned range runs from a looked-up start to cbv.Count() less a
                    ' constant, so it follows the buffer's current length.
                    For index As Int32 = TemplateProvider.ProcessProject(145160) To cbv.Count() - TemplateProvider.ProcessProject(145156) Step TemplateProvider.ProcessProject(145168)
                        If cbv(index) <> 0 Then Return CBool(TemplateProvider.ProcessProject(145164))
                    Next
                    If parentQuery > TemplateProvider.ProcessProject(145172) Then
                        ' VB Case bodies do not fall through, so an empty case behaves like a
                        ' value matching no case: it leaves the Select and reaches the return
                        ' after it. Case 0 and three looked-up values each return their own
                        ' constant.
                        Select Case fontInstance
                            Case 0
                                Return CBool(TemplateProvider.ProcessProject(145176))
                            Case TemplateProvider.ProcessProject(145180)
                            Case TemplateProvider.ProcessProject(145184)
                                Return CBool(TemplateProvider.ProcessProject(145188))
                            Case TemplateProvider.ProcessProject(145192)
                                Return CBool(TemplateProvider.ProcessProject(145196))
                            Case TemplateProvider.ProcessProject(145200)
                                Return CBool(TemplateProvider.ProcessProject(145204))
                            Case TemplateProvider.ProcessProject(145208)
                            Case TemplateProvider.ProcessProject(145212)
                        End Select
                        Return CBool(TemplateProvider.ProcessProject(145216))
                    End If
                End If
                ' Reached when firstGenerator is zero, or when the byte scan finds only zeros and
                ' parentQuery does not exceed the threshold.
                Return CBool(TemplateProvider.ProcessProject(145220))
            End Function

            ''' <summary>
            ''' Nothing in the class writes the Boolean field outside the constructor, so this
            ''' returns the constructor's final assignment.
            ''' </summary>
            Public ReadOnly Property DeployPackage As Boolean
                Get
                    Return lastCaption
                End Get
            End Property

            ''' <summary>
            ''' When the parameterless ProcessProject returns True, the result is a fixed string.
            ''' Otherwise cbv is decoded as UTF-8 and every occurrence of two looked-up substrings
            ''' is removed, so the result can be shorter than the decoded text.
            ''' </summary>
            Public Function coz() As String
                If ProcessProject() Then
                    Return AspectResolver.ProcessProject(123497)
                Else
                    ' The removals run in order, so text joined by the first removal can still
                    ' match the second.
                    Return Global.System.Text.Encoding.UTF8.GetString(cbv).Replace(AspectResolver.ProcessProject(25572), "").Replace(ServerToken.DeployPackage(AspectResolver.ProcessProject(123108)), "")
                End If
            End Function

            ''' <summary>
            ''' Replaces cbv for later calls to coz and the parameterless ProcessProject. Null or
            ''' empty input falls back to bytes made from a fixed string.
            ''' </summary>
            Protected Friend Sub ProcessProject(ByVal lastCaption As String)
                If String.IsNullOrEmpty(lastCaption) Then
                    cbv = ServerToken.cih(AspectResolver.ProcessProject(123528))
                Else
                    ' The input is encoded as UTF-8 and passed through ServerToken.chx, so the
                    ' length tested below is that of chx's result, not of the input text.
                    Dim value As String = ServerToken.chx(Global.System.Text.Encoding.UTF8.GetBytes(lastCaption))

                    ' Longer results are cut to a substring given by two looked-up constants, and
                    ' shorter ones are padded on the right. A value that is neither longer than
                    ' the first limit nor shorter than the second is kept as it is.
                    If value.Length > TemplateProvider.ProcessProject(145224) Then
                        value = value.Substring(TemplateProvider.ProcessProject(145228), TemplateProvider.ProcessProject(145232))
                    ElseIf value.Length < TemplateProvider.ProcessProject(145236) Then
                        ' PadRight returns the string unchanged when the requested width is not
                        ' greater than its current length.
                        value = value.PadRight(TemplateProvider.ProcessProject(145240), ChrW(TemplateProvider.ProcessProject(145244)))
                    End If

                    ' Both branches end by converting a string through ServerToken.cih, so every
                    ' call replaces cbv.
                    cbv = ServerToken.cih(value)
                End If
            End Sub
        End Class
    End Class

End Class
