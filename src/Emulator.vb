' Loads a save package into the emulator in one pass. LoadSave checks the package in three nested
' stages and reports each stage through awk. It then reads a table of byte lines, turns the
' matching lines into an id-to-name map in awq, and builds the emulator's component objects one
' after another, logging an address before each. Most components receive Me, and StoreLayout also
' receives the PartitionConverter's result, so the order of construction matters. Both the success
' path and the failure paths end with ServerToken.CloneTreeNode. AlignBuffer grows a byte array to
' a boundary and fills the new tail.
Imports X360.IO
Imports X360.IO.EndianIO
Imports X360.Xbox
Imports X360.STFS
Imports X360.Other
Imports DevComponents.Editors

Partial Public NotInheritable Class Emulator

#Region "Fields"

    Private lastCaption As ContextAttribute

    ''' <summary>
    ''' Status sink for LoadSave. Every stage, whether it succeeds or fails, sends a message through
    ''' cfu on this object, so it must hold an instance before LoadSave is called or the first
    ''' report throws NullReferenceException.
    ''' </summary>
    Private awk As DialogSet

    ''' <summary>
    ''' Set only at the end of a successful LoadSave, from a lookup value compared with zero.
    ''' </summary>
    Private awo As Boolean

    ''' <summary>
    ''' Maps a section id to its name and is filled by LoadSave. For an id that is already present,
    ''' the first name is kept. LoadSave only adds entries and never clears the map, so entries from
    ''' an earlier load remain unless something else clears them.
    ''' </summary>
    Private awq As Dictionary(Of ULong, String)

    ''' <summary>
    ''' This field and the component fields below are each assigned exactly once per complete
    ''' LoadSave run, in a fixed order that differs from the declaration order. If a constructor
    ''' throws partway, the fields built before it keep their new objects while the later ones keep
    ''' whatever they held before.
    ''' </summary>
    Private awr As DomainFactory

    Private aws As PageInvoker

    Private awt As SelectionLoader

    Private awu As ConfigInvoker

    Private awv As ActivatorToken

    Private aww As PathSerializer

    Private awx As StoreContext

    Private awy As DeviceLoader

    Private awz As QueueQueue

    Private axa As TemplateContext

    Private axb As StoreLayout

    Private axc As SymbolType

    Private axd As ContextCollection

    Private axe As StreamDictionary

    Private axf As ReferenceSite

    ''' <summary>
    ''' Must be constructed before axb, because the StoreLayout constructor is handed
    ''' axg.ProcessProject(). On a first load, moving this construction later would dereference
    ''' Nothing.
    ''' </summary>
    Private axg As PartitionConverter

    Private axh As PartitionOptions

    Private axi As MenuLoader

    Private axj As ServerDesigner

    Private axk As DomainEditor

    Private axl As BitmapEditor

