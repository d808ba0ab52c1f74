' Drives a form that checks for an update in the background, applies the result through an on-disk
' download and decryption, and then opens a RegistryQueue window from either of two tiles. The
' constructor cuts two tile sheets into animation frames and stamps a launch time in the
' SelectionContext store. It then asks FetchNotice whether LabelItem3 should open customUserPath.
' Load starts BackgroundWorker_Update, whose GetUpdateInfo result is sorted out in its
' RunWorkerCompleted handler; apart from two Exit Sub routes, every path there ends in a message
' box followed by Process.Kill. SetStatus, SetLoading and LoadingPanelTimer_Tick share statusSave,
' save_, ConfigManager and stageUPCompleted to keep the status text, progress bar, overlay control
' and frame animation in step.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography

Partial Public NotInheritable Class VectorService
    ''' <summary>
    ''' Public three-level map: each Integer key owns a dictionary keyed by UInteger, and its values
    ''' are again UInteger-to-UInteger dictionaries. The outer map starts empty, so a caller must
    ''' create each inner dictionary before adding to it, and indexing a missing key throws
    ''' KeyNotFoundException.
    ''' </summary>
    Public SectionOffsets As New Dictionary(Of Integer, Dictionary(Of UInteger, Dictionary(Of UInteger, UInteger)))
    ''' <summary>
    ''' Reset at the start of BackgroundWorker_Update_RunWorkerCompleted and set again only when the
    ''' server status code matches the update case. RDR1MetroTileItem_Click copies it into
    ''' DotNetCLRStatus.UpdateAvailable on every click, while RDR2MetroTileItem_Click never touches
    ''' that property, so the window keeps whatever the last first-tile click gave it.
    ''' </summary>
    Dim rapid As Boolean = CBool(TemplateProvider.ProcessProject(2172))
    ''' <summary>
    ''' Single RegistryQueue window shared by both tiles. It stays Nothing until the first tile
    ''' click, and later clicks reconfigure the same instance through DeployPackage instead of
    ''' creating another. FormClosing wraps its use in Try because a form closed before any click
    ''' still holds Nothing here.
    ''' </summary>
    Dim DotNetCLRStatus As RegistryQueue = Nothing
    ''' <summary>
    ''' SetStatus replaces this each time the status kind or icon changes, after passing the old
    ''' one to Dispose.
    ''' </summary>
    Dim ConfigManager As IconProvider = Nothing
    ''' <summary>
    ''' Status kind from the last SetStatus call that rebuilt the overlay. SetStatus compares each
    ''' incoming kind against it, so repeating the same kind and icon leaves ConfigManager alone and
    ''' changes only the label and progress bar.
    ''' </summary>
    Dim statusSave As RegistryQueue.RegistryService
    ''' <summary>
    ''' Icon from the last SetStatus call that rebuilt the overlay. LoadingPanelTimer_Tick also
    ''' reads it: zero animates gamerPictureViewDirs2 and any other value animates
    ''' gamerPictureViewDirs. Several SetStatus branches draw a fixed icon yet still store the
    ''' argument here, so the animation follows the argument, not the icon drawn.
    ''' </summary>
    Dim save_ As IconProvider.AssistantInvoker
    ''' <summary>
    ''' Filled by AddFont in call order; List.Add accepts duplicates and Nothing, so names land here
    ''' exactly as passed.
    ''' </summary>
    Dim fontList As New List(Of String)
    ''' <summary>
    ''' Filled by AddDesigner in call order, with the same absence of duplicate or Nothing checks as
    ''' fontList.
    ''' </summary>
    Dim ConfigQueue As New List(Of IconToken.VectorDesigner)
    ''' <summary>
    ''' Frames cut from the first tile sheet by the constructor. LoadingPanelTimer_Tick cycles
    ''' through them whenever save_ is not zero.
    ''' </summary>
    Dim gamerPictureViewDirs As New List(Of Image)
    ''' <summary>
    ''' Frames cut from the second tile sheet, used by the timer when save_ is zero. Its frame count
    ''' is computed on its own, so the two lists can differ in length and the tick handler bounds
    ''' each one separately.
    ''' </summary>
    Dim gamerPictureViewDirs2 As New List(Of Image)
    ''' <summary>
    ''' Index of the frame the next timer tick shows. SetLoading and the update-success path reset
    ''' it. The tick handler clamps it into range for whichever list it animates, uses it, then
    ''' advances it.
    ''' </summary>
    Dim stageUPCompleted As Integer = TemplateProvider.ProcessProject(2176)
    ''' <summary>
    ''' Gate for the settings dialog in VectorService_SettingsButtonClick. The initializer value is
    ''' overwritten in the constructor and again in
    ''' BackgroundWorker_ResoureUpdate_RunWorkerCompleted, so the gate holds the latest of those
    ''' writes.
    ''' </summary>
    Dim checkedFonts As Boolean = CBool(TemplateProvider.ProcessProject(2180))
    ''' <summary>
    ''' Passed into DeviceEventArgs by ShowInfoDialog, which then overwrites it; the dialog
    ''' therefore receives the value from before that call.
    ''' </summary>
    Dim treeNode_ As Boolean = CBool(TemplateProvider.ProcessProject(2184))
    ''' <summary>
    ''' Public Integer-to-UInteger map that starts empty. The Dictionary indexer throws on a missing
    ''' key, so readers need TryGetValue or ContainsKey.
    ''' </summary>
    Public ValueTable As New Dictionary(Of Integer, UInteger)
    ''' <summary>
    ''' Set on the first FormClosing so that handler's shutdown steps run once, even when closing is
    ''' raised again while they run.
    ''' </summary>
    Dim isFormClosed As Boolean = CBool(TemplateProvider.ProcessProject(2188))
    ''' <summary>
    ''' Read once in VectorService_Load to choose between going straight to the idle state and
    ''' starting the update check. It is then overwritten at the end of that handler, so any later
    ''' Load sees the new value.
    ''' </summary>
    Dim ProfilePicFile As Boolean = CBool(TemplateProvider.ProcessProject(2192))
    ''' <summary>
    ''' Whether LabelItem3 should open customUserPath. It starts from FetchNotice, is adjusted by
    ''' the constructor's expiry checks, and is tested again by LabelItem3_Click before that handler
    ''' starts anything.
    ''' </summary>
    Public setInsCustom As Boolean = CBool(TemplateProvider.ProcessProject(2196))
    ''' <summary>
    ''' Path for LabelItem3, written ByRef by FetchNotice or read back from the SelectionContext
    ''' store. It can be non-empty while setInsCustom is False, because FetchNotice assigns it
    ''' before its final hash check.
    ''' </summary>
    Public customUserPath As String = Nothing

    ''' <summary>
    ''' Result of GetUpdateInfo's text comparison of Application.ProductVersion with the server's
    ''' version entry. The member's integer value, shifted by a table value, is returned as text,
    ''' and RunWorkerCompleted later reads a field with CInt and classifies it by ranges.
    ''' </summary>
    Public Enum VersionState
        Unchanged = 0
        Newer = 1
        Older = 2
    End Enum

    ''' <summary>
    ''' InitializeComponent must run first because every later step touches designer controls. The
    ''' constructor then builds the frame lists, sets the initial status and loading state, and
    ''' refreshes the stored launch time. Last, it decides whether LabelItem3 gets a click handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Field initializers run before the constructor body, so this assignment replaces the
        ' initializer value and is the one the rest of the form starts from.
        checkedFonts = CBool(TemplateProvider.ProcessProject(2200))
        ServerToken.cia()
        ' Label_ProgressTop doubles as the progress bar: its text shows the product version here,
        ' and SetStatus later changes only its width and colour.
        Me.Label_ProgressTop.Text = Application.ProductVersion
        Me.Icon = ServerToken.cio(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clm(ServerToken.DeployPackage(AspectResolver.ProcessProject(4772))).cny()
        Me.Label_ProgressTop.Font = ServerToken.DeployPackage(TemplateProvider.cfz(2204))
        ' gamerPictureViewDirs2 gets no matching Clear. Both lists start new and empty from their
        ' initializers, so each ends up holding exactly one sheet's frames.
        gamerPictureViewDirs.Clear()
        ' The sheet is one image with its frames laid across its width. PrintForm receives index
        ' times a table step as its offset, so each iteration takes the next slot.
        Dim tileImage As Image = IconProvider.ProcessProject(CType(TemplateProvider.ProcessProject(2208), IconProvider.AssistantInvoker))
        ' The upper bound uses floating-point division, and CInt rounds to the nearest whole
        ' number with ties to even: 9.5 becomes 10 and 10.5 also becomes 10. A sheet width that is
        ' not an exact multiple of the divisor can therefore add or drop one trailing frame.
        For index As Integer = TemplateProvider.ProcessProject(2228) To CInt(tileImage.Width / TemplateProvider.cga(2212) - TemplateProvider.cga(2220)) Step TemplateProvider.ProcessProject(2248)
            gamerPictureViewDirs.Add(ServerToken.PrintForm(tileImage, index * TemplateProvider.ProcessProject(2232), TemplateProvider.ProcessProject(2236), TemplateProvider.ProcessProject(2240), TemplateProvider.ProcessProject(2244)))
            ServerToken.cis()
        Next
        ' The second sheet is cut with its own table values into gamerPictureViewDirs2. Reusing
        ' tileImage drops the reference to the first sheet.
        tileImage = IconProvider.ProcessProject(CType(TemplateProvider.ProcessProject(2252), IconProvider.AssistantInvoker))
        For index As Integer = TemplateProvider.ProcessProject(2272) To CInt(tileImage.Width / TemplateProvider.cga(2256) - TemplateProvider.cga(2264)) Step TemplateProvider.ProcessProject(2292)
            gamerPictureViewDirs2.Add(ServerToken.PrintForm(tileImage, index * TemplateProvider.ProcessProject(2276), TemplateProvider.ProcessProject(2280), TemplateProvider.ProcessProject(2284), TemplateProvider.ProcessProject(2288)))
            ServerToken.cis()
        Next
        ' SetStatus runs before SetLoading, so save_, which the timer tick reads to pick a frame
        ' list, can already reflect this icon when the animation starts.
        Me.SetStatus(AspectResolver.ProcessProject(4797), CType(TemplateProvider.ProcessProject(2296), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(2300), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(2304)))
        Me.SetLoading(CBool(TemplateProvider.ProcessProject(2308)))
        ' The launch-time entry is stored as the text of DateTime.Ticks, which is why it is parsed
        ' with Long.TryParse and rebuilt with New DateTime.
        Dim lastUpdate As String = SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(1812)))
        Dim lastTicks As Long
        Dim lastDate As Date
        ' Nothing is written when the entry is missing or empty. If Long.TryParse fails, for
        ' example on "12a", lastTicks becomes 0 and the write is skipped. Only a parseable value
        ' for which DateTime.Compare(Now, stored) exceeds a table threshold is replaced with the
        ' current ticks.
        If Not String.IsNullOrEmpty(lastUpdate) Then
            lastTicks = TemplateProvider.ProcessProject(2312)
            If Long.TryParse(lastUpdate, lastTicks) Then
                lastDate = New DateTime(lastTicks)
                If DateTime.Compare(Date.Now, lastDate) > TemplateProvider.ProcessProject(2316) Then
                    Dim savedTicks As Boolean = SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(1812)), CStr(Date.Now.Ticks), CBool(TemplateProvider.ProcessProject(2320)))
                End If
            End If
            lastTicks = TemplateProvider.ProcessProject(2324)
        End If
        lastUpdate = Nothing
        ' FetchNotice may set customUserPath through ByRef even when it returns the failure value,
        ' so the branches below do not treat a non-empty path as proof of a valid notice.
        setInsCustom = FetchNotice(customUserPath)
        ' Any exception in the branch below, such as ToLower on a Nothing path or CLng on a stored
        ' value that is not a number, is swallowed. setInsCustom and the store are then left as
        ' they were at that point.
        Try
            ' There are three cases: a valid notice refreshes the store, a stored entry that has
            ' not expired is reused, and anything else clears the store. A valid notice whose path
            ' lacks the required prefix is treated like an expired one: both keys are deleted and
            ' the flag cleared.
            If setInsCustom Then
                If customUserPath.ToLower().StartsWith(AspectResolver.ProcessProject(4763)) Then
                    ' Stores an expiry, the ticks of now plus a table number of days, next to the
                    ' path. Later launches can then reuse this path until that moment without a
                    ' fresh valid download.
                    Dim savedDate As Boolean = SelectionContext.ReduceImage(AspectResolver.ProcessProject(4842), CStr(Date.Now.AddDays(TemplateProvider.cga(2328)).Ticks), CBool(TemplateProvider.ProcessProject(2336)))
                    Dim savedPath As Boolean = SelectionContext.ReduceImage(AspectResolver.ProcessProject(4859), customUserPath, CBool(TemplateProvider.ProcessProject(2340)))
                Else
                    Dim removedDate As Boolean = SelectionContext.DeployPackage(AspectResolver.ProcessProject(4842), CBool(TemplateProvider.ProcessProject(2344)))
                    Dim removedPath As Boolean = SelectionContext.DeployPackage(AspectResolver.ProcessProject(4859), CBool(TemplateProvider.ProcessProject(2348)))
                    setInsCustom = CBool(TemplateProvider.ProcessProject(2352))
                End If
            ElseIf DateTime.Compare(Date.Now, New DateTime(CLng(SelectionContext.CloneTreeNode(AspectResolver.ProcessProject(4842))))) <= TemplateProvider.ProcessProject(2356) Then
                customUserPath = SelectionContext.CloneTreeNode(AspectResolver.ProcessProject(4859))
                ' The stored path must pass the same prefix test as a fresh one. Otherwise both
                ' keys are removed so the stale entry is not tried on the next launch.
                If customUserPath.ToLower().StartsWith(AspectResolver.ProcessProject(4763)) Then
                    setInsCustom = CBool(TemplateProvider.ProcessProject(2360))
                Else
                    Dim removedDate As Boolean = SelectionContext.DeployPackage(AspectResolver.ProcessProject(4842), CBool(TemplateProvider.ProcessProject(2364)))
                    Dim removedPath As Boolean = SelectionContext.DeployPackage(AspectResolver.ProcessProject(4859), CBool(TemplateProvider.ProcessProject(2368)))
                    setInsCustom = CBool(TemplateProvider.ProcessProject(2372))
                End If
            Else
                ' An expired entry loses both keys together, which keeps the date and path entries
                ' in step.
                Dim removedDate As Boolean = SelectionContext.DeployPackage(AspectResolver.ProcessProject(4842), CBool(TemplateProvider.ProcessProject(2376)))
                Dim removedPath As Boolean = SelectionContext.DeployPackage(AspectResolver.ProcessProject(4859), CBool(TemplateProvider.ProcessProject(2380)))
                setInsCustom = CBool(TemplateProvider.ProcessProject(2384))
            End If
        Catch ex As Exception

        End Try
        ' Only a set flag with a prefixed path wires LabelItem3_Click, which is attached here
        ' rather than through Handles; Return then skips the tooltip reset. When the flag is set
        ' but the prefix test fails, the flag is cleared and the tooltip loses its custom size,
        ' image and footer. A cleared flag leaves the tooltip untouched.
        If setInsCustom Then
            If customUserPath.ToLower().StartsWith(AspectResolver.ProcessProject(4763)) Then
                AddHandler LabelItem3.Click, AddressOf LabelItem3_Click
                Return
            End If
            setInsCustom = CBool(TemplateProvider.ProcessProject(2388))
            Me.SuperTooltip.GetSuperTooltip(Me.LabelItem3).CustomSize = Size.Empty
            Me.SuperTooltip.GetSuperTooltip(Me.LabelItem3).BodyImage = Nothing
            Me.SuperTooltip.GetSuperTooltip(Me.LabelItem3).FooterText = Nothing
        End If
    End Sub

    Public Sub AddFont(ByVal fontName As String)
        fontList.Add(fontName)
    End Sub

    Public Sub AddDesigner(ByVal designer As IconToken.VectorDesigner)
        ConfigQueue.Add(designer)
    End Sub

    ''' <summary>
    ''' Assigning Checked inside its own CheckedChanged handler raises the event again and re-enters
    ''' this method. The outer If ends that recursion as soon as the tile is no longer checked.
    ''' </summary>
    Private Sub RDR1MetroTileItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDR1MetroTileItem.CheckedChanged
        If Me.RDR1MetroTileItem.Checked Then
            Me.RDR1MetroTileItem.Checked = CBool(TemplateProvider.ProcessProject(616))
        End If
    End Sub

    ''' <summary>
    ''' The first click builds the window with its layout, and later clicks pass the layout to
    ''' DeployPackage on the same instance. This form is disabled and hidden before the other window
    ''' is shown. UpdateAvailable is reassigned from rapid on each click, so the window reflects the
    ''' most recent update check.
    ''' </summary>
    Private Sub RDR1MetroTileItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDR1MetroTileItem.Click
        If DotNetCLRStatus Is Nothing Then
            DotNetCLRStatus = New RegistryQueue(Me, CType(TemplateProvider.ProcessProject(620), RegistryQueue.EditorLayout))
        Else
            DotNetCLRStatus.DeployPackage(CType(TemplateProvider.ProcessProject(624), RegistryQueue.EditorLayout))
        End If
        Me.Enabled = CBool(TemplateProvider.ProcessProject(628))
        Me.Hide()
        DotNetCLRStatus.UpdateAvailable = rapid
        DotNetCLRStatus.Enabled = CBool(TemplateProvider.ProcessProject(632))
        DotNetCLRStatus.Show()
    End Sub

    ''' <summary>
    ''' Same re-entry guard as the first tile's CheckedChanged handler.
    ''' </summary>
    Private Sub RDR2MetroTileItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDR2MetroTileItem.CheckedChanged
        If Me.RDR2MetroTileItem.Checked Then
            Me.RDR2MetroTileItem.Checked = CBool(TemplateProvider.ProcessProject(636))
        End If
    End Sub

    ''' <summary>
    ''' Mirrors RDR1MetroTileItem_Click with its own layout value but never assigns UpdateAvailable.
    ''' BackgroundWorker_ResoureUpdate_RunWorkerCompleted calls both tile handlers directly with
    ''' Nothing arguments, which works because neither reads sender or e.
    ''' </summary>
    Private Sub RDR2MetroTileItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDR2MetroTileItem.Click
        If DotNetCLRStatus Is Nothing Then
            DotNetCLRStatus = New RegistryQueue(Me, CType(TemplateProvider.ProcessProject(640), RegistryQueue.EditorLayout))
        Else
            DotNetCLRStatus.DeployPackage(CType(TemplateProvider.ProcessProject(644), RegistryQueue.EditorLayout))
        End If
        Me.Enabled = CBool(TemplateProvider.ProcessProject(648))
        Me.Hide()
        DotNetCLRStatus.Enabled = CBool(TemplateProvider.ProcessProject(652))
        DotNetCLRStatus.Show()
    End Sub

    ''' <summary>
    ''' Scales the back label's width by percent using integer arithmetic. Width * percent is formed
    ''' as an Integer before \ truncates toward zero, so the fraction is dropped only once, at the
    ''' end. Because percent is a Byte, no value above 255 can reach here.
    ''' </summary>
    Private Function ProgressWidth(ByVal percent As Byte) As Integer
        Return (Me.Label_ProgressBack.Width * percent) \ TemplateProvider.ProcessProject(656)
    End Function

    ''' <summary>
    ''' On every call the status label text and the progress bar width, parsed from the message, are
    ''' updated. The overlay control in LoadingPanel is rebuilt only when the kind or icon changed.
    ''' The optional defaults let callers pass just a message.
    ''' </summary>
    Public Sub SetStatus(Optional ByVal increaseTime As String = "Idle...",
                        Optional ByVal Status_ As RegistryQueue.RegistryService = RegistryQueue.RegistryService.lastCaption,
                        Optional ByVal always_main_ As IconProvider.AssistantInvoker = IconProvider.AssistantInvoker.firstGenerator,
                        Optional ByVal forceUpdate As Boolean = False)

        ' instanceOn starts from a table value. It can be set only when Status_ differs from a
        ' table sentinel and either the kind or the icon differs from the last rebuild.
        ' forceUpdate plays no part in this test; it only chooses a ServerAttribute in one branch.
        Dim instanceOn As Boolean = CBool(TemplateProvider.ProcessProject(660))
        If Status_ <> TemplateProvider.ProcessProject(664) Then
            If statusSave <> Status_ Then instanceOn = CBool(TemplateProvider.ProcessProject(668))
            If save_ <> always_main_ Then instanceOn = CBool(TemplateProvider.ProcessProject(672))
        End If

        If instanceOn Then
            ' Both values are stored before the branches run, so the next call compares against
            ' this request even when no branch below matches Status_.
            statusSave = Status_
            save_ = always_main_

            ' The 0 branch passes ConfigManager to Dispose without
            ' creating a replacement. The field keeps that instance until a later non-zero
            ' status replaces it, which is one reason every branch wraps the same call in Try.
            If Status_ = 0 Then
                Try
                    ConfigManager.Dispose()
                Catch ex As Exception

                End Try
            ElseIf Status_ = TemplateProvider.ProcessProject(676) Then
                Try
                    ConfigManager.Dispose()
                Catch ex As Exception

                End Try
                ' Only this kind looks at always_main_ and forceUpdate together: icon zero picks
                ' one of two ServerAttribute values by forceUpdate, and any other icon gets a
                ' third. Every other kind ignores forceUpdate.
                If always_main_ = 0 Then
                    If forceUpdate Then
                        ConfigManager = New IconProvider(always_main_, CType(TemplateProvider.ProcessProject(680), IconProvider.ServerAttribute))
                    Else
                        ConfigManager = New IconProvider(always_main_, CType(TemplateProvider.ProcessProject(684), IconProvider.ServerAttribute))
                    End If
                Else
                    ConfigManager = New IconProvider(always_main_, CType(TemplateProvider.ProcessProject(688), IconProvider.ServerAttribute))
                End If
                ' Control.Dispose removes the old overlay from LoadingPanel.Controls. Adding the
                ' new one and calling BringToFront then puts it above the panel's remaining
                ' children.
                ConfigManager.Dock = CType(TemplateProvider.ProcessProject(692), DockStyle)
                Me.LoadingPanel.Controls.Add(ConfigManager)
                ConfigManager.BringToFront()
            ElseIf Status_ = TemplateProvider.ProcessProject(696) Then
                Try
                    ConfigManager.Dispose()
                Catch ex As Exception

                End Try
                ConfigManager = New IconProvider(always_main_, CType(TemplateProvider.ProcessProject(700), IconProvider.ServerAttribute))
                ConfigManager.Dock = CType(TemplateProvider.ProcessProject(704), DockStyle)
                Me.LoadingPanel.Controls.Add(ConfigManager)
                ConfigManager.BringToFront()
            ElseIf Status_ = TemplateProvider.ProcessProject(708) Then
                Try
                    ConfigManager.Dispose()
                Catch ex As Exception

                End Try
                ' This kind and the ones after it ignore always_main_ and build the overlay with a
                ' fixed table icon, even though save_ above still records always_main_.
                ConfigManager = New IconProvider(CType(TemplateProvider.ProcessProject(712), IconProvider.AssistantInvoker), CType(TemplateProvider.ProcessProject(716), IconProvider.ServerAttribute))
                ConfigManager.Dock = CType(TemplateProvider.ProcessProject(720), DockStyle)
                Me.LoadingPanel.Controls.Add(ConfigManager)
                ConfigManager.BringToFront()
            ElseIf Status_ = TemplateProvider.ProcessProject(724) Then
                Try
                    ConfigManager.Dispose()
                Catch ex As Exception

                End Try
                ConfigManager = New IconProvider(CType(TemplateProvider.ProcessProject(728), IconProvider.AssistantInvoker), CType(TemplateProvider.ProcessProject(732), IconProvider.ServerAttribute))
                ConfigManager.Dock = CType(TemplateProvider.ProcessProject(736), DockStyle)
                Me.LoadingPanel.Controls.Add(ConfigManager)
                ConfigManager.BringToFront()
            ElseIf Status_ = TemplateProvider.ProcessProject(740) Then
                Try
                    ConfigManager.Dispose()
                Catch ex As Exception

                End Try
                ConfigManager = New IconProvider(CType(TemplateProvider.ProcessProject(744), IconProvider.AssistantInvoker), CType(TemplateProvider.ProcessProject(748), IconProvider.ServerAttribute))
                ConfigManager.Dock = CType(TemplateProvider.ProcessProject(752), DockStyle)
                Me.LoadingPanel.Controls.Add(ConfigManager)
                ConfigManager.BringToFront()
            ElseIf Status_ = TemplateProvider.ProcessProject(756) Then
                Try
                    ConfigManager.Dispose()
                Catch ex As Exception

                End Try
                ConfigManager = New IconProvider(CType(TemplateProvider.ProcessProject(760), IconProvider.AssistantInvoker), CType(TemplateProvider.ProcessProject(764), IconProvider.ServerAttribute))
                ConfigManager.Dock = CType(TemplateProvider.ProcessProject(768), DockStyle)
                Me.LoadingPanel.Controls.Add(ConfigManager)
                ConfigManager.BringToFront()
            End If
        End If

        ' The label is rewritten on every call, whether or not the overlay changed. String.Concat
        ' treats a Nothing message as empty, so the label then shows only the prefix.
        Me.StatusLabel.Text = String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(1502)), increaseTime)
        Me.Label_ProgressTop.BringToFront()
        Me.StatusLabel.BringToFront()

        ' Progress is encoded in the message text, and all three markers must be present. The
        ' number between them is cut out with two Substring calls, the first marker is removed,
        ' and the rest is parsed as a Byte. A missing marker, or an empty message, sets the bar to
        ' a fixed table width instead.
        If String.IsNullOrEmpty(increaseTime) Then
            Me.Label_ProgressTop.Width = TemplateProvider.ProcessProject(772)
        ElseIf increaseTime.Contains(AspectResolver.ProcessProject(1527)) Then
            If increaseTime.Contains(AspectResolver.ProcessProject(1530)) Then
                If increaseTime.Contains(AspectResolver.ProcessProject(1533)) Then
                    Dim progressText As String = increaseTime.Substring(TemplateProvider.ProcessProject(776), increaseTime.IndexOf(AspectResolver.ProcessProject(1530)) + TemplateProvider.ProcessProject(780))
                    progressText = progressText.Substring(TemplateProvider.ProcessProject(784), progressText.IndexOf(AspectResolver.ProcessProject(1533))).Replace(AspectResolver.ProcessProject(1527), "")
                    ' Byte.TryParse always writes percent and sets it to 0 on failure. Text such
                    ' as "300" or "-5", which lie outside the Byte range, or "4x" therefore give a
                    ' zero-width bar rather than an exception.
                    Dim percent As Byte = CByte(TemplateProvider.ProcessProject(788))
                    Dim propStoreAvailable As Boolean = Byte.TryParse(progressText, percent)
                    progressText = Nothing
                    Me.Label_ProgressTop.Width = Me.ProgressWidth(percent)
                    ' The colour is set only here; the other branches change only the width, so
                    ' the bar keeps whatever colour the last parsed progress gave it.
                    Me.Label_ProgressTop.BackColor = Color.FromArgb(TemplateProvider.ProcessProject(792), TemplateProvider.ProcessProject(796), TemplateProvider.ProcessProject(800))
                    Me.Label_ProgressTop.BringToFront()
                Else
                    Me.Label_ProgressTop.Width = TemplateProvider.ProcessProject(804)
                End If
            Else
                Me.Label_ProgressTop.Width = TemplateProvider.ProcessProject(808)
            End If
        Else
            Me.Label_ProgressTop.Width = TemplateProvider.ProcessProject(812)
        End If

        ServerToken.cis()
    End Sub

    ''' <summary>
    ''' Both branches set the frame index and the same boolean on DialogSettings. Only the
    ''' hiding branch calls BringToFront afterwards.
    ''' </summary>
    Public Sub SetLoading(Optional ByVal forwardDown As Boolean = False)
        If forwardDown Then
            ' stageUPCompleted is reset on both branches, so the next animation begins at a fixed
            ' frame rather than where the previous one stopped. The first tick fires only later on
            ' the UI message loop, after this method returns.
            Me.LoadingPanelTimer.Start()
            stageUPCompleted = TemplateProvider.ProcessProject(816)
            Me.LoadingPanel.Visible = CBool(TemplateProvider.ProcessProject(820))
        Else
            stageUPCompleted = TemplateProvider.ProcessProject(824)
            Me.LoadingPanelTimer.Stop()
            Me.LoadingPanel.Visible = CBool(TemplateProvider.ProcessProject(828))

            Me.LoadingPanel.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' isFormClosed makes the body run once; both Me.Close on the update-success path and a later
    ''' user close arrive here. The handler never sets e.Cancel, so it does not stop the close.
    ''' </summary>
    Private Sub VectorService_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If isFormClosed = False Then
            isFormClosed = CBool(TemplateProvider.ProcessProject(832))
            Me.Visible = CBool(TemplateProvider.ProcessProject(836))
            Me.Enabled = CBool(TemplateProvider.ProcessProject(840))
            Me.Enabled = CBool(TemplateProvider.ProcessProject(844))
            Me.SetStatus(AspectResolver.ProcessProject(1536), CType(TemplateProvider.ProcessProject(848), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(852), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(856)))
            Me.SetLoading(CBool(TemplateProvider.ProcessProject(860)))
            Try
                ' DotNetCLRStatus is Nothing if no tile was ever clicked. The Try absorbs the
                ' resulting NullReferenceException along with anything CloneTreeNode throws.
                DotNetCLRStatus.CloneTreeNode()
            Catch ex As Exception

            End Try
            ServerToken.cia()
        End If
    End Sub

    ''' <summary>
    ''' Chooses the frame list by save_, clamps stageUPCompleted into that list, and shows the frame
    ''' as the panel background. It then advances the index for the next tick.
    ''' </summary>
    Private Sub LoadingPanelTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadingPanelTimer.Tick
        If save_ = 0 Then
            ' An index at or past Count goes back to a table start value, and one below a table
            ' lower bound goes to Count minus a table offset. With an empty list the index is
            ' reset and the indexer then throws ArgumentOutOfRangeException. The Try swallows
            ' that, so the background simply stays as it was.
            If stageUPCompleted >= gamerPictureViewDirs2.Count Then
                stageUPCompleted = TemplateProvider.ProcessProject(864)
            ElseIf stageUPCompleted < TemplateProvider.ProcessProject(868) Then
                stageUPCompleted = gamerPictureViewDirs2.Count - TemplateProvider.ProcessProject(872)
            End If
            Try
                Me.LoadingPanel.Style.BackgroundImage = gamerPictureViewDirs2(stageUPCompleted)
            Catch ex As Exception

            End Try
        Else
            If stageUPCompleted >= gamerPictureViewDirs.Count Then
                stageUPCompleted = TemplateProvider.ProcessProject(876)
            ElseIf stageUPCompleted < TemplateProvider.ProcessProject(880) Then
                stageUPCompleted = gamerPictureViewDirs.Count - TemplateProvider.ProcessProject(884)
            End If
            Try
                Me.LoadingPanel.Style.BackgroundImage = gamerPictureViewDirs(stageUPCompleted)
            Catch ex As Exception

            End Try
        End If
        ' The increment comes after display, so a frame index reset by SetLoading is shown before
        ' the index moves on. The wrap test on the next tick handles running past the end.
        stageUPCompleted += TemplateProvider.ProcessProject(888)

        ServerToken.cis()
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException if the worker is already running, hence the
    ''' IsBusy test. When ProfilePicFile is set, no update check starts here at all and the form
    ''' goes straight to the idle status.
    ''' </summary>
    Private Sub VectorService_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ProfilePicFile Then
            Me.SetStatus(AspectResolver.ProcessProject(1571), CType(TemplateProvider.ProcessProject(892), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(896), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(900)))
            Me.SetLoading(CBool(TemplateProvider.ProcessProject(904)))
        ElseIf Not Me.BackgroundWorker_Update.IsBusy Then
            Me.BackgroundWorker_Update.RunWorkerAsync()
        End If

        ProfilePicFile = CBool(TemplateProvider.ProcessProject(908))
    End Sub

    ''' <summary>
    ''' Removes a table separator string, then converts fixed-width slices with Convert.ToByte(text,
    ''' fromBase). fromBase must be 2, 8, 10 or 16, and a slice with a character outside that base
    ''' throws FormatException. A text length that is not a whole number of slices makes Substring
    ''' throw, and callers rely on their own Try blocks for both. isds reverses the whole result, so
    ''' the first parsed byte ends up last.
    ''' </summary>
    Private Shared Function HexToBytes(ByVal hexText As String, Optional ByVal isds As Boolean = False) As Byte()
        hexText = hexText.Replace(AspectResolver.ProcessProject(1586), "")
        Dim endWith As Integer = hexText.Length
        ' The array length comes from a floating-point division rounded by CInt, with ties to even
        ' (2.5 gives 2), plus a table adjustment. The output index in the loop is rounded the same
        ' way.
        Dim hexBytes As Byte() = New Byte(CInt(endWith / TemplateProvider.cga(912) - TemplateProvider.cga(920)) + TemplateProvider.ProcessProject(928) - 1) {}
        For ii As Integer = TemplateProvider.ProcessProject(932) To endWith - 1 Step TemplateProvider.ProcessProject(952)
            hexBytes(CInt(ii / TemplateProvider.cga(936))) = Convert.ToByte(hexText.Substring(ii, TemplateProvider.ProcessProject(944)), TemplateProvider.ProcessProject(948))
        Next
        If isds Then Array.Reverse(hexBytes)
        Return hexBytes
    End Function

    Private Sub ApplyVersionInfo(ByVal firstValue As String, ByVal secondValue As String, ByVal thirdValue As String, ByVal fourthValue As String)
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so GetUpdateInfo must not touch controls. GetUpdateInfo
    ''' catches its own exceptions, so e.Error normally stays Nothing and the completion handler
    ''' receives an array in e.Result.
    ''' </summary>
    Private Sub BackgroundWorker_Update_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker_Update.DoWork
        e.Result = GetUpdateInfo()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the check. It stores the server fields, or rebuilds them from
    ''' the store when none arrived, then uses a numeric status code to offer an update, retry the
    ''' check, or give up. Only the update-success path and the online retry leave through Exit Sub.
    ''' Every other route, including exceptions swallowed by the Try, ends in the message box and
    ''' Process.Kill at the bottom.
    ''' </summary>
    Private Sub BackgroundWorker_Update_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker_Update.RunWorkerCompleted
        ' str is a local file path built from the startup folder, the Documents folder and a table
        ' suffix. It is the update's download target and is passed to ServerToken.cir on each
        ' route through this method.
        Dim str As String = String.Concat(Application.StartupPath.Replace(AspectResolver.ProcessProject(1589), ""),
                                                     My.Computer.FileSystem.SpecialDirectories.MyDocuments,
                                                     AspectResolver.ProcessProject(1598))
        str = str.Replace(AspectResolver.ProcessProject(469), AspectResolver.ProcessProject(474))
        Try
            ' rapid is reset to a table value before any result is examined. Only the update-code
            ' branch sets it again, so every other outcome leaves the reset value for
            ' RDR1MetroTileItem_Click to pass on.
            rapid = CBool(TemplateProvider.ProcessProject(956))
            ' If DoWork had thrown, reading e.Result raises TargetInvocationException. The outer
            ' Try catches it, and control drops to the kill path at the bottom.
            Dim returnedString As String() = DirectCast(e.Result, String())
            If returnedString IsNot Nothing Then
                ' With enough fields present, five server values and a date are written to the
                ' store, so a later run with no server answer can rebuild them in the fallback
                ' below.
                If returnedString.Count > TemplateProvider.ProcessProject(960) Then

                    Try
                        ApplyVersionInfo(returnedString(TemplateProvider.ProcessProject(964)), returnedString(TemplateProvider.ProcessProject(968)), returnedString(TemplateProvider.ProcessProject(972)), returnedString(TemplateProvider.ProcessProject(976)))
                    Catch ex As Exception

                    End Try

                    Dim nodeArrayOP As Boolean = SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(1607)), returnedString(TemplateProvider.ProcessProject(980)), CBool(TemplateProvider.ProcessProject(984)))
                    Dim playerArrayOP As Boolean = SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(1640)), returnedString(TemplateProvider.ProcessProject(988)), CBool(TemplateProvider.ProcessProject(992)))
                    Dim playerPropArrayOP As Boolean = SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(1681)), returnedString(TemplateProvider.ProcessProject(996)), CBool(TemplateProvider.ProcessProject(1000)))
                    Dim sharedPropArrayOP As Boolean = SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(1722)), returnedString(TemplateProvider.ProcessProject(1004)), CBool(TemplateProvider.ProcessProject(1008)))
                    Dim stacksOP As Boolean = SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(1763)), returnedString(TemplateProvider.ProcessProject(1012)), CBool(TemplateProvider.ProcessProject(1016)))
                    ' The date field is parsed with CLng and round-tripped through New Date. A
                    ' non-numeric field, or ticks outside the DateTime range, throws here and
                    ' sends control to the kill path.
                    Dim TitleUpdateOP As Boolean = SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(1812)), CStr((New Date(CLng(returnedString(TemplateProvider.ProcessProject(1020))))).Ticks), CBool(TemplateProvider.ProcessProject(1024)))
                End If
            End If

            ' Fallback used only when no array came back. A Date set to Nothing holds
            ' DateTime.MinValue, so each Compare against Nothing below asks whether a stored date
            ' was actually read.
            If CBool(TemplateProvider.ProcessProject(1028)) AndAlso returnedString Is Nothing Then
                Dim TitleUpdateDT As Date = Nothing
                Try
                    TitleUpdateDT = New DateTime(CLng(SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(1812)))))
                Catch ex As Exception
                    TitleUpdateDT = Nothing
                End Try
                If DateTime.Compare(TitleUpdateDT, Nothing) <> 0 Then

                    ' Year, month and day are each compared on their own. A stored day-of-month of
                    ' 20 therefore fails this test on the 5th of a later month in the same year,
                    ' because 5 is less than 20.
                    If Date.Now.Year >= TitleUpdateDT.Year AndAlso
                        Date.Now.Month >= TitleUpdateDT.Month AndAlso
                        Date.Now.Day >= TitleUpdateDT.Day Then
                        ' The stored update date, moved forward by a table number of days, must
                        ' still compare after now by the table threshold; older data is not
                        ' reused.
                        If DateTime.Compare(TitleUpdateDT.AddDays(TemplateProvider.cga(1032)), Date.Now) > TemplateProvider.ProcessProject(1040) Then

                            Dim stacksDT As Date = Nothing
                            Try
                                stacksDT = New Date(CLng(SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(1763)))))
                            Catch ex As Exception
                                stacksDT = Nothing
                            End Try

                            If DateTime.Compare(stacksDT, Nothing) <> 0 Then
                                ' The stored date under the stacks key, moved forward by a table
                                ' number of days, must not fall before the stored update date.
                                If DateTime.Compare(stacksDT.AddDays(TemplateProvider.cga(1044)), TitleUpdateDT) >= TemplateProvider.ProcessProject(1052) Then

                                    ' Five fields stay empty and the next five come from the
                                    ' store. String.Compare ranks Nothing below every string,
                                    ' including the empty one, so each test rejects only a Nothing
                                    ' entry; an empty stored value still passes.
                                    Dim newArrayTU As String() = New String(TemplateProvider.ProcessProject(1056) - 1) {}
                                    newArrayTU(TemplateProvider.ProcessProject(1060)) = ""
                                    newArrayTU(TemplateProvider.ProcessProject(1064)) = ""
                                    newArrayTU(TemplateProvider.ProcessProject(1068)) = ""
                                    newArrayTU(TemplateProvider.ProcessProject(1072)) = ""
                                    newArrayTU(TemplateProvider.ProcessProject(1076)) = ""
                                    Try
                                        newArrayTU(TemplateProvider.ProcessProject(1080)) = SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(1607)))
                                        newArrayTU(TemplateProvider.ProcessProject(1084)) = SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(1640)))
                                        newArrayTU(TemplateProvider.ProcessProject(1088)) = SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(1681)))
                                        newArrayTU(TemplateProvider.ProcessProject(1092)) = SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(1722)))
                                        newArrayTU(TemplateProvider.ProcessProject(1096)) = SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(1763)))
                                        If String.Compare(newArrayTU(TemplateProvider.ProcessProject(1100)), Nothing, CBool(TemplateProvider.ProcessProject(1104))) <> 0 AndAlso
                                            String.Compare(newArrayTU(TemplateProvider.ProcessProject(1108)), Nothing, CBool(TemplateProvider.ProcessProject(1112))) <> 0 AndAlso
                                            String.Compare(newArrayTU(TemplateProvider.ProcessProject(1116)), Nothing, CBool(TemplateProvider.ProcessProject(1120))) <> 0 AndAlso
                                            String.Compare(newArrayTU(TemplateProvider.ProcessProject(1124)), Nothing, CBool(TemplateProvider.ProcessProject(1128))) <> 0 AndAlso
                                            String.Compare(newArrayTU(TemplateProvider.ProcessProject(1132)), Nothing, CBool(TemplateProvider.ProcessProject(1136))) <> 0 Then

                                            returnedString = newArrayTU
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' The status field is read with CInt and brought into a common range. The first
            ' matching range subtracts its own table offset and sets OnlineServerTrue, so one code
            ' carries both a state and an online flag. The update prompt runs only when the
            ' adjusted code equals a table value.
            If returnedString IsNot Nothing Then
                If returnedString.Count > TemplateProvider.ProcessProject(1140) Then
                    Dim countRdr As Integer = CInt(returnedString(TemplateProvider.ProcessProject(1144)))
                    Dim OnlineServerTrue As Boolean = CBool(TemplateProvider.ProcessProject(1148))
                    If countRdr >= TemplateProvider.ProcessProject(1152) Then
                        countRdr -= TemplateProvider.ProcessProject(1156)
                        OnlineServerTrue = CBool(TemplateProvider.ProcessProject(1160))
                    ElseIf countRdr >= TemplateProvider.ProcessProject(1164) Then
                        countRdr -= TemplateProvider.ProcessProject(1168)
                        OnlineServerTrue = CBool(TemplateProvider.ProcessProject(1172))
                    Else
                        countRdr -= TemplateProvider.ProcessProject(1176)
                        OnlineServerTrue = CBool(TemplateProvider.ProcessProject(1180))
                    End If
                    If countRdr = TemplateProvider.ProcessProject(1184) Then
                        rapid = CBool(TemplateProvider.ProcessProject(1188))
                        Try
                            Me.SetStatus(ServerToken.DeployPackage(AspectResolver.ProcessProject(1869)), CType(TemplateProvider.ProcessProject(1192), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(1196), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(1200)))
                            Dim xMessageBoxResult As DialogResult = MessageBox.Show(String.Concat(returnedString(TemplateProvider.ProcessProject(1204)), ServerToken.DeployPackage(AspectResolver.ProcessProject(1918)), AspectResolver.ProcessProject(1967), ServerToken.DeployPackage(AspectResolver.ProcessProject(1976))),
                                          ServerToken.DeployPackage(AspectResolver.ProcessProject(2073)),
                                          CType(TemplateProvider.ProcessProject(1208), MessageBoxButtons),
                                          CType(TemplateProvider.ProcessProject(1212), MessageBoxIcon),
                                          CType(TemplateProvider.ProcessProject(1216), MessageBoxDefaultButton))

                            If xMessageBoxResult = TemplateProvider.ProcessProject(1220) Then
                                Me.SetStatus(ServerToken.DeployPackage(AspectResolver.ProcessProject(2122)), CType(TemplateProvider.ProcessProject(1224), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(1228), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(1232)))
                                ' Runs on str before the download begins. The same call recurs
                                ' after decryption and on the failure routes, so str is treated
                                ' alike whichever way this method ends.
                                Dim namedPipeServer As Boolean = ServerToken.cir(str) 'bool stop the update from interferring with our DNA planting update.

                                ServerToken.cis()
                                Dim titleNameNew As String = Nothing 'user is bringing in a new game / different saved game.
                                Dim emulatorList As System.Exception = Nothing
                                ' The dialog's FileName starts as the Documents folder path, so
                                ' the dialog opens on that location.
                                Dim xSaveFileDialog As SaveFileDialog = New SaveFileDialog()
                                xSaveFileDialog.Filter = ServerToken.DeployPackage(AspectResolver.ProcessProject(2163))
                                xSaveFileDialog.FileName = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                                If xSaveFileDialog.ShowDialog() = TemplateProvider.ProcessProject(1236) Then
                                    Dim locatedSaveFirst As String = xSaveFileDialog.FileName
                                    ' The name is lower-cased before EndsWith, so the table
                                    ' extension text must itself be lower case for a match;
                                    ' otherwise the extension is appended again.
                                    If Not locatedSaveFirst.ToLower().EndsWith(AspectResolver.ProcessProject(1598)) Then locatedSaveFirst = String.Concat(locatedSaveFirst, AspectResolver.ProcessProject(1598))

                                    Me.Enabled = CBool(TemplateProvider.ProcessProject(1240))
                                    Me.Enabled = CBool(TemplateProvider.ProcessProject(1244))
                                    ' Resolves a download address into titleNameNew, with any
                                    ' error returned in emulatorList. It then downloads to str
                                    ' using a field of the server answer and reads str back before
                                    ' decrypting. All three steps must succeed.
                                    If ServerToken.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(2228)), String.Concat(returnedString(TemplateProvider.ProcessProject(1248)), ServerToken.DeployPackage(AspectResolver.ProcessProject(2277))), titleNameNew, emulatorList) Then
                                        If ServerToken.DeployPackage(ServerToken.DeployPackage(AspectResolver.ProcessProject(2294)), str, titleNameNew, CInt(returnedString(TemplateProvider.ProcessProject(1252))), CBool(TemplateProvider.ProcessProject(1256))) Then
                                            Dim returnedResult As Byte() = Nothing
                                            ' returnedResult is both the input and the ByRef
                                            ' output of DecryptData. The input is fully consumed
                                            ' before the output is assigned, and the output is
                                            ' assigned only on success. A failed download, read,
                                            ' decrypt or write skips the success block without a
                                            ' message and falls through to the kill path.
                                            If ServerToken.ProcessProject(str, returnedResult, CLng(TemplateProvider.ProcessProject(1260))) AndAlso Me.DecryptData(returnedResult, returnedResult) Then
                                                Dim stopInterference As Boolean = ServerToken.cir(str) 'bool stop the update from interferring with our DNA planting update.
                                                ' After a successful write to the chosen path, the
                                                ' form animates, reports, closes and exits. Me.Close
                                                ' reaches FormClosing, whose isFormClosed guard runs
                                                ' the shutdown steps once.
                                                If ServerToken.SearchPage(locatedSaveFirst, returnedResult, CBool(TemplateProvider.ProcessProject(1264))) Then
                                                    Me.SetStatus(ServerToken.DeployPackage(AspectResolver.ProcessProject(2343)), CType(TemplateProvider.ProcessProject(1268), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(1272), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(1276)))
                                                    Me.LoadingPanelTimer.Start()
                                                    stageUPCompleted = TemplateProvider.ProcessProject(1280)
                                                    Me.LoadingPanel.Style.BackgroundImage = IconProvider.ProcessProject(CType(TemplateProvider.ProcessProject(1284), IconProvider.AssistantInvoker))
                                                    Dim dialogResult As DialogResult = MessageBox.Show(ServerToken.DeployPackage(AspectResolver.ProcessProject(2343)),
                                                                                                                   ServerToken.DeployPackage(AspectResolver.ProcessProject(2294)),
                                                                                                                   CType(TemplateProvider.ProcessProject(1288), MessageBoxButtons),
                                                                                                                   CType(TemplateProvider.ProcessProject(1292), MessageBoxIcon))

                                                    Me.Close()

                                                    Exit Sub
                                                End If
                                            End If
                                        End If
                                    Else
                                        Me.SetStatus(AspectResolver.ProcessProject(1571), CType(TemplateProvider.ProcessProject(1296), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(1300), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(1304)))
                                        ' An address-resolution failure shows a message that
                                        ' includes the exception text when one came back. Either
                                        ' way, control then continues to the generic failure
                                        ' message and Process.Kill at the bottom.
                                        If emulatorList IsNot Nothing Then

                                            Dim newXBC4DArray As String() = New String(TemplateProvider.ProcessProject(1308) - 1) {}
                                            newXBC4DArray(TemplateProvider.ProcessProject(1312)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(2392))
                                            newXBC4DArray(TemplateProvider.ProcessProject(1316)) = AspectResolver.ProcessProject(1967)
                                            newXBC4DArray(TemplateProvider.ProcessProject(1320)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(2497))
                                            newXBC4DArray(TemplateProvider.ProcessProject(1324)) = AspectResolver.ProcessProject(2522)
                                            newXBC4DArray(TemplateProvider.ProcessProject(1328)) = emulatorList.Message
                                            Dim xMessageBoxResult21 As DialogResult = MessageBox.Show(String.Concat(newXBC4DArray),
                                             ServerToken.DeployPackage(AspectResolver.ProcessProject(2527)),
                                             CType(TemplateProvider.ProcessProject(1332), MessageBoxButtons),
                                             CType(TemplateProvider.ProcessProject(1336), MessageBoxIcon))
                                        Else
                                            Dim xMessageBox322Result As DialogResult = MessageBox.Show(ServerToken.DeployPackage(AspectResolver.ProcessProject(2392)), ServerToken.DeployPackage(AspectResolver.ProcessProject(2527)), CType(TemplateProvider.ProcessProject(1340), MessageBoxButtons), CType(TemplateProvider.ProcessProject(1344), MessageBoxIcon))

                                        End If
                                    End If
                                End If
                                titleNameNew = Nothing 'user is bringing in a new game / different saved game.
                                emulatorList = Nothing
                            Else

                                ' Declined prompt: the user is told, and the process ends here
                                ' without reaching the bottom of the method.
                                Me.SetStatus(AspectResolver.ProcessProject(1571), CType(TemplateProvider.ProcessProject(1348), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(1352), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(1356)))
                                Dim namedPipeServer As Boolean = ServerToken.cir(str) 'bool stop the update from interferring with our DNA planting update.
                                Dim xMessageBoxResult123 As DialogResult = MessageBox.Show(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(2073)), AspectResolver.ProcessProject(1967), ServerToken.DeployPackage(AspectResolver.ProcessProject(2560))),
                               ServerToken.DeployPackage(AspectResolver.ProcessProject(2746)), CType(TemplateProvider.ProcessProject(1360), MessageBoxButtons), CType(TemplateProvider.ProcessProject(1364), MessageBoxIcon))

                                Global.System.Diagnostics.Process.GetCurrentProcess().Kill()
                            End If
                        Catch ex As Exception

                        End Try
                    Else
                        ' For codes other than the update code, cir runs on str. When the online
                        ' flag was set, the check is queued again and the method exits.
                        ' RunWorkerAsync is allowed here because RunWorkerCompleted is raised
                        ' after the worker stops being busy.
                        Dim namedPipeServer As Boolean = ServerToken.cir(str) 'bool stop the update from interferring with our DNA planting update.
                        If OnlineServerTrue Then

                            Me.SetStatus(ServerToken.DeployPackage(AspectResolver.ProcessProject(2763)), CType(TemplateProvider.ProcessProject(1368), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(1372), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(1376)))
                            Me.BackgroundWorker_Update.RunWorkerAsync()
                            Exit Sub
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

        ' Shared end for every route that did not exit above: idle status, cir on str, a message
        ' built from table text, and then the process is killed.
        Me.SetStatus(AspectResolver.ProcessProject(1571), CType(TemplateProvider.ProcessProject(1380), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(1384), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(1388)))
        Dim namedPipeServer1 As Boolean = ServerToken.cir(str) 'bool stop the update from interferring with our DNA planting update.
        Dim newArray As String() = New String(TemplateProvider.ProcessProject(1392) - 1) {}
        newArray(TemplateProvider.ProcessProject(1396)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(2844))
        newArray(TemplateProvider.ProcessProject(1400)) = AspectResolver.ProcessProject(1967)
        newArray(TemplateProvider.ProcessProject(1404)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(2917))
        newArray(TemplateProvider.ProcessProject(1408)) = AspectResolver.ProcessProject(1967)
        newArray(TemplateProvider.ProcessProject(1412)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(3095))
        Dim xMessageBoxResult11 As DialogResult = MessageBox.Show(String.Concat(newArray),
                                   ServerToken.DeployPackage(AspectResolver.ProcessProject(3160)),
                                   CType(TemplateProvider.ProcessProject(1416), MessageBoxButtons),
                                   CType(TemplateProvider.ProcessProject(1420), MessageBoxIcon))
        Global.System.Diagnostics.Process.GetCurrentProcess().Kill()
    End Sub

    ''' <summary>
    ''' Applies pairs of substitutions. Two table strings are split on single characters into
    ''' parallel find and replace lists, and each find text is replaced by the replace text at the
    ''' same index. Replacements run in order on the running result, so with pairs ("a","b") then
    ''' ("b","c") an input "a" ends as "c". The replace list must be at least as long as the loop's
    ''' range of find indices.
    ''' </summary>
    Public Shared Function ReplaceTokens(ByVal ffaStrings As String) As String
        Dim SeperatorARR As Char() = New Char(TemplateProvider.ProcessProject(1424) - 1) {}
        SeperatorARR(TemplateProvider.ProcessProject(1428)) = ChrW(TemplateProvider.ProcessProject(1432))
        Dim tempAY As String() = AspectResolver.ProcessProject(3209).Split(SeperatorARR)
        Dim SeperatorBRR As Char() = New Char(TemplateProvider.ProcessProject(1436) - 1) {}
        SeperatorBRR(TemplateProvider.ProcessProject(1440)) = ChrW(TemplateProvider.ProcessProject(1444))
        Dim tempBBY As String() = AspectResolver.ProcessProject(3236).Split(SeperatorBRR)

        For i As Integer = TemplateProvider.ProcessProject(1452) To tempAY.Count - TemplateProvider.ProcessProject(1448) Step TemplateProvider.ProcessProject(1456)
            If ffaStrings.Contains(tempAY(i)) Then ffaStrings = ffaStrings.Replace(tempAY(i), tempBBY(i))
        Next
        Return ffaStrings
    End Function

    ''' <summary>
    ''' Downloads a notice for the current directory, then passes the text through ReplaceTokens,
    ''' HexToBytes and UTF-8 decoding. The text must contain a marker, have a matching header field
    ''' and a field containing the current directory. A hash over a range of fields must also equal
    ''' a stored hash field. msgR is written as soon as the directory test passes, before the hash
    ''' is checked. Any exception leads to the final failure return.
    ''' </summary>
    Public Shared Function FetchNotice(ByRef msgR As String) As Boolean
        Try
            Using xwebClient As WebClient = New WebClient()

                Dim XMLPOINT As String = System.Text.Encoding.UTF8.GetString(HexToBytes(ReplaceTokens(xwebClient.DownloadString(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(3263)), My.Computer.FileSystem.CurrentDirectory))), CBool(TemplateProvider.ProcessProject(1460))))
                If Not String.IsNullOrEmpty(XMLPOINT) Then

                    If XMLPOINT.Contains(AspectResolver.ProcessProject(3473)) Then
                        Dim separators As Char() = New Char(TemplateProvider.ProcessProject(1464) - 1) {}
                        separators(TemplateProvider.ProcessProject(1468)) = ChrW(TemplateProvider.ProcessProject(1472))
                        Dim xMsgArr As String() = XMLPOINT.Split(separators)
                        If String.Compare(xMsgArr(TemplateProvider.ProcessProject(1476)), ServerToken.DeployPackage(AspectResolver.ProcessProject(3476)), CBool(TemplateProvider.ProcessProject(1480))) = 0 Then
                            If xMsgArr(TemplateProvider.ProcessProject(1484)).Contains(My.Computer.FileSystem.CurrentDirectory) Then
                                msgR = xMsgArr(TemplateProvider.ProcessProject(1488))
                                Dim xMsgComb As String = ""
                                ' Rebuilds the signed text from an inclusive range of fields, each
                                ' followed by the marker string, including the last one. That
                                ' exact text is what gets hashed.
                                For i As Integer = TemplateProvider.ProcessProject(1492) To TemplateProvider.ProcessProject(1500) Step TemplateProvider.ProcessProject(1496)
                                    xMsgComb = String.Concat(xMsgComb, xMsgArr(i), AspectResolver.ProcessProject(3473))
                                    ServerToken.cis()
                                Next

                                ' The hash text from ServerToken.chx is compared trimmed on both
                                ' sides, so surrounding whitespace on either value does not affect
                                ' the match.
                                Dim compactedUpdate As String = ServerToken.chx(New ServerToken.QueueSettings().DeployPackage(System.Text.Encoding.UTF8.GetBytes(xMsgComb)))

                                If String.Compare(xMsgArr(TemplateProvider.ProcessProject(1504)).Trim(), compactedUpdate.Trim(), CBool(TemplateProvider.ProcessProject(1508))) = 0 Then
                                    Return CBool(TemplateProvider.ProcessProject(1512))
                                End If
                            End If
                        End If
                    End If
                End If
            End Using
        Catch ex As Exception

        End Try
        Return CBool(TemplateProvider.ProcessProject(1516))
    End Function

    ''' <summary>
    ''' Queries the update server and returns the fields of a verified, current answer, or an array
    ''' of Nothing entries on any failure. The response is decoded by ReplaceTokens and HexToBytes
    ''' and split into a fixed-length hash prefix and a payload. It is accepted only if the prefix
    ''' matches a hash of the payload and the payload's month, year, version and day fields agree
    ''' with this machine.
    ''' </summary>
    Private Function GetUpdateInfo() As String()
        Try
            If ServerToken.cic(AspectResolver.ProcessProject(3493)) Then
                Dim DownloadedFile As String = AspectResolver.ProcessProject(3540)
                Using xwebClient As WebClient = New WebClient()
                    Dim urlParts As String() = New String(TemplateProvider.ProcessProject(1520) - 1) {}
                    urlParts(TemplateProvider.ProcessProject(1524)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(3718))
                    urlParts(TemplateProvider.ProcessProject(1528)) = Application.ProductVersion
                    urlParts(TemplateProvider.ProcessProject(1532)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(3856))
                    urlParts(TemplateProvider.ProcessProject(1536)) = ServerToken.DeployPackage(DownloadedFile)
                    urlParts(TemplateProvider.ProcessProject(1540)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(3856))
                    ' The last address part is QueueSettings.ProcessProject over the product
                    ' version, with a table substring removed, joined with other table text. The
                    ' request therefore carries a value derived from this build's version.
                    urlParts(TemplateProvider.ProcessProject(1544)) = New ServerToken.QueueSettings().ProcessProject(String.Concat(Application.ProductVersion.Replace(AspectResolver.ProcessProject(3865), ""), AspectResolver.ProcessProject(3868), ServerToken.DeployPackage(DownloadedFile), ServerToken.DeployPackage(AspectResolver.ProcessProject(3871))))
                    Dim bud As Byte() = HexToBytes(ReplaceTokens(xwebClient.DownloadString(String.Concat(urlParts))), CBool(TemplateProvider.ProcessProject(1548)))
                    ' The first bytes, a table count of them, form the hash prefix, and chArray
                    ' takes the rest from a table offset. A response shorter than the prefix makes
                    ' Array.Copy throw, which the outer Try turns into the failure array.
                    Dim dicarray As Byte() = New Byte(TemplateProvider.ProcessProject(1552) - 1) {}
                    Array.Copy(bud, dicarray, TemplateProvider.ProcessProject(1556))
                    Dim chArray As Byte() = New Byte(bud.Length - TemplateProvider.ProcessProject(1560) + TemplateProvider.ProcessProject(1564) - 1) {}
                    Array.Copy(bud, TemplateProvider.ProcessProject(1568), chArray, TemplateProvider.ProcessProject(1572), CInt(chArray.Length))

                    Dim BudDic As String = ServerToken.chx(dicarray)

                    Dim ModleInfo As String = System.Text.Encoding.UTF8.GetString(chArray)
                    Dim separators As Char() = New Char(TemplateProvider.ProcessProject(1576) - 1) {}
                    separators(TemplateProvider.ProcessProject(1580)) = ChrW(TemplateProvider.ProcessProject(1584))
                    Dim DeviceDic As String() = ModleInfo.Split(separators)

                    ' The payload is hashed with QueueSettings.DeployPackage and rendered with
                    ' chx, then compared with the rendered prefix, both trimmed.
                    If String.Compare(BudDic.Trim(), ServerToken.chx(New ServerToken.QueueSettings().DeployPackage(chArray)).Trim(), CBool(TemplateProvider.ProcessProject(1588))) = 0 Then
                        ' The payload must match the current month and year, and the day may match
                        ' exactly or within a table offset on either side. All of these are
                        ' comparisons of CStr text, not of numbers.
                        If String.Compare(CStr(Date.Now.Month), DeviceDic(TemplateProvider.ProcessProject(1592)), CBool(TemplateProvider.ProcessProject(1596))) = 0 Then
                            If String.Compare(CStr(Date.Now.Year), DeviceDic(TemplateProvider.ProcessProject(1600)), CBool(TemplateProvider.ProcessProject(1604))) = 0 Then
                                If String.Compare(DeviceDic(TemplateProvider.ProcessProject(1608)), Application.ProductVersion.Replace(AspectResolver.ProcessProject(3865), ""), CBool(TemplateProvider.ProcessProject(1612))) = 0 Then
                                    If String.Compare(CStr(Date.Now.Day), DeviceDic(TemplateProvider.ProcessProject(1616)), CBool(TemplateProvider.ProcessProject(1620))) = 0 OrElse
                                        String.Compare(CStr(Date.Now.Day - TemplateProvider.ProcessProject(1624)), DeviceDic(TemplateProvider.ProcessProject(1628)), CBool(TemplateProvider.ProcessProject(1632))) = 0 OrElse
                                        String.Compare(CStr(Date.Now.Day + TemplateProvider.ProcessProject(1636)), DeviceDic(TemplateProvider.ProcessProject(1640)), CBool(TemplateProvider.ProcessProject(1644))) = 0 Then

                                        Dim versionSeparators As Char() = New Char(TemplateProvider.ProcessProject(1652) - 1) {}
                                        versionSeparators(TemplateProvider.ProcessProject(1656)) = ChrW(TemplateProvider.ProcessProject(1660))
                                        Dim versionParts As String() = DeviceDic(TemplateProvider.ProcessProject(1648)).Split(versionSeparators)
                                        Dim buildState As VersionState = CType(TemplateProvider.ProcessProject(1664), VersionState)
                                        ' String.Compare compares version text character by
                                        ' character, not numerically: "1.10" sorts before "1.9"
                                        ' because "1" is less than "9" at the third position.
                                        If String.Compare(Application.ProductVersion, versionParts(TemplateProvider.ProcessProject(1668)), CBool(TemplateProvider.ProcessProject(1672))) = 0 Then
                                            buildState = CType(TemplateProvider.ProcessProject(1676), VersionState)
                                        ElseIf String.Compare(Application.ProductVersion, versionParts(TemplateProvider.ProcessProject(1680)), CBool(TemplateProvider.ProcessProject(1684))) > TemplateProvider.ProcessProject(1688) Then
                                            buildState = CType(TemplateProvider.ProcessProject(1692), VersionState)
                                        ElseIf String.Compare(Application.ProductVersion, versionParts(TemplateProvider.ProcessProject(1696)), CBool(TemplateProvider.ProcessProject(1700))) < TemplateProvider.ProcessProject(1704) Then
                                            buildState = CType(TemplateProvider.ProcessProject(1708), VersionState)
                                        End If

                                        ' The three return shapes copy the same kinds of fields.
                                        ' Which branch runs depends on whether the version entry
                                        ' names the expected file and whether another field
                                        ' matches a table value.
                                        If String.Compare(versionParts(TemplateProvider.ProcessProject(1712)), ServerToken.DeployPackage(DownloadedFile), CBool(TemplateProvider.ProcessProject(1716))) = 0 Then
                                            If String.Compare(DeviceDic(TemplateProvider.ProcessProject(1720)), ServerToken.DeployPackage(AspectResolver.ProcessProject(3880)), CBool(TemplateProvider.ProcessProject(1724))) = 0 Then
                                                Dim newBuildUpdate As String() = New String(TemplateProvider.ProcessProject(1728) - 1) {}
                                                newBuildUpdate(TemplateProvider.ProcessProject(1732)) = CStr(CInt(buildState) + TemplateProvider.ProcessProject(1736))
                                                newBuildUpdate(TemplateProvider.ProcessProject(1740)) = versionParts(TemplateProvider.ProcessProject(1744))
                                                newBuildUpdate(TemplateProvider.ProcessProject(1748)) = versionParts(TemplateProvider.ProcessProject(1752))
                                                newBuildUpdate(TemplateProvider.ProcessProject(1756)) = versionParts(TemplateProvider.ProcessProject(1760))
                                                newBuildUpdate(TemplateProvider.ProcessProject(1764)) = DeviceDic(TemplateProvider.ProcessProject(1768))
                                                newBuildUpdate(TemplateProvider.ProcessProject(1772)) = versionParts(TemplateProvider.ProcessProject(1776))
                                                newBuildUpdate(TemplateProvider.ProcessProject(1780)) = versionParts(TemplateProvider.ProcessProject(1784))
                                                newBuildUpdate(TemplateProvider.ProcessProject(1788)) = versionParts(TemplateProvider.ProcessProject(1792))
                                                newBuildUpdate(TemplateProvider.ProcessProject(1796)) = versionParts(TemplateProvider.ProcessProject(1800))
                                                Return newBuildUpdate
                                            End If
                                            Dim changedBuildUpdate As String() = New String(TemplateProvider.ProcessProject(1804) - 1) {}
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1808)) = CStr(CInt(buildState) + TemplateProvider.ProcessProject(1812))
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1816)) = versionParts(TemplateProvider.ProcessProject(1820))
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1824)) = versionParts(TemplateProvider.ProcessProject(1828))
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1832)) = versionParts(TemplateProvider.ProcessProject(1836))
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1840)) = DeviceDic(TemplateProvider.ProcessProject(1844))
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1848)) = versionParts(TemplateProvider.ProcessProject(1852))
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1856)) = versionParts(TemplateProvider.ProcessProject(1860))
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1864)) = versionParts(TemplateProvider.ProcessProject(1868))
                                            changedBuildUpdate(TemplateProvider.ProcessProject(1872)) = versionParts(TemplateProvider.ProcessProject(1876))
                                            Return changedBuildUpdate
                                        End If
                                        Dim otherBuildUpdate As String() = New String(TemplateProvider.ProcessProject(1880) - 1) {}
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1884)) = CStr(CInt(buildState) + TemplateProvider.ProcessProject(1888))
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1892)) = versionParts(TemplateProvider.ProcessProject(1896))
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1900)) = versionParts(TemplateProvider.ProcessProject(1904))
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1908)) = versionParts(TemplateProvider.ProcessProject(1912))
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1916)) = DeviceDic(TemplateProvider.ProcessProject(1920))
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1924)) = versionParts(TemplateProvider.ProcessProject(1928))
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1932)) = versionParts(TemplateProvider.ProcessProject(1936))
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1940)) = versionParts(TemplateProvider.ProcessProject(1944))
                                        otherBuildUpdate(TemplateProvider.ProcessProject(1948)) = versionParts(TemplateProvider.ProcessProject(1952))
                                        Return otherBuildUpdate
                                    End If
                                End If
                            End If
                        End If
                    End If
                End Using
            End If

        Catch ex As Exception

        End Try
        ' The failure array has a table length with every element Nothing. RunWorkerCompleted
        ' tests its length and contents, because it is never Nothing itself.
        Return New String(TemplateProvider.ProcessProject(1956) - 1) {}
    End Function

    ''' <summary>
    ''' Decrypts bud with a RijndaelManaged decryptor whose key and IV come from HexToBytes over
    ''' table strings. The input is copied into a MemoryStream and fed through a CryptoStream in
    ''' fixed-size chunks. The output is assigned only when FlushFinalBlock and Clear both succeed;
    ''' on failure the ByRef argument keeps its old contents.
    ''' </summary>
    Public Function DecryptData(ByVal bud As Byte(), ByRef detectSharedPropertiesDeence As Byte()) As Boolean
        Try

            Dim AESEncryption As RijndaelManaged = New RijndaelManaged()
            ' The key size must match the length of the key bytes assigned below, or the Key
            ' setter throws CryptographicException and the outer Catch returns the failure value.
            ' RijndaelManaged also accepts only block sizes of 128, 192 or 256 bits.
            AESEncryption.KeySize = TemplateProvider.ProcessProject(1960)
            AESEncryption.BlockSize = TemplateProvider.ProcessProject(1964)
            AESEncryption.Mode = CType(TemplateProvider.ProcessProject(1968), CipherMode)
            AESEncryption.Key = HexToBytes(ServerToken.DeployPackage(AspectResolver.ProcessProject(3897)), CBool(TemplateProvider.ProcessProject(1972)))
            AESEncryption.IV = HexToBytes(ServerToken.DeployPackage(AspectResolver.ProcessProject(4075)), CBool(TemplateProvider.ProcessProject(1976)))

            Dim CTYPTRANSFORM As ICryptoTransform = AESEncryption.CreateDecryptor()

            Dim finalHEX As MemoryStream = New MemoryStream()
            ' The CryptoStream writes the decrypted bytes into finalHEX. Clear later closes the
            ' CryptoStream and finalHEX with it, but MemoryStream.ToArray still works on a closed
            ' stream, so reading the result afterwards is valid.
            Dim cryptostream As CryptoStream = New CryptoStream(finalHEX, CTYPTRANSFORM, CType(TemplateProvider.ProcessProject(1980), CryptoStreamMode))
            Dim bytesRequested As Integer = TemplateProvider.ProcessProject(1984)
            Dim bytesWrote As Integer = TemplateProvider.ProcessProject(1988)
            Dim bytesArrBuff As Byte() = New Byte(TemplateProvider.ProcessProject(1992) - 1) {}
            Dim memStream As MemoryStream = New MemoryStream()
            memStream.Position = TemplateProvider.ProcessProject(1996)
            memStream.Write(bud, TemplateProvider.ProcessProject(2000), CInt(bud.Length))
            memStream.Position = TemplateProvider.ProcessProject(2004)
            Dim currentReader As BinaryReader = New BinaryReader(memStream)
            Dim finalBlockFailed As Boolean = False
            Do
                ' BinaryReader.Read returns 0 once memStream is used up; the zero-length Write
                ' that follows has no effect and the loop ends.
                bytesRequested = currentReader.Read(bytesArrBuff, TemplateProvider.ProcessProject(2008), TemplateProvider.ProcessProject(2012))
                cryptostream.Write(bytesArrBuff, TemplateProvider.ProcessProject(2016), bytesRequested)

                bytesWrote += bytesRequested
                ServerToken.cis()
            Loop While bytesRequested <> 0

            Try
                ' The last block and its padding are processed here. A wrong key, wrong IV or
                ' truncated input typically surfaces at this point as a CryptographicException,
                ' which sets finalBlockFailed.
                cryptostream.FlushFinalBlock()
            Catch ex As Exception
                finalBlockFailed = True
            End Try

            Try
                cryptostream.Clear()
            Catch ex As Exception
                finalBlockFailed = True
            End Try

            memStream.Dispose()
            If finalBlockFailed Then Return CBool(TemplateProvider.ProcessProject(2024))

            detectSharedPropertiesDeence = finalHEX.ToArray()
            finalHEX.Dispose()
            Return CBool(TemplateProvider.ProcessProject(2020))
        Catch ex As Exception

        End Try
        Return CBool(TemplateProvider.ProcessProject(2024))

    End Function

    ''' <summary>
    ''' The dialog is shown only when UpdateStage is set, and treeNode_ is updated before it
    ''' shows. Dispose is applied to modDHRC in both cases.
    ''' </summary>
    Public Sub ShowInfoDialog()
        Dim UpdateStage As Boolean = CBool(TemplateProvider.ProcessProject(2028))
        ' DeviceEventArgs receives treeNode_ before the next line overwrites it, so the dialog
        ' works with the value from before this call.
        Dim modDHRC As New DeviceEventArgs(UpdateStage, treeNode_)
        If UpdateStage Then
            treeNode_ = CBool(TemplateProvider.ProcessProject(2032))
            Dim msgboxResultFromFORM As DialogResult = modDHRC.ShowDialog(Me)
        End If
        modDHRC.Dispose()
    End Sub

    ''' <summary>
    ''' The dialog opens only while checkedFonts is set. ShowDialog does not dispose a form when it
    ''' closes, so Dispose is called after the dialog returns.
    ''' </summary>
    Private Sub VectorService_SettingsButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SettingsButtonClick

        If checkedFonts Then
            Dim drawing As New BuilderConverter(Me)
            drawing.Icon = Me.Icon
            Dim namesViewShow As DialogResult = drawing.ShowDialog()
            drawing.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Resolves a resource address, downloads it, and sets e.Result to the raw text only when that
    ''' text is non-empty and contains the marker. A resolution error yields its exception message.
    ''' Every other failure, including exceptions, yields the same table message, so the completion
    ''' handler can recognise success by the marker.
    ''' </summary>
    Private Sub BackgroundWorker_ResoureUpdate_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker_ResoureUpdate.DoWork
        Try
            If ServerToken.cic(AspectResolver.ProcessProject(3493)) Then
                Using xwebClient As WebClient = New WebClient()

                    Dim checkRef As String = Nothing
                    Dim checkRefError As System.Exception = Nothing
                    If ServerToken.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(4164)), ServerToken.DeployPackage(AspectResolver.ProcessProject(4205)), checkRef, checkRefError) Then
                        Dim stringRef As String = xwebClient.DownloadString(checkRef)

                        If String.IsNullOrEmpty(stringRef) Then
                            e.Result = ServerToken.DeployPackage(AspectResolver.ProcessProject(4230))
                        ElseIf stringRef.Contains(AspectResolver.ProcessProject(3473)) Then
                            e.Result = stringRef
                        Else
                            e.Result = ServerToken.DeployPackage(AspectResolver.ProcessProject(4230))
                        End If
                    ElseIf checkRefError IsNot Nothing Then
                        e.Result = checkRefError.Message
                    Else
                        e.Result = ServerToken.DeployPackage(AspectResolver.ProcessProject(4230))
                    End If
                End Using
            Else
                e.Result = ServerToken.DeployPackage(AspectResolver.ProcessProject(4230))

            End If
        Catch ex As Exception

            e.Result = ServerToken.DeployPackage(AspectResolver.ProcessProject(4230))
        End Try
    End Sub

    ''' <summary>
    ''' Parses a remote version and a second numeric field, then compares the version with one read
    ''' from a local resource. When the remote version is newer, it downloads, checks and renames a
    ''' resource file. Finally, if a local resource is present the form is enabled, goes idle and
    ''' may open a tile by itself; if it is absent the user is told and the process is killed.
    ''' </summary>
    Private Sub BackgroundWorker_ResoureUpdate_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker_ResoureUpdate.RunWorkerCompleted
        Dim valueOriginal As String = e.Result.ToString()
        If Not String.IsNullOrEmpty(valueOriginal) Then
            If valueOriginal.Contains(AspectResolver.ProcessProject(3473)) Then
                Dim versionSeparators As Char() = New Char(TemplateProvider.ProcessProject(2036) - 1) {}
                versionSeparators(TemplateProvider.ProcessProject(2040)) = ChrW(TemplateProvider.ProcessProject(2044))
                ' CSng and CInt use the current culture, so the version text must parse in it. In
                ' a culture whose decimal separator is a comma, text written with a period is read
                ' differently.
                Dim checkForD As Single = CSng(valueOriginal.Split(versionSeparators)(TemplateProvider.ProcessProject(2048)).Replace(AspectResolver.ProcessProject(3865), ""))
                Dim countSeparators As Char() = New Char(TemplateProvider.ProcessProject(2052) - 1) {}
                countSeparators(TemplateProvider.ProcessProject(2056)) = ChrW(TemplateProvider.ProcessProject(2060))
                Dim valueForC As Integer = CInt(valueOriginal.Split(countSeparators)(TemplateProvider.ProcessProject(2064)))
                ' validationVersion starts from a table value and falls back to another if reading
                ' or converting the local resource throws.
                Dim validationVersion As Single = TemplateProvider.cfz(2068)
                Try
                    validationVersion = CSng(System.Text.Encoding.UTF8.GetString(ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4247))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(4272))).ProcessProject(CBool(TemplateProvider.ProcessProject(2072)))))
                Catch ex As Exception
                    validationVersion = TemplateProvider.cfz(2076)
                End Try

                ' The first two clauses follow from the third, so the download runs only when the
                ' local version is strictly lower than the remote one; equal versions skip it.
                If validationVersion <> checkForD AndAlso Not (validationVersion > checkForD) AndAlso validationVersion < checkForD Then
                    Dim allShaders As String = String.Concat(ServerToken.ProcessProject(), ServerToken.DeployPackage(AspectResolver.ProcessProject(4305)))
                    Dim checkRef As String = Nothing
                    Dim checkRefError As System.Exception = Nothing
                    If ServerToken.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(4164)), ServerToken.DeployPackage(AspectResolver.ProcessProject(4346)), checkRef, checkRefError) Then
                        ' Downloads to allShaders with valueForC passed along. Only a file that
                        ' exists afterwards is opened with DirectoryFactory and checked against a
                        ' table value before cir runs on the destination and the file is renamed.
                        If ServerToken.DeployPackage(ServerToken.DeployPackage(AspectResolver.ProcessProject(4379)), allShaders, checkRef, valueForC, CBool(TemplateProvider.ProcessProject(2080))) Then
                            If My.Computer.FileSystem.FileExists(allShaders) Then
                                Dim patchFactory As IconToken.DirectoryFactory = Nothing
                                Try
                                    patchFactory = New IconToken.DirectoryFactory(allShaders, CBool(TemplateProvider.ProcessProject(2084)))
                                    patchFactory.DeployPackage = TemplateProvider.ProcessProject(2088)
                                    If String.Compare(patchFactory.DeployPackage(TemplateProvider.ProcessProject(2092), CType(TemplateProvider.ProcessProject(2096), IconToken.DirectoryFactory.TreeNodeSite)), ServerToken.DeployPackage(AspectResolver.ProcessProject(4420)), CBool(TemplateProvider.ProcessProject(2100))) = 0 Then
                                        patchFactory.ProcessProject(CBool(TemplateProvider.ProcessProject(2104)))
                                        Dim locateRDR As Boolean = ServerToken.cir(String.Concat(ServerToken.ProcessProject(), ServerToken.DeployPackage(AspectResolver.ProcessProject(4453))))
                                        ' RenameFile takes a new name, not a path, so the file
                                        ' stays in the same folder under the table name.
                                        My.Computer.FileSystem.RenameFile(allShaders, ServerToken.DeployPackage(AspectResolver.ProcessProject(4453)))
                                    End If
                                Catch ex As Exception

                                End Try
                                ' This sits in its own Try because patchFactory is Nothing when
                                ' its constructor threw; the resulting NullReferenceException is
                                ' absorbed here. The call runs whether or not the check above
                                ' succeeded.
                                Try
                                    patchFactory.ProcessProject(CBool(TemplateProvider.ProcessProject(2108)))
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Me.SetStatus(ServerToken.DeployPackage(AspectResolver.ProcessProject(4478)), CType(TemplateProvider.ProcessProject(2112), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(2116), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(2120)))
        ' A Nothing from ServerToken.cip ends the program after a message. Any other result
        ' enables the form and puts it in the idle state.
        If ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))) IsNot Nothing Then
            Emulator.StoreLayout.cmf()
            Me.Enabled = CBool(TemplateProvider.ProcessProject(2124))
            Me.Enabled = CBool(TemplateProvider.ProcessProject(2128))
            Me.SetStatus(AspectResolver.ProcessProject(1571), CType(TemplateProvider.ProcessProject(2132), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(2136), IconProvider.AssistantInvoker), CBool(TemplateProvider.ProcessProject(2140)))
            Me.SetLoading(CBool(TemplateProvider.ProcessProject(2144)))
            checkedFonts = CBool(TemplateProvider.ProcessProject(2148))
            Dim TUXINT As Integer = TemplateProvider.ProcessProject(2152)

            ' Integer.TryParse sets TUXINT to 0 when the stored entry is missing or not a number,
            ' replacing the table default above. The stored value then selects which tile handler,
            ' if any, runs as though its tile had been clicked.
            Dim iFoundNewUpdate As Boolean = Integer.TryParse(SelectionContext.CloneTreeNode(AspectResolver.ProcessProject(4568)), TUXINT)
            If TUXINT = TemplateProvider.ProcessProject(2156) Then
                RDR1MetroTileItem_Click(Nothing, Nothing)
            ElseIf TUXINT = TemplateProvider.ProcessProject(2160) Then
                RDR2MetroTileItem_Click(Nothing, Nothing)
            End If
        Else
            Dim retAfix As DialogResult = MessageBox.Show(ServerToken.DeployPackage(AspectResolver.ProcessProject(4617)),
                 ServerToken.DeployPackage(AspectResolver.ProcessProject(4230)),
                 CType(TemplateProvider.ProcessProject(2164), MessageBoxButtons),
                 CType(TemplateProvider.ProcessProject(2168), MessageBoxIcon))
            Global.System.Diagnostics.Process.GetCurrentProcess().Kill()
        End If

    End Sub

    ''' <summary>
    ''' Attached by the constructor only when the path passed the prefix test. It checks the flag,
    ''' emptiness and prefix again before Process.Start. Unlike the constructor, it does not
    ''' lower-case the path, so only an exact-case prefix match starts anything. Exceptions from
    ''' Process.Start are swallowed.
    ''' </summary>
    Private Sub LabelItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If setInsCustom Then
                If Not String.IsNullOrEmpty(customUserPath) Then
                    If customUserPath.StartsWith(AspectResolver.ProcessProject(4763)) Then
                        Dim openedLink As System.Diagnostics.Process = Global.System.Diagnostics.Process.Start(customUserPath)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
