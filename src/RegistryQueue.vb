''' <summary>
''' The editor window. The launcher's tiles create one instance and hand it a layout; the left
''' side holds the main menu (GroupStream) and the menu of the open file's pages, the right side
''' the page host, and the bottom the status bar. The pages read the open save through
''' ProcessProject (the save model) and the other names below.
''' </summary>
Partial Public NotInheritable Class RegistryQueue

    ''' <summary>
    ''' One layout per launcher tile.
    ''' </summary>
    Public Enum EditorLayout
        RDR1 = 0
        RDR2 = 1
    End Enum

    ''' <summary>
    ''' The status kinds the callers of SetStatus name. lastCaption is the default: the status
    ''' icon is left as it is.
    ''' </summary>
    Public Enum RegistryService
        lastCaption = 0
        Ready = 1
        Info = 2
        Progress = 3
        Success = 4
        [Error] = 5
    End Enum

    ''' <summary>
    ''' How AddLog places its text: Normal and NewLine replace the status text, Append adds to it.
    ''' </summary>
    Public Enum LogType
        Normal = 0
        NewLine = 1
        Append = 2
    End Enum

    ''' <summary>
    ''' The online account. No sign-in exists, so it is never signed in.
    ''' </summary>
    Public NotInheritable Class AccountInfo
        Public ReadOnly Property UserId As String = Nothing
        Public ReadOnly Property Token As String = Nothing
        Public ReadOnly Property IsLoggedIn As Boolean = False
    End Class

    ''' <summary>
    ''' The pages of each layout: class name, menu text, the method that writes the page's edits
    ''' back into the save model, and the method that tears the page down ("" = none). A page is
    ''' created by its name, so a class that is not built yet is left out.
    ''' </summary>
    Private Shared ReadOnly pagesRdr2 As String(,) = {
        {"VectorContext", "Character", "SearchPage", "GenerateConfig"},
        {"DeploymentDictionary", "Inventory", "CloneTreeNode", "ReduceImage"},
        {"DockingPaneInfo", "Weapons", "", "CommitWeapons"},
        {"DockingPaneResolver", "Items", "", "CloneTreeNode"},
        {"ProjectDictionary", "Horses", "", "PrintForm"},
        {"FunctionStream", "Camp", "DeployPackage", "CloneTreeNode"},
        {"QueueProvider", "World", "", "DeployPackage"},
        {"AspectDesigner", "Activities", "DeployPackage", "CloneTreeNode"},
        {"IconContext", "Compendium", "", ""},
        {"DirectoryManager", "Cards", "", "ReduceImage"},
        {"Outline", "Statistics", "DeployPackage", "ReduceImage"},
        {"DriveLayout", "Profiles", "SearchPage", "GenerateConfig"},
        {"PcitureStream", "Photos", "", "Reset"},
        {"NodeLoader", "Blocks", "", "DeployPackage"},
        {"ComponentTree", "Settings", "DeployPackage", "CloneTreeNode"}}

    Private Shared ReadOnly pagesRdr1 As String(,) = {
        {"PackageList", "Statistics", "CloneTreeNode", "ReduceImage"},
        {"NodeLoader", "Blocks", "", "DeployPackage"}}

    Private ReadOnly launcherForm As VectorService = Nothing
    Private currentLayout As EditorLayout = EditorLayout.RDR1
    Private mainMenu As GroupStream = Nothing
    Private pagesMenu As TemplateEditor = Nothing
    Private ReadOnly pageTiles As New List(Of ResourceTree)
    Private ReadOnly pages As New List(Of Global.System.Windows.Forms.Control)
    Private ReadOnly pageRows As New List(Of Integer)
    Private fileRibbon As Global.System.Windows.Forms.Control = Nothing
    Private saveModel As Emulator = Nothing
    Private saveContainer As SaveFile = Nothing
    Private currentStatusKind As RegistryService = RegistryService.lastCaption
    Private statusIconKind As IconProvider.AssistantInvoker = CType(0, IconProvider.AssistantInvoker)
    Private statusIcon As IconProvider = Nothing
    Private loadingReverse As Boolean = False
    Private isTornDown As Boolean = False
    Private ReadOnly signIn As New AccountInfo()

    Public Sub New(ByVal owner As VectorService, ByVal layout As EditorLayout)
        InitializeComponent()

        launcherForm = owner
        currentLayout = layout
        If owner IsNot Nothing Then
            Me.Text = owner.Text
            Me.Icon = owner.Icon
        End If

        ' The menu reads the launcher's notice flag while it builds its entries.
        mainMenu = New GroupStream(Me)
        mainMenu.Dock = DockStyle.Fill
        Panel_Menu.Controls.Add(mainMenu)

        SetStatus()
    End Sub