#End Region

    Public Property IsLoaded As Boolean

    ''' <summary>
    ''' There are three failure branches: a null saveFile, a null project, and a project that is not
    ''' loaded. Each logs its own message and then falls through to the shared closing message at
    ''' the end. The caller only sees a boolean built from a lookup, so the specific cause is
    ''' visible only through awk.
    ''' </summary>
    Public Function LoadSave(ByVal saveFile As FileQueue) As Boolean
        If saveFile IsNot Nothing Then
            awk.cfu(ServerToken.DeployPackage(AspectResolver.ProcessProject(82397)))
            ' saveFile.ProcessProject() is called again at each use rather than stored, so each
            ' check and each constructor that takes it receives whatever that call returns at that
            ' moment.
            If saveFile.ProcessProject() IsNot Nothing Then
                awk.cfu(ServerToken.DeployPackage(AspectResolver.ProcessProject(82470)))
                If saveFile.ProcessProject().IsLoaded Then
                    awk.cfu(ServerToken.DeployPackage(AspectResolver.ProcessProject(82543)))
                    ckl()
                    ' Gets a table of byte arrays, each of which is later decoded into one text
                    ' line. The loop starts at an index taken from a lookup, not necessarily zero.
                    Dim lines As Byte()() = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(18786))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(82608))).ProcessProject()
                    Dim index As Integer = TemplateProvider.ProcessProject(92084)
                    Dim line As String
                    Dim sectionId As ULong
                    Dim sectionName As String
                    Dim number As Integer
                    ' Only non-empty lines that contain the marker string take part; all other
                    ' lines are skipped. A marked line that lacks the expected separators can make
                    ' the Split indexing throw, which aborts the whole load before any component
                    ' is built.
                    Do While index < CInt(lines.Length)
                        line = ServerToken.GenerateConfig(lines(index))
                        If Not String.IsNullOrEmpty(line) Then
                            If line.Contains(AspectResolver.ProcessProject(25578)) Then
                                Dim idSeparator As Char() = New Char(TemplateProvider.ProcessProject(92088) - 1) {}
                                idSeparator(TemplateProvider.ProcessProject(92092)) = ChrW(TemplateProvider.ProcessProject(92096))
                                ' The id is built in steps: take the chosen split part, strip a
                                ' substring from it, pass it through ServerToken.cin, and convert
                                ' the result through Decimal to UInt64. Convert.ToUInt64 rounds a
                                ' fractional Decimal and throws OverflowException for a negative
                                ' or too-large value.
                                sectionId = Convert.ToUInt64(New Decimal(ServerToken.cin(line.Split(idSeparator)(TemplateProvider.ProcessProject(92100)).Replace(AspectResolver.ProcessProject(1586), ""))))
                                Dim nameSeparator As Char() = New Char(TemplateProvider.ProcessProject(92104) - 1) {}
                                nameSeparator(TemplateProvider.ProcessProject(92108)) = ChrW(TemplateProvider.ProcessProject(92112))
                                ' Substring uses a fixed start and length, so it throws
                                ' ArgumentOutOfRangeException when the split part is shorter than
                                ' start plus length.
                                sectionName = line.Split(nameSeparator)(TemplateProvider.ProcessProject(92116)).Substring(TemplateProvider.ProcessProject(92120), TemplateProvider.ProcessProject(92124))
                                number = TemplateProvider.ProcessProject(92128)
                                ' Names that parse as integers are never stored. For an id already
                                ' in awq, the later name is ignored silently, without an error.
                                If Not Integer.TryParse(sectionName, number) Then
                                    If Not awq.ContainsKey(sectionId) Then
                                        awq.Add(sectionId, sectionName)
                                    End If
                                End If
                                ' Cleared after each matching line so that no id or name carries
                                ' over into the next one.
                                sectionId = CULng(TemplateProvider.ProcessProject(92132))
                                sectionName = Nothing
                            End If
                        End If
                        line = Nothing
                        ServerToken.cis()
                        ' The step size comes from a lookup, so not every line is necessarily
                        ' visited.
                        index += TemplateProvider.ProcessProject(92136)
                    Loop

                    ' Each block below follows the same pattern. It looks up an address by name,
                    ' formats it and left-pads it to a fixed width, logs it between a shared
                    ' prefix and suffix, calls ckl, and then constructs one component. The address
                    ' is only reported; it is never passed to the constructor.
                    Dim address As UInteger = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82674)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92140), ChrW(TemplateProvider.ProcessProject(92144))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    awz = New QueueQueue(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82748)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92148), ChrW(TemplateProvider.ProcessProject(92152))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axg = New PartitionConverter(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82773)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92156), ChrW(TemplateProvider.ProcessProject(92160))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    ' Unlike most components, this one receives only the project and not Me.
                    axa = New TemplateContext(saveFile.ProcessProject())

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(73570)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92164), ChrW(TemplateProvider.ProcessProject(92168))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axd = New ContextCollection(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82814)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92172), ChrW(TemplateProvider.ProcessProject(92176))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    ' Takes the project, this emulator, and the result of axg.ProcessProject(),
                    ' which is why axg is built earlier in the sequence.
                    axb = New StoreLayout(saveFile.ProcessProject(), Me, axg.ProcessProject())

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82831)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92180), ChrW(TemplateProvider.ProcessProject(92184))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    ' Receives both the project and Me.
                    axc = New SymbolType(saveFile.ProcessProject(), Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82856)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92188), ChrW(TemplateProvider.ProcessProject(92192))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axe = New StreamDictionary(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(73470)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92196), ChrW(TemplateProvider.ProcessProject(92200))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axf = New ReferenceSite(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82881)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92204), ChrW(TemplateProvider.ProcessProject(92208))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axh = New PartitionOptions(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(73587)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92212), ChrW(TemplateProvider.ProcessProject(92216))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axi = New MenuLoader(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82906)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92220), ChrW(TemplateProvider.ProcessProject(92224))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axj = New ServerDesigner(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(73604)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92228), ChrW(TemplateProvider.ProcessProject(92232))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axk = New DomainEditor(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(73662)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92236), ChrW(TemplateProvider.ProcessProject(92240))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    axl = New BitmapEditor(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(73503)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92244), ChrW(TemplateProvider.ProcessProject(92248))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    awr = New DomainFactory(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82955)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92252), ChrW(TemplateProvider.ProcessProject(92256))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    aws = New PageInvoker(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82972)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92260), ChrW(TemplateProvider.ProcessProject(92264))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    awt = New SelectionLoader(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(82989)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92268), ChrW(TemplateProvider.ProcessProject(92272))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    awu = New ConfigInvoker(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83006)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92276), ChrW(TemplateProvider.ProcessProject(92280))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    awv = New ActivatorToken(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83031)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92284), ChrW(TemplateProvider.ProcessProject(92288))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    aww = New PathSerializer(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83080)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92292), ChrW(TemplateProvider.ProcessProject(92296))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    awx = New StoreContext(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83121)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92300), ChrW(TemplateProvider.ProcessProject(92304))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ckl()
                    awy = New DeviceLoader(Me)

                    address = ServerToken.cif(ServerToken.DeployPackage(AspectResolver.ProcessProject(83138)))
                    awk.cfu(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(82633)), address.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(92308), ChrW(TemplateProvider.ProcessProject(92312))), ServerToken.DeployPackage(AspectResolver.ProcessProject(82707))))
                    ' The last address block has no constructor after it, so its log and ckl call
                    ' are the final steps before the success tail.
                    ckl()

                    ' Reached only when every constructor above returned normally. An exception
                    ' anywhere earlier skips this call, the awo assignment and the success
                    ' message.
                    ServerToken.CloneTreeNode()
                    awo = TemplateProvider.ProcessProject(92316) <> 0
                    awk.cfu(ServerToken.DeployPackage(AspectResolver.ProcessProject(83163)))
                    ' Returns a lookup value compared with zero. The failure tail uses a different
                    ' lookup, so callers must treat the two results as separate outcomes.
                    Return TemplateProvider.ProcessProject(92320) <> 0
                End If
                ' Reached when the project exists but is not loaded. After this message, control
                ' also runs the shared closing message below, so this path logs twice.
                awk.cfu(ServerToken.DeployPackage(AspectResolver.ProcessProject(83244)))
            Else
                ' Reached when saveFile is present but its ProcessProject() returned Nothing.
                awk.cfu(ServerToken.DeployPackage(AspectResolver.ProcessProject(83317)))
            End If
        Else
            ' Reached when the caller passes Nothing for saveFile.
            awk.cfu(ServerToken.DeployPackage(AspectResolver.ProcessProject(83390)))
        End If
        ' Common tail for all three failure branches. It sends a closing message, makes the same
        ' CloneTreeNode call as the success path, and then returns a value from its own lookup.
        awk.cfu(ServerToken.DeployPackage(AspectResolver.ProcessProject(83463)))
        ServerToken.CloneTreeNode()
        Return TemplateProvider.ProcessProject(92324) <> 0
    End Function

    ''' <summary>
    ''' The remainder is taken with a bitwise And against a lookup value rather than with Mod. When
    ''' it is zero, the same array instance is returned unchanged and no copy is made. A Nothing
    ''' argument throws NullReferenceException at the Length read.
    ''' </summary>
    Private Function AlignBuffer(ByVal forHex As Byte()) As Byte()
        Dim mod_10 As UInt32 = forHex.Length And TemplateProvider.ProcessProject(92328)
        If mod_10 = 0 Then
            'Justo nothing
        Else
            ' Array.Resize allocates a new array, copies the old bytes, and assigns the new array
            ' to the ByVal parameter only. The caller's array keeps its old length, so callers
            ' must use the return value.
            Array.Resize(forHex, CInt(forHex.Length + (TemplateProvider.ProcessProject(92332) - mod_10)))
            ' Writes the fill value at positions counted back from the new end (forHex.Length -
            ' i), so the writes land in the tail of the resized array. The start, end and step of
            ' the loop all come from lookups.
            For i As Integer = TemplateProvider.ProcessProject(92340) To CInt(TemplateProvider.ProcessProject(92336) - mod_10) Step TemplateProvider.ProcessProject(92348)
                forHex(forHex.Length - i) = TemplateProvider.ProcessProject(92344)
                ServerToken.cis()
            Next
        End If
        Return forHex
    End Function
End Class
