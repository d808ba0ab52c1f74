''' <summary>
''' Builds a strip of ribbon tabs, hosts a PageService for the main file inside the application's
''' panel host, and routes clicks on tab labels to page actions. The constructor creates the
''' PageService, builds the tabs, hands a snapshot of them to a TemplateEditor held in RibbonCtrl,
''' and then places the page view in the host. Every page-action handler brackets its PageService
''' call with RibbonCtrl.DeployPackage before and RibbonCtrl.CloneTreeNode after. Tabs, RibbonCtrl
''' and _pageMan are shared across all members. SearchDisk tears this state down and sets RibbonCtrl
''' to Nothing, so DynamicUpdate, RefreshDiskGenerator and the page-action handlers need a prior
''' constructor call and no later SearchDisk.
''' </summary>
Public NotInheritable Class DriveStream
    ''' <summary>
    ''' Holds the tabs in the order they were built, so a tab's list index matches its title index
    ''' and decides which click handler it gets.
    ''' </summary>
    Private Tabs As New List(Of ResourceTree)()
    Private RibbonCtrl As TemplateEditor = Nothing
    Private _app As RegistryQueue = Nothing
    Private _mainFile As Stub = Nothing
    Private _pageMan As PageService = Nothing
    Public Sub New(app As RegistryQueue, mainFile As Stub)
        InitializeComponent()
        _app = app
        _mainFile = mainFile
        _pageMan = New PageService(_mainFile)
        Tabs.Clear()
        ' Both the array size and each slot index come from lookups; slots that no assignment
        ' reaches stay Nothing.
        Dim titles As String() = New String(TemplateProvider.ProcessProject(37736) - 1) {}
        titles(TemplateProvider.ProcessProject(37740)) = AspectResolver.ProcessProject(39429)
        titles(TemplateProvider.ProcessProject(37744)) = AspectResolver.ProcessProject(39450)
        titles(TemplateProvider.ProcessProject(37748)) = AspectResolver.ProcessProject(39469)
        titles(TemplateProvider.ProcessProject(37752)) = AspectResolver.ProcessProject(39494)
        ' The array is allocated but never filled, so each tab receives the element's default
        ' value, Nothing, as its image.
        Dim Images As Image() = New Image(TemplateProvider.ProcessProject(37756) - 1) {}
        For i As Integer = TemplateProvider.ProcessProject(37764) To titles.Count - TemplateProvider.ProcessProject(37760) Step TemplateProvider.ProcessProject(37796)
            ' The title is passed twice, as the tab's name and again as its third argument.
            Tabs.Add(New ResourceTree(titles(i), Images(i), titles(i), TemplateProvider.ProcessProject(37768) <> 0, TemplateProvider.ProcessProject(37772) <> 0, TemplateProvider.cfz(37776)))
            ' Index 0 is matched literally and gets the save handler; the other cases compare
            ' against looked-up indexes, and an index that matches no case gets no click handler.
            Select Case i
                Case 0
                    AddHandler Tabs(i).NameLabel.Click, New EventHandler(AddressOf SaveDiskGeneratorEventHandler)
                Case TemplateProvider.ProcessProject(37780)
                    AddHandler Tabs(i).NameLabel.Click, New EventHandler(AddressOf SaveAsDiskGeneratorEventHandler)
                Case TemplateProvider.ProcessProject(37784)
                    AddHandler Tabs(i).NameLabel.Click, New EventHandler(AddressOf CompareDiskGeneratorEventHandler)
                Case TemplateProvider.ProcessProject(37788)
                    AddHandler Tabs(i).NameLabel.Click, New EventHandler(AddressOf RefreshDiskGeneratorEventHandler)
                Case TemplateProvider.ProcessProject(37792)
                    AddHandler Tabs(i).NameLabel.Click, New EventHandler(AddressOf SearchDiskGeneratorEventHandler)
            End Select
            ServerToken.cis()
        Next
        ' ToArray passes a copy of the list, so tabs added to Tabs afterwards would not reach the
        ' editor.
        RibbonCtrl = New TemplateEditor(Tabs.ToArray(), TemplateProvider.ProcessProject(37800) <> 0, TemplateProvider.ProcessProject(37804) <> 0, Nothing)
        Me.MainPanel.Controls.Add(RibbonCtrl)
        RibbonControl.DeployPackage()
        ' The PageService is docked, added to the application's Panel_Host, and brought to the
        ' front so it sits above the host's other children.
        _pageMan.Dock = CType(TemplateProvider.ProcessProject(37808), DockStyle)
        RibbonControl.Panel_Host.Controls.Add(_pageMan)
        _pageMan.BringToFront()
        RibbonControl.ProcessProject(TemplateProvider.ProcessProject(37812) <> 0, TemplateProvider.ProcessProject(37816) <> 0)
        RibbonControl.ProcessProject(AspectResolver.ProcessProject(1571), CType(TemplateProvider.ProcessProject(37820), RegistryQueue.RegistryService), CType(TemplateProvider.ProcessProject(37824), IconProvider.AssistantInvoker))
        Dim aFileIsOpen As Boolean = _pageMan.Controls.IsReadOnly
    End Sub
    ''' <summary>
    ''' Despite its name, this returns the RegistryQueue given to the constructor, not the
    ''' TemplateEditor stored in RibbonCtrl.
    ''' </summary>
    Public ReadOnly Property RibbonControl As RegistryQueue
        Get
            Return _app
        End Get
    End Property
    ''' <summary>
    ''' Sets Enabled on every tab to a looked-up flag; the inner Try lets the remaining tabs still
    ''' be updated when one tab throws.
    ''' </summary>
    Public Sub EditToolStripButtonClick()
        Try
            For i As Integer = TemplateProvider.ProcessProject(37688) To Tabs.Count - TemplateProvider.ProcessProject(37684) Step TemplateProvider.ProcessProject(37696)
                Try
                    Tabs(i).Enabled = TemplateProvider.ProcessProject(37692) <> 0
                Catch ex As Exception
                End Try
                ServerToken.cis()
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as EditToolStripButtonClick, but takes its Enabled flag from a
    ''' different lookup.
    ''' </summary>
    Public Sub RefreshDiskGeneratorDownloadCompleted()
        Try
            For i As Integer = TemplateProvider.ProcessProject(37704) To Tabs.Count - TemplateProvider.ProcessProject(37700) Step TemplateProvider.ProcessProject(37712)
                Try
                    Tabs(i).Enabled = TemplateProvider.ProcessProject(37708) <> 0
                Catch ex As Exception
                End Try
                ServerToken.cis()
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Sub DynamicUpdate(Optional tab As ResourceTree = Nothing)
        Dim editor As TemplateEditor = RibbonCtrl
        ' Wraps the single tab, which may be Nothing, in an array whose size and slot come from
        ' lookups, then passes that array to the editor.
        Dim tabsToUpdate As ResourceTree() = New ResourceTree(TemplateProvider.ProcessProject(37716) - 1) {}
        tabsToUpdate(TemplateProvider.ProcessProject(37720)) = tab
        editor.ProcessProject(tabsToUpdate)
    End Sub
    Public Sub RefreshDiskGenerator()
        RibbonCtrl.CloneTreeNode()
    End Sub
    ''' <summary>
    ''' Calls GenerateConfig on the application only, and does not bracket the call with
    ''' DeployPackage and CloneTreeNode on RibbonCtrl.
    ''' </summary>
    Private Sub SaveDiskGeneratorEventHandler(sender As Object, e As EventArgs)
        If RibbonControl IsNot Nothing Then
            RibbonControl.GenerateConfig()
        End If
    End Sub
    Private Sub SaveAsDiskGeneratorEventHandler(sender As Object, e As EventArgs)
        If _pageMan IsNot Nothing Then
            RibbonCtrl.DeployPackage()
            _pageMan.SaveAs()
            RibbonCtrl.CloneTreeNode()
        End If
    End Sub
    Private Sub CompareDiskGeneratorEventHandler(sender As Object, e As EventArgs)
        If _pageMan IsNot Nothing Then
            RibbonCtrl.DeployPackage()
            _pageMan.ExportImage()
            RibbonCtrl.CloneTreeNode()
        End If
    End Sub
    Private Sub RefreshDiskGeneratorEventHandler(sender As Object, e As EventArgs)
        If _pageMan IsNot Nothing Then
            RibbonCtrl.DeployPackage()
            _pageMan.ImportImage()
            RibbonCtrl.CloneTreeNode()
        End If
    End Sub
    Private Sub SearchDiskGeneratorEventHandler(sender As Object, e As EventArgs)
        If _pageMan IsNot Nothing Then
            RibbonCtrl.DeployPackage()
            _pageMan.Save()
            RibbonCtrl.CloneTreeNode()
        End If
    End Sub
    ''' <summary>
    ''' Tears down in order: disposes the PageService, releases the editor, releases each tab
    ''' individually, clears Tabs, and finally disposes this object.
    ''' </summary>
    Public Sub SearchDisk()
        If _pageMan IsNot Nothing Then
            _pageMan.Dispose()
        End If

        If RibbonCtrl IsNot Nothing Then
            RibbonCtrl.ReduceImage()
        End If
        RibbonCtrl = Nothing
        ' Each tab is released inside its own Try, so one failure does not leave the rest of the
        ' tabs unreleased.
        For i As Integer = TemplateProvider.ProcessProject(37728) To Tabs.Count - TemplateProvider.ProcessProject(37724) Step TemplateProvider.ProcessProject(37732)
            Try
                Tabs(i).ReduceImage()
            Catch ex As Exception
            End Try
        Next
        Tabs.Clear()
        Me.Dispose()
    End Sub
End Class