#Region "Owner, layout and update flag"

    ''' <summary>
    ''' The launcher that created this editor.
    ''' </summary>
    Public ReadOnly Property Launcher As VectorService
        Get
            Return launcherForm
        End Get
    End Property

    ''' <summary>
    ''' Set by the launcher from the result of its update check.
    ''' </summary>
    Public Property UpdateAvailable As Boolean = False

    ''' <summary>
    ''' Gives the editor another layout. An open file belongs to the old layout, so it is closed.
    ''' </summary>
    Public Sub DeployPackage(ByVal layout As EditorLayout)
        If layout <> currentLayout Then
            CloseFile()
            currentLayout = layout
        End If
    End Sub

#End Region

#Region "Save model"

    ''' <summary>
    ''' The save model of the open save; Nothing while none is open.
    ''' </summary>
    Public Function ProcessProject() As Emulator
        Return saveModel
    End Function

    Public ReadOnly Property Save As Emulator
        Get
            Return saveModel
        End Get
    End Property

    Public ReadOnly Property CurrentSave As Emulator
        Get
            Return saveModel
        End Get
    End Property

    Public ReadOnly Property Profile As Emulator
        Get
            Return saveModel
        End Get
    End Property

    Public ReadOnly Property Package As Emulator
        Get
            Return saveModel
        End Get
    End Property

    ''' <summary>
    ''' The container of the open save (its blocks and entries); Nothing while none is open.
    ''' </summary>
    Public ReadOnly Property SaveFile As SaveFile
        Get
            Return saveContainer
        End Get
    End Property

    ''' <summary>
    ''' The editor itself, for pages that reach the save through their owner's editor.
    ''' </summary>
    Public ReadOnly Property Editor As RegistryQueue
        Get
            Return Me
        End Get
    End Property

#End Region

#Region "Status and loading overlay"

    ''' <summary>
    ''' Shows text in the status bar. The status icon is rebuilt only when kind is not
    ''' lastCaption and kind or icon changed since the last rebuild (or force is set).
    ''' </summary>
    Public Sub SetStatus(Optional ByVal text As String = "Idle...",
                         Optional ByVal kind As RegistryService = RegistryService.lastCaption,
                         Optional ByVal icon As IconProvider.AssistantInvoker = CType(0, IconProvider.AssistantInvoker),
                         Optional ByVal force As Boolean = False)
        If kind <> RegistryService.lastCaption Then
            If force OrElse kind <> currentStatusKind OrElse icon <> statusIconKind OrElse statusIcon Is Nothing Then
                currentStatusKind = kind
                statusIconKind = icon
                Try
                    StatusIconPanel.Controls.Clear()
                    If statusIcon IsNot Nothing Then statusIcon.Dispose()
                Catch ex As Exception
                End Try
                statusIcon = Nothing
                Try
                    statusIcon = New IconProvider(icon, IconProvider.ServerAttribute.Automatic)
                    statusIcon.Dock = DockStyle.Fill
                    StatusIconPanel.Controls.Add(statusIcon)
                Catch ex As Exception
                End Try
            End If
        End If
        StatusLabel.ForeColor = If(kind = RegistryService.Error, Global.System.Drawing.Color.Firebrick, Global.System.Drawing.Color.Black)
        StatusLabel.Text = text
        StatusLabel.Refresh()
        ServerToken.cis()
    End Sub

    Public Sub ProcessProject(ByVal text As String, ByVal kind As RegistryService, ByVal icon As IconProvider.AssistantInvoker)
        SetStatus(text, kind, icon)
    End Sub

    Public Sub WriteLog(ByVal text As String, ByVal kind As RegistryService, ByVal icon As IconProvider.AssistantInvoker)
        SetStatus(text, kind, icon)
    End Sub

    Public Sub loadfile(ByVal text As String, ByVal kind As RegistryService, ByVal icon As IconProvider.AssistantInvoker)
        SetStatus(text, kind, icon)
    End Sub

    Public Sub AddLog(ByVal text As String, ByVal type As LogType, ByVal icon As IconProvider.AssistantInvoker)
        If type = LogType.Append Then text = StatusLabel.Text & text
        SetStatus(text, RegistryService.Info, icon)
    End Sub

    ''' <summary>
    ''' Shows or hides the loading overlay; reverse runs the animation the other way.
    ''' </summary>
    Public Sub ShowLoading(Optional ByVal show As Boolean = False, Optional ByVal reverse As Boolean = False)
        loadingReverse = reverse
        LoadingBar.RightToLeft = If(reverse, RightToLeft.Yes, RightToLeft.No)
        LoadingPanel.Visible = show
        If show Then LoadingPanel.BringToFront() Else LoadingPanel.SendToBack()
        LoadingPanel.Refresh()
        ServerToken.cis()
    End Sub

    Public Sub ProcessProject(ByVal show As Boolean, ByVal reverse As Boolean)
        ShowLoading(show, reverse)
    End Sub

    ''' <summary>
    ''' The overlay switch under the name the horse page calls it by.
    ''' </summary>
    Public ReadOnly fuzzyImage As Global.System.Action(Of Boolean, Boolean) = AddressOf ShowLoading

