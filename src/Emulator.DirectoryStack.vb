' Loads a DirectoryStack from an IconToken.DirectoryFactory reader and lets callers test and set a
' few flag-like conditions on it. The constructor gives every field a TemplateProvider default. It
' then reads three length-prefixed float lists (the middle one as two-element arrays) and a long
' fixed sequence of scalars. Last, it reads one test value, and only when the test does not match
' does it read three trailing floats. The three Boolean functions each derive a result by
' comparing two bzg entries with thresholds. Each matching Sub writes entries of firstGenerator
' and bzg plus one scalar, so these calls need the lists to hold enough items from the
' constructor.
Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class DirectoryStack

            ''' <summary>
            ''' The lists start empty and are filled only by the loops below. Every scalar first
            ''' receives a TemplateProvider default, so any field the early return skips still has a
            ''' defined value.
            ''' </summary>
            Public Sub New(lastCaption As IconToken.DirectoryFactory)
                Me.lastCaption = New List(Of Single)
                Me.bzg = New List(Of Single())
                Me.firstGenerator = New List(Of Single)
                ' Fields later read with the reader's ProcessProject take their defaults from
                ' TemplateProvider.ProcessProject. Fields later read with clx take theirs from
                ' TemplateProvider.cfz.
                Me.bzh = TemplateProvider.ProcessProject(137848)
                Me.bzi = TemplateProvider.ProcessProject(137852)
                Me.firstOutput = TemplateProvider.ProcessProject(137856)
                Me.propStoreAvailable = TemplateProvider.ProcessProject(137860)
                Me.bzj = TemplateProvider.cfz(137864)
                Me.bzk = TemplateProvider.cfz(137868)
                Me.bzl = TemplateProvider.cfz(137872)
                Me.wrapperMap = TemplateProvider.ProcessProject(137876)
                ' The default for bzm is converted to Boolean with <> 0, so any nonzero
                ' TemplateProvider value gives True.
                Me.bzm = TemplateProvider.ProcessProject(137880) <> 0
                Me.bzn = TemplateProvider.cfz(137884)
                Me.bzo = TemplateProvider.cfz(137888)
                Me.lineDisposed = TemplateProvider.ProcessProject(137892)
                Me.parentQuery = TemplateProvider.ProcessProject(137896)
                Me.dataList = TemplateProvider.ProcessProject(137900)
                Me.bzp = TemplateProvider.cfz(137904)
                Me.bzq = TemplateProvider.cfz(137908)
                Me.bzr = TemplateProvider.cfz(137912)
                Me.syncObjectEnabled = TemplateProvider.cfz(137916)
                Me.sessionCache = TemplateProvider.cfz(137920)
                Me.parentOutput = TemplateProvider.cfz(137924)
                Me.captionInitialized = TemplateProvider.cfz(137928)
                Me.pathLength = TemplateProvider.cfz(137932)
                Me.fontInstance = TemplateProvider.cfz(137936)
                Me.lineHandle = TemplateProvider.cfz(137940)
                Me.uriToken = TemplateProvider.cfz(137944)
                Me.activeKeywords = TemplateProvider.cfz(137948)
                Me.handlerList = TemplateProvider.cfz(137952)
                Me.filterEnabled = TemplateProvider.cfz(137956)
                Me.color = TemplateProvider.cfz(137960)
                Me.childUri = TemplateProvider.cfz(137964)
                Me.bzs = TemplateProvider.ProcessProject(137968)
                Me.bzt = TemplateProvider.ProcessProject(137972)
                Me.bzu = TemplateProvider.ProcessProject(137976)
                ' queryAvailable, logID and generatorCache keep these defaults whenever the
                ' constructor takes its early return.
                Me.queryAvailable = TemplateProvider.cfz(137980)
                Me.logID = TemplateProvider.cfz(137984)
                Me.generatorCache = TemplateProvider.cfz(137988)
                ' versionHandle's default is always replaced on both branches at the end of the
                ' constructor.
                Me.versionHandle = TemplateProvider.cfz(137992)

                ' The first float list is read like the integer lists elsewhere. ReadInt32 gives
                ' the count, and each item is decoded with clx and followed by an extra reader
                ' call.
                For i = TemplateProvider.ProcessProject(138004) To ReadInt32(lastCaption, 137996) - TemplateProvider.ProcessProject(138000) Step TemplateProvider.ProcessProject(138020)
                    Me.lastCaption.Add(lastCaption.clx(CType(TemplateProvider.ProcessProject(138012), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(138016))
                    ServerToken.cis()
                Next

                ' Each step of this loop reads two floats and stores them together as one array in
                ' bzg. The count read from ReadInt32 is therefore the number of arrays, not the
                ' number of floats.
                For i = TemplateProvider.ProcessProject(138032) To ReadInt32(lastCaption, 138024) - TemplateProvider.ProcessProject(138028) Step TemplateProvider.ProcessProject(138068)
                    Dim float1 = lastCaption.clx(CType(TemplateProvider.ProcessProject(138040), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(138044))
                    Dim float2 = lastCaption.clx(CType(TemplateProvider.ProcessProject(138048), IconToken.DirectoryFactory.TreeNodeSite))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(138052))
                    Dim pairs As List(Of Single()) = Me.bzg
                    ' In VB, New Single(n - 1) creates an array of n elements, so the array length
                    ' equals the TemplateProvider value. Both index values below must fall below
                    ' it.
                    Dim pair As Single() = New Single(TemplateProvider.ProcessProject(138056) - 1) {}
                    pair(TemplateProvider.ProcessProject(138060)) = float1
                    pair(TemplateProvider.ProcessProject(138064)) = float2
                    pairs.Add(pair)
                    ServerToken.cis()
                Next

                ' The third list, firstGenerator, is read the same way as the first list. Its
                ' entries are later overwritten by the Boolean-argument Subs.
                For i = TemplateProvider.ProcessProject(138080) To ReadInt32(lastCaption, 138072) - TemplateProvider.ProcessProject(138076) Step TemplateProvider.ProcessProject(138096)
                    Me.firstGenerator.Add(lastCaption.clx(CType(TemplateProvider.ProcessProject(138088), IconToken.DirectoryFactory.TreeNodeSite)))
                    lastCaption.ProcessProject(TemplateProvider.ProcessProject(138092))
                    ServerToken.cis()
                Next


                ' From here to the peek, the scalars are read in one fixed order, each followed by
                ' an extra reader call. Inserting, removing or reordering a line shifts every
                ' value after it.
                Me.bzh = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138100), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138104))
                Me.bzi = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138108), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138112))
                Me.firstOutput = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138116), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138120))
                Me.propStoreAvailable = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138124), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138128))
                ' bzj, bzk and bzl are decoded with clx, the same call that fills the float lists,
                ' so they match the lists' per-item decoding.
                Me.bzj = lastCaption.clx(CType(TemplateProvider.ProcessProject(138132), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138136))
                Me.bzk = lastCaption.clx(CType(TemplateProvider.ProcessProject(138140), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138144))
                Me.bzl = lastCaption.clx(CType(TemplateProvider.ProcessProject(138148), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138152))
                Me.wrapperMap = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138156), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138160))
                ' bzm becomes True only when the decoded value equals the TemplateProvider value.
                Me.bzm = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138164), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(138168)
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138172))
                Me.bzn = lastCaption.clx(CType(TemplateProvider.ProcessProject(138176), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138180))
                Me.bzo = lastCaption.clx(CType(TemplateProvider.ProcessProject(138184), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138188))
                Me.lineDisposed = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138192), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138196))
                Me.parentQuery = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138200), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138204))
                Me.dataList = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138208), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138212))
                Me.bzp = lastCaption.clx(CType(TemplateProvider.ProcessProject(138216), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138220))
                Me.bzq = lastCaption.clx(CType(TemplateProvider.ProcessProject(138224), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138228))
                Me.bzr = lastCaption.clx(CType(TemplateProvider.ProcessProject(138232), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138236))
                Me.syncObjectEnabled = lastCaption.clx(CType(TemplateProvider.ProcessProject(138240), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138244))
                Me.sessionCache = lastCaption.clx(CType(TemplateProvider.ProcessProject(138248), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138252))
                Me.parentOutput = lastCaption.clx(CType(TemplateProvider.ProcessProject(138256), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138260))
                Me.captionInitialized = lastCaption.clx(CType(TemplateProvider.ProcessProject(138264), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138268))
                Me.pathLength = lastCaption.clx(CType(TemplateProvider.ProcessProject(138272), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138276))
                Me.fontInstance = lastCaption.clx(CType(TemplateProvider.ProcessProject(138280), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138284))
                Me.lineHandle = lastCaption.clx(CType(TemplateProvider.ProcessProject(138288), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138292))
                Me.uriToken = lastCaption.clx(CType(TemplateProvider.ProcessProject(138296), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138300))
                Me.activeKeywords = lastCaption.clx(CType(TemplateProvider.ProcessProject(138304), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138308))
                Me.handlerList = lastCaption.clx(CType(TemplateProvider.ProcessProject(138312), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138316))
                Me.filterEnabled = lastCaption.clx(CType(TemplateProvider.ProcessProject(138320), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138324))
                Me.color = lastCaption.clx(CType(TemplateProvider.ProcessProject(138328), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138332))
                Me.childUri = lastCaption.clx(CType(TemplateProvider.ProcessProject(138336), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138340))
                ' bzs, bzt and bzu are the last fields read unconditionally.
                Me.bzs = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138344), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138348))
                Me.bzt = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138352), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138356))
                Me.bzu = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138360), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138364))

                ' DeployPackage on the reader is saved before the test read and put back on both
                ' branches. If the constructor continues, queryAvailable is read with
                ' DeployPackage at the same value the test read started from.
                Dim previous As Long = lastCaption.DeployPackage
                ' The read value is only tested here, never stored. An equal result means the
                ' three trailing floats are not read.
                If lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(138368), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(138372) Then
                    lastCaption.DeployPackage = previous
                    ' On the early return, versionHandle gets one cfz value, while queryAvailable,
                    ' logID and generatorCache keep their defaults. VersionValue lets callers tell
                    ' which path ran.
                    Me.versionHandle = TemplateProvider.cfz(138376)
                    Return
                End If
                ' On the full path, versionHandle gets a different cfz value before the three
                ' trailing floats are read.
                Me.versionHandle = TemplateProvider.cfz(138380)
                lastCaption.DeployPackage = previous
                Me.queryAvailable = lastCaption.clx(CType(TemplateProvider.ProcessProject(138384), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138388))
                Me.logID = lastCaption.clx(CType(TemplateProvider.ProcessProject(138392), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138396))
                Me.generatorCache = lastCaption.clx(CType(TemplateProvider.ProcessProject(138400), IconToken.DirectoryFactory.TreeNodeSite))
                lastCaption.ProcessProject(TemplateProvider.ProcessProject(138404))
            End Sub

            ''' <summary>
            ''' Assigning to the function name sets its return value without leaving. The result
            ''' starts from a TemplateProvider value converted with &lt;&gt; 0, and each If below
            ''' may replace it.
            ''' </summary>
            Public Function ProcessProject() As Boolean
                ProcessProject = TemplateProvider.ProcessProject(136948) <> 0
                ' Each test compares one element of one bzg array with a cfz threshold. The second
                ' If runs after the first, so when both match, its value decides the result.
                If bzg(TemplateProvider.ProcessProject(136952))(TemplateProvider.ProcessProject(136956)) > TemplateProvider.cfz(136960) Then ProcessProject = TemplateProvider.ProcessProject(136964) <> 0
                If bzg(TemplateProvider.ProcessProject(136968))(TemplateProvider.ProcessProject(136972)) > TemplateProvider.cfz(136976) Then ProcessProject = TemplateProvider.ProcessProject(136980) <> 0
            End Function

            ''' <summary>
            ''' Writes state chosen by the flag. True and False each set one firstGenerator entry,
            ''' two bzg elements and dataList from their own TemplateProvider values. The indexers
            ''' throw if the constructor loaded too few items.
            ''' </summary>
            Public Sub ProcessProject(lastCaption As Boolean)
                If lastCaption Then
                    firstGenerator(TemplateProvider.ProcessProject(136984)) = TemplateProvider.cfz(136988)
                    bzg(TemplateProvider.ProcessProject(136992))(TemplateProvider.ProcessProject(136996)) = TemplateProvider.cfz(137000)
                    bzg(TemplateProvider.ProcessProject(137004))(TemplateProvider.ProcessProject(137008)) = TemplateProvider.cfz(137012)
                    ' dataList is the only scalar this overload changes. DeployPackage(Boolean)
                    ' changes parentQuery instead, and CloneTreeNode(Boolean) changes
                    ' lineDisposed.
                    dataList = TemplateProvider.ProcessProject(137016)
                Else
                    firstGenerator(TemplateProvider.ProcessProject(137020)) = TemplateProvider.cfz(137024)
                    bzg(TemplateProvider.ProcessProject(137028))(TemplateProvider.ProcessProject(137032)) = TemplateProvider.cfz(137036)
                    bzg(TemplateProvider.ProcessProject(137040))(TemplateProvider.ProcessProject(137044)) = TemplateProvider.cfz(137048)
                    dataList = TemplateProvider.ProcessProject(137052)
                End If
            End Sub

            ''' <summary>
            ''' Same default-then-override rule as the parameterless ProcessProject, with its own
            ''' bzg elements and thresholds taken from TemplateProvider.
            ''' </summary>
            Public Function DeployPackage() As Boolean
                DeployPackage = TemplateProvider.ProcessProject(137056) <> 0
                If bzg(TemplateProvider.ProcessProject(137060))(TemplateProvider.ProcessProject(137064)) > TemplateProvider.cfz(137068) Then DeployPackage = TemplateProvider.ProcessProject(137072) <> 0
                If bzg(TemplateProvider.ProcessProject(137076))(TemplateProvider.ProcessProject(137080)) > TemplateProvider.cfz(137084) Then DeployPackage = TemplateProvider.ProcessProject(137088) <> 0
            End Function

            ''' <summary>
            ''' Same shape as ProcessProject(Boolean), but the scalar written on each branch is
            ''' parentQuery.
            ''' </summary>
            Public Sub DeployPackage(lastCaption As Boolean)
                If lastCaption Then
                    firstGenerator(TemplateProvider.ProcessProject(137092)) = TemplateProvider.cfz(137096)
                    bzg(TemplateProvider.ProcessProject(137100))(TemplateProvider.ProcessProject(137104)) = TemplateProvider.cfz(137108)
                    bzg(TemplateProvider.ProcessProject(137112))(TemplateProvider.ProcessProject(137116)) = TemplateProvider.cfz(137120)
                    parentQuery = TemplateProvider.ProcessProject(137124)
                Else
                    firstGenerator(TemplateProvider.ProcessProject(137128)) = TemplateProvider.cfz(137132)
                    bzg(TemplateProvider.ProcessProject(137136))(TemplateProvider.ProcessProject(137140)) = TemplateProvider.cfz(137144)
                    bzg(TemplateProvider.ProcessProject(137148))(TemplateProvider.ProcessProject(137152)) = TemplateProvider.cfz(137156)
                    parentQuery = TemplateProvider.ProcessProject(137160)
                End If
            End Sub

            ''' <summary>
            ''' Same default-then-override rule as the other two Boolean functions. The later If
            ''' wins when both comparisons pass.
            ''' </summary>
            Public Function CloneTreeNode() As Boolean
                CloneTreeNode = TemplateProvider.ProcessProject(137164) <> 0
                If bzg(TemplateProvider.ProcessProject(137168))(TemplateProvider.ProcessProject(137172)) > TemplateProvider.cfz(137176) Then CloneTreeNode = TemplateProvider.ProcessProject(137180) <> 0
                If bzg(TemplateProvider.ProcessProject(137184))(TemplateProvider.ProcessProject(137188)) > TemplateProvider.cfz(137192) Then CloneTreeNode = TemplateProvider.ProcessProject(137196) <> 0
            End Function

            ''' <summary>
            ''' Same shape as the other flag setters, but the scalar written on each branch is
            ''' lineDisposed.
            ''' </summary>
            Public Sub CloneTreeNode(lastCaption As Boolean)
                If lastCaption Then
                    firstGenerator(TemplateProvider.ProcessProject(137200)) = TemplateProvider.cfz(137204)
                    bzg(TemplateProvider.ProcessProject(137208))(TemplateProvider.ProcessProject(137212)) = TemplateProvider.cfz(137216)
                    bzg(TemplateProvider.ProcessProject(137220))(TemplateProvider.ProcessProject(137224)) = TemplateProvider.cfz(137228)
                    lineDisposed = TemplateProvider.ProcessProject(137232)
                Else
                    firstGenerator(TemplateProvider.ProcessProject(137236)) = TemplateProvider.cfz(137240)
                    bzg(TemplateProvider.ProcessProject(137244))(TemplateProvider.ProcessProject(137248)) = TemplateProvider.cfz(137252)
                    bzg(TemplateProvider.ProcessProject(137256))(TemplateProvider.ProcessProject(137260)) = TemplateProvider.cfz(137264)
                    lineDisposed = TemplateProvider.ProcessProject(137268)
                End If
            End Sub

            ''' <summary>
            ''' Returns versionHandle, which after construction holds one of the two cfz values set
            ''' at the end of the constructor. It shows whether the trailing three floats were read.
            ''' </summary>
            Public ReadOnly Property VersionValue As Single
                Get
                    Return Me.versionHandle
                End Get
            End Property

        End Class
    End Class
End Class
