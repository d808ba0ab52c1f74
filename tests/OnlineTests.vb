Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The online pages: the community browser (PathEditor), a file's details (AspectType), the search dialog
' (DeploymentType), the upload page (ActivityOptions) and the web API (ReferenceResolver). The hosts are
' hidden, so no request reaches a server: each request the web API sends is recorded here and refused as
' an unreachable host, and the pages take the code's path for a failed request. No one is signed in.
Public Class OnlineTests

    ''' <summary>
    ''' Takes every request for the web API's base address (a hidden string, so a local name) and
    ''' fails it as an unreachable host; the addresses asked for are kept in Sent.
    ''' </summary>
    Private NotInheritable Class UnreachableHost
        Implements Net.IWebRequestCreate

        Public Shared ReadOnly Sent As New List(Of String)
        Public Shared ReadOnly Base As String = Path.GetFullPath(AspectResolver.ProcessProject(92595))

        Shared Sub New()
            Net.WebRequest.RegisterPrefix(New Uri(Base).AbsoluteUri, New UnreachableHost())
        End Sub

        Public Function Create(ByVal address As Uri) As Net.WebRequest Implements Net.IWebRequestCreate.Create
            Sent.Add(Uri.UnescapeDataString(address.AbsoluteUri).Substring(Uri.UnescapeDataString(New Uri(Base).AbsoluteUri).Length))
            Throw New Net.WebException("unreachable", Net.WebExceptionStatus.NameResolutionFailure)
        End Function

        ''' <summary>Starts a new record: the requests sent from here on.</summary>
        Public Shared Sub Clear()
            Sent.Clear()
        End Sub
    End Class

    Public Sub New()
        UnreachableHost.Clear()
    End Sub

    ''' <summary>The text of a hidden string, as the program passes it on.</summary>
    Private Shared Function Hidden(ByVal offset As Integer) As String
        Return AspectResolver.ProcessProject(offset)
    End Function

    ''' <summary>
    ''' A request as ReferenceResolver builds it: the request name, then per parameter the hidden
    ''' parameter prefix, its index, the hidden separator and the value.
    ''' </summary>
    Private Shared Function Request(ByVal name As Integer, ParamArray values As String()) As String
        Dim text As String = Hidden(name)
        For i As Integer = 0 To values.Length - 1
            text &= Hidden(92578) & i & Hidden(25578) & values(i)
        Next
        Return text
    End Function

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String, ParamArray args As Object())
        Dim method As MethodInfo = target.GetType().GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length)
        method.Invoke(target, args)
    End Sub

    ''' <summary>A click on a control, as the user's click raises it.</summary>
    Private Shared Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    Private Shared Function Hex(ByVal value As String) As String
        Return BitConverter.ToString(Global.System.Text.Encoding.UTF8.GetBytes(value)).Replace("-", "")
    End Function

    ''' <summary>
    ''' Runs body with the settings (and so the favourites file beside them) in a fresh folder.
    ''' </summary>
    Private Shared Sub WithFavourites(ByVal lines As String(), ByVal body As Global.System.Action)
        Dim saved As String = SelectionContext.FilePath
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Global.System.IO.Directory.CreateDirectory(folder)
        If lines IsNot Nothing Then IO.File.WriteAllLines(Path.Combine(folder, "favourites.txt"), lines)
        SelectionContext.FilePath = Path.Combine(folder, "settings.txt")
        Try
            body()
        Finally
            SelectionContext.FilePath = saved
        End Try
    End Sub

    ''' <summary>
    ''' A shared file as the lists give it: id, title (hex), description (hex), uploader, date (hex),
    ''' likes, dislikes, downloads, uploader id.
    ''' </summary>
    Private Shared Function SharedFile(ByVal id As String, ByVal title As String) As String
        Return String.Join(vbTab, {id, Hex(title), Hex("About " & title), "rider", Hex("2026-12-19"), "5", "2", "40", "u7"})
    End Function

    ''' <summary>
    ''' Signs the editor's account in as userId. The program has no sign-in service (its stand-in is
    ''' never signed in), so the account's state is set directly to reach the signed-in paths.
    ''' </summary>
    Private Shared Sub SignIn(ByVal editor As RegistryQueue, ByVal userId As String)
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        GetType(RegistryQueue.AccountInfo).GetField("_UserId", flags).SetValue(editor.Account, userId)
        GetType(RegistryQueue.AccountInfo).GetField("_IsLoggedIn", flags).SetValue(editor.Account, True)
    End Sub

    ''' <summary>Opens the details of the browser's row as a double click on it does.</summary>
    Private Shared Function OpenDetails(ByVal browser As PathEditor, ByVal row As Integer) As AspectType
        Invoke(browser, "DataGridView_CellContentDoubleClick", Nothing, New DataGridViewCellEventArgs(0, row))
        Return browser.Panel_Host.Controls.OfType(Of AspectType)().Single()
    End Function

    <Fact>
    Public Sub TheCommunityEntryWithNoReachableServerOpensNothing()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2)
            Dim menu As GroupStream = editor.Panel_Menu.Controls.OfType(Of GroupStream)().First()
            Invoke(menu, "SearchPage", menu, EventArgs.Empty)
            Assert.Empty(editor.Panel_Host.Controls.Cast(Of Control)())
            Assert.Empty(UnreachableHost.Sent)
        End Using
    End Sub

    <Fact>
    Public Sub TheBrowserListsAskTheServerAndWithNoAnswerListNothing()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New PathEditor(editor)
            ' Created as the community entry creates it: the recent files are asked for at once.
            Assert.Equal({Request(92821, "0", "50")}, UnreachableHost.Sent)
            ' Below this row count the community entry closes the browser again and shows its warning.
            Assert.True(browser.DataGridView.RowCount < TemplateProvider.ProcessProject(75216))
            Invoke(browser, "MostLikedButton_Click", Nothing, EventArgs.Empty)
            Invoke(browser, "MostDownloadedButton_Click", Nothing, EventArgs.Empty)
            Invoke(browser, "RecentFilesButton_Click", Nothing, EventArgs.Empty)
            Assert.Equal({Request(92821, "0", "50"), Request(92895, "0", "50", Hidden(91015), Hidden(91024)), Request(92895, "0", "50", Hidden(91015), Hidden(91057)), Request(92821, "0", "50")}, UnreachableHost.Sent)
            Assert.Equal(0, browser.DataGridView.Rows.Count)
            ' The loading animation stops and the status is back at its ready text.
            Assert.False(browser.LoadingPanelTimer.Enabled)
            Assert.Equal(Hidden(1571), editor.StatusLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FavouritesListFromTheirFileAndADoubleClickOpensTheFileDetails()
        WithFavourites({SharedFile("f1", "Camp 100%"), "", "short" & vbTab & "row", SharedFile("f2", "All horses")},
            Sub()
                Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New PathEditor(editor)
                    Invoke(browser, "MyFavoritesButton_Click", Nothing, EventArgs.Empty)
                    Dim rows As DataGridViewRowCollection = browser.DataGridView.Rows
                    Assert.Equal(2, rows.Count)
                    Assert.Equal({"Camp 100%", "2026-12-19", "rider", "40"}, rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray())
                    Assert.Equal("All horses", rows(1).Cells(0).Value)
                    ' Without sign-in, "my files" asks nothing and leaves the list.
                    UnreachableHost.Clear()
                    Invoke(browser, "MyButton_Click", Nothing, EventArgs.Empty)
                    Assert.Empty(UnreachableHost.Sent)
                    Assert.Equal(2, rows.Count)
                    ' The favourites list does not page: scrolling to its end asks nothing.
                    Invoke(browser, "LoadNextPage")
                    Assert.Empty(UnreachableHost.Sent)

                    Invoke(browser, "DataGridView_CellContentDoubleClick", Nothing, New DataGridViewCellEventArgs(0, 1))
                    Dim details As AspectType = browser.Panel_Host.Controls.OfType(Of AspectType)().Single()
                    Assert.True(browser.Panel_Host.Visible)
                    Assert.Equal("All horses", details.TitleLabel.Text)
                    Assert.Equal("About All horses", details.DesTextBox.Text)
                    Assert.Equal("rider", details.UploaderLabel.Text)
                    Assert.Equal("5" & Hidden(95220), details.LikesLabel.Text)
                    Assert.Equal("2" & Hidden(95237), details.DislikesLabel.Text)
                    Assert.Equal("40" & Hidden(95187), details.DownloadsLabel.Text)
                    ' No one is signed in, so the vote and favourite state are not asked for.
                    Assert.Empty(UnreachableHost.Sent)

                    ' The back picture closes the details and hides the host.
                    Click(details.BackButton)
                    Assert.Empty(browser.Panel_Host.Controls.Cast(Of Control)())
                    Assert.False(browser.Panel_Host.Visible)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub NoFavouritesFileLeavesTheListAsItWas()
        WithFavourites(Nothing,
            Sub()
                Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New PathEditor(editor)
                    UnreachableHost.Clear()
                    Invoke(browser, "MyFavoritesButton_Click", Nothing, EventArgs.Empty)
                    Assert.Equal(0, browser.DataGridView.Rows.Count)
                    ' The next page is not asked for any more: the list counts as a favourites list.
                    Invoke(browser, "LoadNextPage")
                    Assert.Empty(UnreachableHost.Sent)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ACustomSearchSendsTheDialogTextWithTheFirstChosenKind()
        WithFavourites({SharedFile("f1", "Camp 100%")}, AddressOf CustomSearch)
    End Sub

    Private Shared Sub CustomSearch()
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New PathEditor(editor)
            Invoke(browser, "MyFavoritesButton_Click", Nothing, EventArgs.Empty)
            Assert.Equal(1, browser.DataGridView.Rows.Count)
            Dim answers As New Queue(Of String)({"horse", ""})
            Dim timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog As DeploymentType = Application.OpenForms.OfType(Of DeploymentType)().FirstOrDefault()
                    If dialog Is Nothing OrElse Not dialog.Visible Then Return
                    dialog.SearchTextBox.Text = answers.Dequeue()
                    dialog.TitleCheckBox.Checked = True
                    dialog.SearchButton.PerformClick()
                End Sub
            timer.Start()
            Try
                UnreachableHost.Clear()
                Invoke(browser, "CustomSearchButton_Click", Nothing, EventArgs.Empty)
                ' Description is chosen in the dialog's start state and comes first. The list is
                ' emptied before the request, and the failed request adds nothing.
                Assert.Equal({Request(92895, "0", "50", "horse", Hidden(90841))}, UnreachableHost.Sent)
                Assert.Equal(0, browser.DataGridView.Rows.Count)
                ' An empty search text sends nothing.
                Invoke(browser, "CustomSearchButton_Click", Nothing, EventArgs.Empty)
                Assert.Single(UnreachableHost.Sent)
                Assert.Empty(answers)
            Finally
                timer.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TheWebApiBuildsItsRequestsAndAFailedRequestGivesTheFallback()
        ' The details reader: the request carries its two values; with no answer it gives the
        ' fallback record of the error text, both inputs and two empty fields.
        Assert.Equal({Hidden(39667), "id", "user", "", ""}, ReferenceResolver.ckq("id", "user"))
        ' The reviews list: no answer, no rows.
        Assert.Empty(ReferenceResolver.ckr("id"))
        ' The vote state: no answer is the third (fallback) code.
        Assert.Equal(CByte(TemplateProvider.ProcessProject(98784)), ReferenceResolver.ProcessProject("id", "user"))
        Dim count As Integer = 7
        Assert.Empty(ReferenceResolver.ProcessProject(10, 50, count))
        Assert.Equal(7, count)
        Assert.Equal({Request(92493, "id", "user"), Request(92749, "id"), Request(92060, "id", "user"), Request(92821, "10", "50")}, UnreachableHost.Sent)

        ' The upload form checks its fields in order and names the first one missing; without save
        ' bytes it refuses before anything is sent.
        Dim failure As Exception = Nothing
        Assert.False(ReferenceResolver.ProcessProject("a", "", "c", "d", "e", "f", "g", "h", "i", {1}, failure))
        Assert.Equal(Hidden(92027), failure.Message)
        Assert.False(ReferenceResolver.ProcessProject("a", "b", "c", "d", "e", "f", "g", "h", "", {1}, failure))
        Assert.Equal(Hidden(91668), failure.Message)
        Assert.False(ReferenceResolver.ProcessProject("a", "b", "c", "d", "e", "f", "g", "h", "i", Nothing, failure))
        Assert.Equal(Hidden(91619), failure.Message)
    End Sub

    <Fact>
    Public Sub SignedInTheDetailsAskTheVoteAndTheRecordAndWithNoAnswerLeaveTheVoteButtons()
        WithFavourites({SharedFile("f2", "All horses")},
            Sub()
                Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New PathEditor(editor)
                    Invoke(browser, "MyFavoritesButton_Click", Nothing, EventArgs.Empty)
                    SignIn(editor, "u9")
                    UnreachableHost.Clear()
                    Dim details As AspectType = OpenDetails(browser, 0)
                    ' The file's vote state and the user's record of it are asked for, each with the
                    ' file id and the user id, and refused.
                    Assert.Equal({Request(92060, "f2", "u9"), Request(92493, "f2", "u9")}, UnreachableHost.Sent)
                    ' No vote state: neither vote button is switched off or renamed.
                    Assert.True(details.LikeButton.Enabled)
                    Assert.True(details.DislikeButton.Enabled)
                    Assert.NotEqual(Hidden(95120), details.LikeButton.Text)
                    Assert.NotEqual(Hidden(95137), details.DislikeButton.Text)
                    ' The refused record comes back as the fallback record, which the page takes as a
                    ' record: its button gets the record's text.
                    Assert.Equal(Hidden(95162), ClientScopeSelectionSite.ProcessProject(details).Text)
                    Assert.True(ClientScopeSelectionSite.ProcessProject(details).Enabled)
                    Click(details.BackButton)

                    ' The uploader opening the own file: the vote buttons and the record's button are off.
                    SignIn(editor, "u7")
                    details = OpenDetails(browser, 0)
                    Assert.False(details.LikeButton.Enabled)
                    Assert.False(details.DislikeButton.Enabled)
                    Assert.False(ClientScopeSelectionSite.ProcessProject(details).Enabled)
                    Assert.Equal(4, UnreachableHost.Sent.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDetailsPictureButtonShowsTheStoredStateOrTheDefaultPicture()
        WithFavourites({SharedFile("f1", "Camp 100%"), SharedFile("f2", "All horses")},
            Sub()
                Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New PathEditor(editor)
                    Invoke(browser, "MyFavoritesButton_Click", Nothing, EventArgs.Empty)
                    ' A stored value for f2 that carries the reply marker.
                    Assert.True(SelectionContext.ReduceImage("f2", "stored " & Hidden(3473), True))
                    Dim details As AspectType = OpenDetails(browser, 0)
                    Dim button As DevComponents.DotNetBar.ButtonX = TextFileQueueSelectionSite.ProcessProject(details)
                    ' Nothing stored for f1: the default text and the image list's fifth picture.
                    Assert.Equal(Hidden(95303), button.Text)
                    Assert.Same(GetType(AspectType).GetField("_ExtractedImageDds", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(details), button.Image)
                    Click(details.BackButton)
                    details = OpenDetails(browser, 1)
                    button = TextFileQueueSelectionSite.ProcessProject(details)
                    Assert.Equal(Hidden(95262), button.Text)
                    Assert.Same(details.BackButton.Image, button.Image)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheUploadPageOpensFromTheBrowserAndWithoutSignInReadsNothing()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, SaveModelTests.BuildSave())
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), browser As New PathEditor(editor)
            Invoke(browser, "UploadButton_Click", Nothing, EventArgs.Empty)
            Dim upload As ActivityOptions = browser.Panel_Host.Controls.OfType(Of ActivityOptions)().Single()
            Assert.True(browser.Panel_Host.Visible)
            upload.TextBox_SaveFilePath.Text = file
            editor.SetStatus("before")
            Invoke(upload, "Button_Upload_Click", Nothing, EventArgs.Empty)
            ' The sign-in check fails: the save is not read and the status is cleared.
            Assert.True(String.IsNullOrEmpty(upload.TextBox_Title.Text))
            Assert.Equal("", editor.StatusLabel.Text)
            Assert.False(upload.LoadingPanelTimer.Enabled)
            ' Cancel closes the page and the browser's host with it.
            Click(upload.Button_Cancel)
            Assert.Empty(browser.Panel_Host.Controls.Cast(Of Control)())
            Assert.False(browser.Panel_Host.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheUploadPageReadsTheSaveItIsGiven()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, SaveModelTests.BuildSave())
        Dim other As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(other, Global.System.Text.Encoding.UTF8.GetBytes("not a save"))
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), upload As New ActivityOptions(editor, file), notASave As New ActivityOptions(editor, other)
            upload.CreateControl()
            notASave.CreateControl()
            ' A save the editor reads is an RDR2 save; its title is the file's name.
            Assert.Equal(Path.GetFileNameWithoutExtension(file), upload.TextBox_Title.Text)
            Assert.Equal(RDR2_Class.SaveTypes.RDR2, GetType(ActivityOptions).GetField("currentSaveType", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(upload))
            Assert.False(upload.OpenFileButton.Enabled)
            Assert.True(String.IsNullOrEmpty(notASave.TextBox_Title.Text))
            Assert.Equal(RDR2_Class.SaveTypes.UNKNOWN, GetType(ActivityOptions).GetField("currentSaveType", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(notASave))
        End Using
    End Sub

    ' Signed in, an upload of a file that is not a save ends the click with the loading picture stopped.
    <Fact>
    Public Sub SignedInAnUploadOfAFileThatIsNotASaveEndsWithTheLoadingStopped()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(file, Global.System.Text.Encoding.UTF8.GetBytes("not a save"))
        Using launcher As New VectorService(), editor As New RegistryQueue(launcher, RegistryQueue.EditorLayout.RDR2), upload As New ActivityOptions(editor)
            SignIn(editor, "u1")
            upload.TextBox_SaveFilePath.Text = file
            Invoke(upload, "Button_Upload_Click", Nothing, EventArgs.Empty)
            Assert.False(upload.LoadingPanelTimer.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' The steps the upload takes on the save before it is sent (Button_Upload_Click after the
    ''' sign-in check), with the page's own helpers.
    ''' </summary>
    <Fact>
    Public Sub TheUploadsLocalStepsReadHashAndPackTheSaveAndTakeItsEntries()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        Dim original As Byte() = SaveModelTests.BuildSave()
        IO.File.WriteAllBytes(file, original)
        Dim helper = Function(name As String, args As Object()) As Object
                         Return GetType(ActivityOptions).GetMethod(name, BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, args)
                     End Function

        ' The save read, with the 10 MiB limit; a limit below its size refuses it.
        Dim readArgs As Object() = {file, Nothing, 10485760L}
        Assert.True(CBool(helper("ReadFileBytes", readArgs)))
        Dim data As Byte() = CType(readArgs(1), Byte())
        Assert.Equal(original, data)
        Assert.False(CBool(helper("ReadFileBytes", New Object() {file, Nothing, CLng(original.Length - 1)})))

        ' Its hash as lower-case hex.
        Dim hash As String = CStr(helper("ToHexString", New Object() {New HashHelper().ComputeHash(data)})).ToLower()
        Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create()
            Assert.Equal(String.Concat(sha.ComputeHash(original).Select(Function(b) b.ToString("x2"))), hash)
        End Using

        ' The packed data unpacks to the save.
        Dim packArgs As Object() = {data, Nothing}
        Assert.True(CBool(helper("CompressData", packArgs)))
        Using input As New MemoryStream(CType(packArgs(1), Byte())), unpack As New Compression.GZipStream(input, Compression.CompressionMode.Decompress), output As New MemoryStream()
            unpack.CopyTo(output)
            Assert.Equal(original, output.ToArray())
        End Using

        ' The container: the meta entry is the save itself, the data entry a one-block save.
        Dim container As New SaveLib.SaveContainer(file, False)
        container.OpenMode = 1
        Assert.Equal(file, container.GetEntry(SaveLib.SaveContainer.EntryType.Meta).FilePath)
        Dim dataFile As New SaveFile(container.ExtractEntry(0, SaveLib.SaveContainer.EntryType.Data))
        container.Close(False)
        Assert.True(dataFile.Load(), dataFile.LastError)
        Assert.Equal(original, IO.File.ReadAllBytes(dataFile.Path))
        Assert.Equal(original, IO.File.ReadAllBytes(file))
        ' A file that is not a save is refused when the container opens it.
        IO.File.WriteAllBytes(file, Global.System.Text.Encoding.UTF8.GetBytes("not a save"))
        Assert.ThrowsAny(Of Exception)(Function() New SaveLib.SaveContainer(file, False))
    End Sub

    <Fact>
    Public Sub ADownloadFromAnUnreachableHostClosesItsWindowAsFailedAndLeavesNoFile()
        Dim target As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sav")
        IO.File.WriteAllBytes(target, {1, 2, 3})
        ' A window left open would block the test; none is expected, this only ends a failure.
        Dim watchdog As New Timer() With {.Interval = 5000}
        AddHandler watchdog.Tick, Sub() Application.OpenForms.OfType(Of BookmarkManager)().ToList().ForEach(Sub(f) f.Close())
        watchdog.Start()
        Try
            Assert.False(ServerToken.DeployPackage("save", target, Hidden(92595) & "file", 3, False))
        Finally
            watchdog.Dispose()
        End Try
        Assert.Equal({"file"}, UnreachableHost.Sent)
        Assert.False(IO.File.Exists(target))
        ' With no size given nothing is fetched and the window closes as done.
        Assert.True(ServerToken.DeployPackage("save", target, Hidden(92595) & "file", 0, False))
        Assert.Single(UnreachableHost.Sent)
    End Sub

End Class