#End Region

#Region "Open, save, close"

    ''' <summary>
    ''' Opens a save. Nothing asks for the file first; a cancelled dialog changes nothing.
    ''' </summary>
    Public Sub CloneTreeNode(ByVal path As String)
        If path Is Nothing Then
            path = AskForFile()
            If path Is Nothing Then Return
        End If
        SetStatus(Global.System.IO.Path.GetFileName(path), RegistryService.Progress, CType(0, IconProvider.AssistantInvoker))
        Dim container As New SaveFile(path)
        If Not container.Load() Then
            SetStatus(container.LastError, RegistryService.Error, CType(0, IconProvider.AssistantInvoker))
            Return
        End If
        RefreshSave(container)
    End Sub

    ''' <summary>
    ''' Builds the save model from a container and creates the pages of the current layout again;
    ''' used after a page changed the container in place.
    ''' </summary>
    Public Sub RefreshSave(ByVal container As SaveFile, Optional ByVal commit As Boolean = True)
        ' The pages' edits go into the container first, so the new pages show them.
        If commit AndAlso container Is saveContainer Then CommitPages()
        CloseFile()
        ShowLoading(True, False)
        Dim failure As Exception = Nothing
        saveContainer = container
        Try
            ' The game data is read from the container's first block.
            Dim model As New Emulator(container)
            Dim block As Emulator.FileQueue = If(container.Blocks.Length > 0, container.Blocks(0), Nothing)
            If model.LoadSave(block) Then saveModel = model
        Catch ex As Exception
            failure = ex
        End Try
        ' Pages that read only the container work without a model; the others check for Nothing.
        CreatePages()
        ShowLoading(False, False)
        If saveModel IsNot Nothing Then
            SetStatus(Global.System.IO.Path.GetFileName(container.Path), RegistryService.Success, CType(0, IconProvider.AssistantInvoker))
        ElseIf failure IsNot Nothing Then
            SetStatus(failure.Message, RegistryService.Error, CType(0, IconProvider.AssistantInvoker))
        Else
            SetStatus(Global.System.IO.Path.GetFileName(container.Path), RegistryService.Error, CType(0, IconProvider.AssistantInvoker))
        End If
    End Sub

    ''' <summary>
    ''' Opens the second kind of file (a settings container) in its own ribbon. Nothing asks for
    ''' the file first.
    ''' </summary>
    Public Sub DeployPackage(ByVal path As String)
        If path Is Nothing Then
            path = AskForFile()
            If path Is Nothing Then Return
        End If
        Dim loadError As Exception = Nothing
        Dim file As New Stub(path, loadError)
        If loadError IsNot Nothing Then
            SetStatus(loadError.Message, RegistryService.Error, CType(0, IconProvider.AssistantInvoker))
            Return
        End If
        CloseFile()
        fileRibbon = CreateByName("DriveStream", Me, file)
        If fileRibbon IsNot Nothing Then
            fileRibbon.Dock = DockStyle.Fill
            Panel_Pages.Controls.Add(fileRibbon)
        End If
    End Sub

    ''' <summary>
    ''' Empties the page host before another page is put in it. The pages themselves stay alive.
    ''' </summary>
    Public Sub DeployPackage()
        Panel_Host.Controls.Clear()
    End Sub

    ''' <summary>
    ''' Saves the open save: every page writes its edits into the model, the model writes its
    ''' sections into the container, and the container is written to its file. With a settings
    ''' container open (the ribbon's Save), its header page saves it.
    ''' </summary>
    Public Sub GenerateConfig()
        If fileRibbon IsNot Nothing Then
            For Each page As Global.System.Windows.Forms.Control In Panel_Host.Controls
                If page.GetType().Name = "PageService" Then CallByNameIfAny(page, "Save")
            Next
            Return
        End If
        If saveContainer Is Nothing Then Return
        ShowLoading(True, False)
        Dim saved As Boolean = False
        Try
            CommitPages()
            saved = saveContainer.Save()
        Catch ex As Exception
            saveContainer.LastError = If(ex.InnerException, ex).Message
        Finally
            ShowLoading(False, False)
        End Try
        If saved Then
            SetStatus(Global.System.IO.Path.GetFileName(saveContainer.Path), RegistryService.Success, CType(0, IconProvider.AssistantInvoker))
        Else
            SetStatus(saveContainer.LastError, RegistryService.Error, CType(0, IconProvider.AssistantInvoker))
        End If
    End Sub

    ''' <summary>
    ''' Every page writes its edits into the save model, and the model writes its sections into the
    ''' container (in memory).
    ''' </summary>
    Public Sub CommitPages()
        For i As Integer = 0 To pages.Count - 1
            CallByNameIfAny(pages(i), PageTable(pageRows(i), 2))
        Next
        If saveModel IsNot Nothing Then saveModel.Save()
    End Sub

    Private Sub SaveTile_Click(ByVal sender As Object, ByVal e As EventArgs)
        GenerateConfig()
    End Sub

    ''' <summary>
    ''' Tears the editor down for good (the launcher calls this when it closes).
    ''' </summary>
    Public Sub CloneTreeNode()
        If isTornDown Then Return
        isTornDown = True
        CloseFile()
        Try
            mainMenu.SearchPage()
        Catch ex As Exception
        End Try
        mainMenu = Nothing
        Close()
    End Sub

    ''' <summary>
    ''' Closing the window only hides it and brings the launcher back (the tile click hid and
    ''' disabled it); the launcher reuses this editor on its next tile click.
    ''' </summary>
    Private Sub RegistryQueue_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not isTornDown AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
            If launcherForm IsNot Nothing Then
                launcherForm.Enabled = True
                launcherForm.Show()
            End If
        End If
    End Sub

    Private Function AskForFile() As String
        Using dialog As New OpenFileDialog()
            dialog.CheckFileExists = True
            If dialog.ShowDialog(Me) = DialogResult.OK Then Return dialog.FileName
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' Tears down the pages, their menu and a file ribbon, and forgets the open file.
    ''' </summary>
    Private Sub CloseFile()
        DeployPackage()
        For i As Integer = 0 To pages.Count - 1
            Try
                CallByNameIfAny(pages(i), PageTable(pageRows(i), 3))
            Catch ex As Exception
            End Try
            Try
                If Not pages(i).IsDisposed Then pages(i).Dispose()
            Catch ex As Exception
            End Try
        Next
        pages.Clear()
        pageRows.Clear()
        Panel_Pages.Controls.Clear()
        If pagesMenu IsNot Nothing Then
            Try
                pagesMenu.Dispose()
            Catch ex As Exception
            End Try
            pagesMenu = Nothing
        End If
        For Each tile As ResourceTree In pageTiles
            Try
                tile.Dispose()
            Catch ex As Exception
            End Try
        Next
        pageTiles.Clear()
        If fileRibbon IsNot Nothing Then
            Try
                CallByNameIfAny(fileRibbon, "SearchDisk")
            Catch ex As Exception
            End Try
            fileRibbon = Nothing
        End If
        saveModel = Nothing
        saveContainer = Nothing
    End Sub

#End Region

#Region "Pages"

    Private Function PageTable(ByVal row As Integer, ByVal column As Integer) As String
        If currentLayout = EditorLayout.RDR2 Then Return pagesRdr2(row, column)
        Return pagesRdr1(row, column)
    End Function

    ''' <summary>
    ''' Creates the pages of the current layout and their menu, and shows the first page.
    ''' </summary>
    Private Sub CreatePages()
        Dim count As Integer = If(currentLayout = EditorLayout.RDR2, pagesRdr2.GetLength(0), pagesRdr1.GetLength(0))
        For row As Integer = 0 To count - 1
            SetStatus(PageTable(row, 1), RegistryService.Progress, CType(0, IconProvider.AssistantInvoker))
            Dim page As Global.System.Windows.Forms.Control = Nothing
            Try
                page = CreateByName(PageTable(row, 0), Me)
            Catch ex As Exception
                page = Nothing
            End Try
            If TypeOf page Is Form Then
                ' A window shown as a page rests in the page host without its frame.
                CType(page, Form).TopLevel = False
                CType(page, Form).FormBorderStyle = FormBorderStyle.None
                page.Visible = True
            End If
            If page IsNot Nothing Then
                page.Dock = DockStyle.Fill
                pages.Add(page)
                pageRows.Add(row)
                Dim tile As New ResourceTree(PageTable(row, 1), Nothing, Nothing, True, False, 11)
                tile.Data = page
                AddHandler tile.NameLabel.Click, AddressOf PageTile_Click
                pageTiles.Add(tile)
            End If
            ServerToken.cis()
        Next
        ' The last tile saves the open save.
        Dim saveTile As New ResourceTree("Save", Nothing, Nothing, True, False, 11)
        AddHandler saveTile.NameLabel.Click, AddressOf SaveTile_Click
        pageTiles.Add(saveTile)
        pagesMenu = New TemplateEditor(pageTiles.ToArray(), False, True, Nothing)
        Panel_Pages.Controls.Add(pagesMenu)
        If pageTiles.Count > 0 Then
            pageTiles(0).SelectItem(False)
            ShowPage(pages(0))
        End If
    End Sub

    Private Sub PageTile_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim tile As ResourceTree = TryCast(CType(sender, Global.System.Windows.Forms.Control).Tag, ResourceTree)
        If tile IsNot Nothing Then ShowPage(TryCast(tile.Data, Global.System.Windows.Forms.Control))
    End Sub

    Private Sub ShowPage(ByVal page As Global.System.Windows.Forms.Control)
        If page Is Nothing Then Return
        DeployPackage()
        Panel_Host.Controls.Add(page)
        page.BringToFront()
    End Sub

    ''' <summary>
    ''' Creates a control of the program's class with this name, or Nothing when the class is not
    ''' built or has no constructor taking these arguments.
    ''' </summary>
    Private Shared Function CreateByName(ByVal name As String, ParamArray args As Object()) As Global.System.Windows.Forms.Control
        Dim type As Global.System.Type = GetType(RegistryQueue).Assembly.GetType(GetType(RegistryQueue).Namespace & "." & name, False)
        If type Is Nothing Then Return Nothing
        Dim types As Global.System.Type() = Global.System.Array.ConvertAll(args, Function(a) a.GetType())
        If type.GetConstructor(types) Is Nothing Then Return Nothing
        Return TryCast(Global.System.Activator.CreateInstance(type, args), Global.System.Windows.Forms.Control)
    End Function

    Private Shared Sub CallByNameIfAny(ByVal target As Object, ByVal method As String)
        If String.IsNullOrEmpty(method) OrElse target Is Nothing Then Return
        Dim info As Global.System.Reflection.MethodInfo = target.GetType().GetMethod(method, Global.System.Type.EmptyTypes)
        If info IsNot Nothing Then info.Invoke(target, Nothing)
    End Sub

#End Region

#Region "Online account"

    Public ReadOnly Property Account As AccountInfo
        Get
            Return signIn
        End Get
    End Property

#End Region

End Class

''' <summary>
''' The sign-in check of the online pages. No sign-in exists, so it is False.
''' </summary>
Public Module RegistryQueueAccount
    Public Function CheckLogin(ByVal owner As RegistryQueue) As Boolean
        Return owner IsNot Nothing AndAlso owner.Account.IsLoggedIn
    End Function
End Module
