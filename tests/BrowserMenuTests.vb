Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The PC save browser (DeviceProvider, its tiles MemoryType, the profile dialog DialogScope) and the
' editor menu's other entries (line attributes, about, web link, the EmulatorStream dialog, the
' notice link), each started from the editor's menu (GroupStream) as a user does. Modal windows
' are answered by a timer that acts on each window once it shows.
Public Class BrowserMenuTests

    ' Menu entries, found by their (hidden) texts.
    Private Const BrowserEntry As Integer = 67870
    Private Const LineAttributesEntry As Integer = 67914
    Private Const DialogEntry As Integer = 67933
    Private Const AboutEntry As Integer = 67942
    Private Const WebEntry As Integer = 67955
    Private Const NoticeEntry As Integer = 67974

    ''' <summary>
    ''' Acts once on each window that shows while it lives. The action runs from the window's
    ''' message queue, so it may itself open modal windows that the timer then answers.
    ''' </summary>
    Private NotInheritable Class Driver
        Implements IDisposable
        Private ReadOnly timer As New Timer() With {.Interval = 30}
        Private ReadOnly handled As New HashSet(Of Form)
        Friend ReadOnly Messages As New List(Of String)

        Friend Sub New(ByVal act As Action(Of Form))
            AddHandler timer.Tick,
                Sub(s, e)
                    ' The program pumps messages while it works (its scan, for one); a window is
                    ' answered only once that work is done.
                    If New StackTrace().GetFrames().Any(Function(frame) frame.GetMethod().Name = "DoEvents") Then Return
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If f.Visible AndAlso handled.Add(f) Then
                            If f.GetType().Name = "MessageBoxForm" Then Messages.Add(f.Text)
                            Dim target As Form = f
                            f.BeginInvoke(New MethodInvoker(Sub() Run(act, target)))
                        End If
                    Next
                End Sub
            timer.Start()
        End Sub

        ' A failing action closes its window, so the modal loop ends and the test reports it.
        Private Sub Run(ByVal act As Action(Of Form), ByVal target As Form)
            Try
                act(target)
            Catch ex As Exception
                If failure Is Nothing Then failure = ex
                target.DialogResult = DialogResult.Abort
            End Try
        End Sub

        Private failure As Exception

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Stop()
            timer.Dispose()
            If failure IsNot Nothing Then Throw New Exception("A window's action failed", failure)
        End Sub
    End Class

    ''' <summary>
    ''' Clicks the message box's button with this text (Yes, No, OK); other windows are left alone.
    ''' </summary>
    Private Shared Function Answer(ByVal f As Form, ByVal button As String) As Boolean
        If f.GetType().Name <> "MessageBoxForm" Then Return False
        Dim b As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = button)
        If b Is Nothing Then b = f.Controls.OfType(Of Button)().First()
        b.PerformClick()
        Return True
    End Function

    Private Shared Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub Click(ByVal item As DevComponents.DotNetBar.BaseItem)
        GetType(DevComponents.DotNetBar.BaseItem).GetMethod("RaiseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, Nothing)
    End Sub

    Private Shared Function Menu(ByVal editor As RegistryQueue) As GroupStream
        Return editor.Panel_Menu.Controls.OfType(Of GroupStream)().First()
    End Function

    Private Shared Function Entry(ByVal editor As RegistryQueue, ByVal text As Integer) As ResourceTree
        Dim entries As List(Of ResourceTree) = CType(GetType(GroupStream).GetField("currentTreeNodes", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Menu(editor)), List(Of ResourceTree))
        Return entries.FirstOrDefault(Function(t) t.NameLabel.Text = AspectResolver.ProcessProject(text))
    End Function

    Private Shared Sub ClickEntry(ByVal editor As RegistryQueue, ByVal text As Integer)
        Click(Entry(editor, text).NameLabel)
    End Sub

    Private Shared Function Tiles(ByVal browser As DeviceProvider) As List(Of MemoryType)
        Return browser.PCAdvTree.Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) CType(n.HostedControl, MemoryType)).ToList()
    End Function

    Private Shared Function PathOf(ByVal tile As MemoryType) As String
        Return CType(tile.OpenNode().Tag, DeviceProvider.NetworkInfo).FilePath
    End Function

    ''' <summary>
    ''' A profile folder as the browser scans it (the hidden folder names of its levels), under a
    ''' temporary data folder that the scan's second special folder (local application data) points
    ''' at while the test runs: under Mono that folder follows XDG_DATA_HOME, read at each call.
    ''' </summary>
    Private NotInheritable Class Profile
        Implements IDisposable
        Friend ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Friend ReadOnly Folder As String
        Private ReadOnly previous As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")

        Friend Sub New()
            Folder = Path.Combine(Root, AspectResolver.ProcessProject(58561), AspectResolver.ProcessProject(58518), AspectResolver.ProcessProject(58590), "Profile1")
            IO.Directory.CreateDirectory(Folder)
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", Root)
        End Sub

        ''' <summary>
        ''' A built save named as the scan's first kind of file (the hidden prefix, ten characters).
        ''' </summary>
        Friend Function AddSave(ByVal suffix As String, ByVal written As Date) As String
            Dim file As String = Path.Combine(Folder, AspectResolver.ProcessProject(58665) & suffix)
            IO.File.WriteAllBytes(file, SaveModelTests.BuildSave())
            IO.File.SetLastWriteTime(file, written)
            Return file
        End Function

        ''' <summary>
        ''' A settings container named as the scan's second kind of file.
        ''' </summary>
        Friend Function AddContainer() As String
            Dim file As String = Path.Combine(Folder, AspectResolver.ProcessProject(57985) & "1")
            IO.File.Copy(StubTests.BuildContainer("<Game/>", "Shared", "Desc", &H5337404EUI), file)
            Return file
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", previous)
            IO.Directory.Delete(Root, True)
        End Sub
    End Class

    ' The menu's browser lists the built saves newest first; Open on a tile opens that save
    ' in the editor.
    <Fact>
    Public Sub TheBrowserListsTheSavesNewestFirstAndOpenOpensTheChosenSave()
        Using profile As New Profile(), launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim older As String = profile.AddSave("0000", New Date(2020, 1, 1))
            Dim newer As String = profile.AddSave("0001", New Date(2021, 1, 1))
            Dim listed As List(Of String) = Nothing
            Dim emptyShown As Boolean = True
            Using New Driver(Sub(f)
                                 Dim browser As DeviceProvider = TryCast(f, DeviceProvider)
                                 If browser Is Nothing Then Return
                                 listed = Tiles(browser).Select(AddressOf PathOf).ToList()
                                 emptyShown = browser.NoSavesFoundLabel.Visible
                                 Click(Tiles(browser).First(Function(t) PathOf(t) = older).OpenSaveButton)
                             End Sub)
                ClickEntry(editor, BrowserEntry)
            End Using
            Assert.Equal(New String() {newer, older}, listed)
            Assert.False(emptyShown)
            Assert.Equal(older, editor.SaveFile.Path)
            Assert.NotNull(editor.Save)
        End Using
    End Sub

    ' The scan's rules: a file of the first kind needs its exact name length and no extension; with
    ' nothing listed the browser shows its message; a settings container is listed without a save too.
    <Fact>
    Public Sub FilesTheScanRefusesLeaveTheNoSavesMessageAndAContainerAloneIsListed()
        Using profile As New Profile(), launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            For Each name As String In {AspectResolver.ProcessProject(58665) & "000", AspectResolver.ProcessProject(58665) & ".bak"}
                IO.File.WriteAllBytes(Path.Combine(profile.Folder, name), SaveModelTests.BuildSave())
            Next
            Dim listed As List(Of String) = Nothing
            Dim emptyShown As Boolean = False
            Using New Driver(Sub(f)
                                 Dim browser As DeviceProvider = TryCast(f, DeviceProvider)
                                 If browser Is Nothing Then Return
                                 listed = Tiles(browser).Select(AddressOf PathOf).ToList()
                                 emptyShown = browser.NoSavesFoundLabel.Visible
                                 browser.DialogResult = DialogResult.OK
                             End Sub)
                ClickEntry(editor, BrowserEntry)
                Assert.Empty(listed)
                Assert.True(emptyShown)
                Dim container As String = profile.AddContainer()
                ClickEntry(editor, BrowserEntry)
                Assert.Equal(New String() {container}, listed)
                Assert.False(emptyShown)
            End Using
        End Using
    End Sub

    ' Saves written at the same second share a date key; each still gets its tile.
    <Fact>
    Public Sub SavesOfTheSameDateAreAllListed()
        Using profile As New Profile(), launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New DeviceProvider(editor)
            Dim saves As String() = {profile.AddSave("0000", New Date(2020, 1, 1)), profile.AddSave("0001", New Date(2020, 1, 1)), profile.AddSave("0002", New Date(2020, 1, 1))}
            browser.DeployPackage()
            Assert.Equal(saves.OrderBy(Function(x) x), Tiles(browser).Select(AddressOf PathOf).OrderBy(Function(x) x))
        End Using
    End Sub

    ' A tile of the second kind (Browse) hands its file to the editor as a settings container.
    <Fact>
    Public Sub BrowseOnASettingsContainerOpensItInItsHeaderPage()
        Using profile As New Profile(), launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            profile.AddSave("0000", New Date(2020, 1, 1))
            profile.AddContainer()
            Using New Driver(Sub(f)
                                 Dim browser As DeviceProvider = TryCast(f, DeviceProvider)
                                 If browser Is Nothing Then Return
                                 Click(Tiles(browser).First(Function(t) t.OpenSaveButton.Text = "Browse").OpenSaveButton)
                             End Sub)
                ClickEntry(editor, BrowserEntry)
            End Using
            Dim header As PageService = editor.Panel_Host.Controls.OfType(Of PageService)().FirstOrDefault()
            Assert.NotNull(header)
            Assert.Equal("Shared", header.TextBox_TITLE.Text)
        End Using
    End Sub

    ' Delete, answered Yes, removes the file and its tile; answered No, keeps both.
    <Fact>
    Public Sub DeleteRemovesTheSaveAndItsTileOnlyWhenConfirmed()
        Using profile As New Profile(), launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim kept As String = profile.AddSave("0000", New Date(2020, 1, 1))
            Dim deleted As String = profile.AddSave("0001", New Date(2021, 1, 1))
            Dim left As List(Of String) = Nothing
            Dim driver As Driver = Nothing
            driver = New Driver(Sub(f)
                                    If Answer(f, If(driver.Messages.Count = 1, "No", "Yes")) Then Return
                                    Dim browser As DeviceProvider = TryCast(f, DeviceProvider)
                                    If browser Is Nothing Then Return
                                    Click(Tiles(browser).First(Function(t) PathOf(t) = kept).DeleteSaveButton)
                                    Click(Tiles(browser).First(Function(t) PathOf(t) = deleted).DeleteSaveButton)
                                    left = Tiles(browser).Select(AddressOf PathOf).ToList()
                                    browser.DialogResult = DialogResult.OK
                                End Sub)
            Using driver
                ClickEntry(editor, BrowserEntry)
            End Using
            Assert.Equal(New String() {"Delete", "Delete", "Information"}, driver.Messages)
            Assert.True(IO.File.Exists(kept))
            Assert.False(IO.File.Exists(deleted))
            Assert.Equal(New String() {kept}, left)
        End Using
    End Sub

    ' The profile dialog shows the stored name; a name typed there is stored when it closes
    ' and read back.
    <Fact>
    Public Sub ARenamedProfileIsReadBack()
        Using profile As New Profile(), launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim save As String = profile.AddSave("0000", New Date(2020, 1, 1))
            ProfileFile.WriteProfileName(save, "Arthur", True)
            Dim shown As String = Nothing
            Using New Driver(Sub(f)
                                 Dim dialog As DialogScope = TryCast(f, DialogScope)
                                 If dialog IsNot Nothing Then
                                     shown = dialog.ProfileNameTextBox.Text
                                     dialog.ProfileNameTextBox.Text = "John"
                                     dialog.Close()
                                 ElseIf TypeOf f Is DeviceProvider Then
                                     Click(Tiles(CType(f, DeviceProvider)).Single().ProfileEditButton)
                                     f.DialogResult = DialogResult.OK
                                 End If
                             End Sub)
                ClickEntry(editor, BrowserEntry)
            End Using
            Assert.Equal("Arthur", shown)
            Assert.Equal("John", ProfileFile.ReadProfileName(save))
        End Using
    End Sub

    ' "Open folder" on a save tile selects the tile and starts the file manager on the save's
    ' folder: the stand-in (stubs/Explorer, found on PATH) shows a window titled with that folder.
    <Fact>
    Public Sub OpenFolderSelectsTheTileAndShowsItsFolderInTheFileManager()
        Dim previous As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Explorer")) & Path.PathSeparator & previous)
        Try
            Using profile As New Profile(), launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
                profile.AddSave("0000", New Date(2020, 1, 1))
                profile.AddSave("0001", New Date(2021, 1, 1))
                Dim selected As Boolean = False
                Using New Driver(Sub(f)
                                     Dim browser As DeviceProvider = TryCast(f, DeviceProvider)
                                     If browser Is Nothing Then Return
                                     Dim tile As MemoryType = Tiles(browser).Last()
                                     Click(tile.OpenSaveButton.SubItems(0))
                                     selected = browser.PCAdvTree.SelectedNode Is tile.OpenNode()
                                     browser.DialogResult = DialogResult.OK
                                 End Sub)
                    ClickEntry(editor, BrowserEntry)
                End Using
                Assert.True(selected)
                Dim window As String = ""
                Dim waited As Stopwatch = Stopwatch.StartNew()
                While window = "" AndAlso waited.Elapsed.TotalSeconds < 60
                    Threading.Thread.Sleep(500)
                    window = Xdotool("search --name " & Path.GetFileName(profile.Root))
                End While
                Assert.NotEqual("", window)
                window = window.Split(ChrW(10))(0)
                Dim title As String = Xdotool("getwindowname " & window)
                Xdotool("windowkill " & window)
                Assert.Equal(profile.Folder & "/", title)
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", previous)
        End Try
    End Sub

    Private Shared Function Xdotool(ByVal arguments As String) As String
        Using tool As Diagnostics.Process = Diagnostics.Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = tool.StandardOutput.ReadToEnd().Trim()
            tool.WaitForExit()
            Return output
        End Using
    End Function

    ' The export of a settings container tile writes the chosen file and reports it.
    <Fact>
    Public Sub ExportWritesTheChosenFile()
        Using profile As New Profile(), launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            profile.AddSave("0000", New Date(2020, 1, 1))
            Dim container As String = profile.AddContainer()
            Dim target As String = Path.Combine(profile.Root, "exported.bin")
            Dim driver As Driver = Nothing
            driver = New Driver(Sub(f)
                                    If Answer(f, "OK") Then Return
                                    If f.GetType().Name = "DialogForm" Then
                                        f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".bin")).Text = target
                                        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                        Return
                                    End If
                                    Dim browser As DeviceProvider = TryCast(f, DeviceProvider)
                                    If browser Is Nothing Then Return
                                    Click(Tiles(browser).First(Function(t) t.OpenSaveButton.Text = "Browse").OpenSaveButton.SubItems(0))
                                    browser.DialogResult = DialogResult.OK
                                End Sub)
            Using driver
                ClickEntry(editor, BrowserEntry)
            End Using
            Assert.Equal(New String() {"Export"}, driver.Messages)
            Assert.True(IO.File.Exists(target))
            Assert.Contains(container, IO.File.ReadAllText(target))
        End Using
    End Sub

    ' A folder of attribute files is read; with the key hidden none decrypts, so each is
    ' skipped; export and delete with nothing selected say so.
    <Fact>
    Public Sub LineAttributesSkipFilesThatDoNotDecryptAndAskForASelection()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim folder As String
            Using probe As New LineAttribute(editor)
                folder = CStr(GetType(LineAttribute).GetProperty("GameSaveDirectory", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(probe))
            End Using
            Dim made As Boolean = Not IO.Directory.Exists(folder)
            IO.Directory.CreateDirectory(folder)
            Dim files As String() = {Path.Combine(folder, "test1.attr"), Path.Combine(folder, "test1")}
            Try
                For Each file As String In files
                    IO.File.WriteAllBytes(file, New Byte(255) {})
                Next
                Dim listed As Integer = -1
                Dim driver As Driver = Nothing
                driver = New Driver(Sub(f)
                                        If Answer(f, "OK") Then Return
                                        Dim window As LineAttribute = TryCast(f, LineAttribute)
                                        If window Is Nothing Then Return
                                        listed = window.AdvTree1.Nodes.Count
                                        Click(window.ButtonX1)
                                        Click(window.ButtonX2)
                                        window.Close()
                                    End Sub)
                Using driver
                    ClickEntry(editor, LineAttributesEntry)
                End Using
                Assert.Equal(0, listed)
                Assert.Equal(New String() {"No Selection", "No Selection"}, driver.Messages)
                Assert.True(files.All(AddressOf IO.File.Exists))
            Finally
                For Each file As String In files
                    IO.File.Delete(file)
                Next
                If made Then IO.Directory.Delete(folder)
            End Try
        End Using
    End Sub

    ' The about entry shows the about page in the editor's host; a second click takes it away.
    <Fact>
    Public Sub TheAboutEntryShowsAndHidesTheAboutPage()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            ClickEntry(editor, AboutEntry)
            Dim about As AspectEventArgs = editor.Panel_Host.Controls.OfType(Of AspectEventArgs)().Single()
            Assert.Equal(DockStyle.Fill, about.Dock)
            ClickEntry(editor, AboutEntry)
            Assert.Empty(editor.Panel_Host.Controls.OfType(Of AspectEventArgs)())
        End Using
    End Sub

    ' The EmulatorStream entry shows its dialog over the editor with the editor's icon and
    ' releases it when it closes.
    <Fact>
    Public Sub TheDialogEntryShowsEmulatorStreamAndReleasesIt()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim shown As EmulatorStream = Nothing
            Dim icon As Icon = Nothing
            Using New Driver(Sub(f)
                                 shown = TryCast(f, EmulatorStream)
                                 If shown Is Nothing Then Return
                                 icon = shown.Icon
                                 shown.Close()
                             End Sub)
                ClickEntry(editor, DialogEntry)
            End Using
            Assert.NotNull(shown)
            Assert.Same(editor.Icon, icon)
            Assert.True(shown.IsDisposed)
        End Using
    End Sub

    ' The notice entry is there only when the launcher's notice check passed; it and the
    ' web link swallow a start that cannot happen (no usable link; the hidden address).
    <Fact>
    Public Sub TheNoticeEntryNeedsThePassedCheckAndTheLinksFailQuietly()
        Using launcher As New VectorService()
            launcher.setInsCustom = False
            Using editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
                Assert.Null(Entry(editor, NoticeEntry))
                ClickEntry(editor, WebEntry)
            End Using
            launcher.setInsCustom = True
            launcher.customUserPath = "no link"
            Using editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
                Assert.NotNull(Entry(editor, NoticeEntry))
                ClickEntry(editor, NoticeEntry)
            End Using
        End Using
    End Sub

End Class
