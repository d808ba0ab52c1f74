Imports RedDeadRedemptionSaveEditor.Attributes
Imports RedDeadRedemptionSaveEditor.Classes
Imports RedDeadRedemptionSaveEditor.Classes.Worker

Public NotInheritable Class GroupStream
    Inherits UserControl

    Private currentTreeNodes As New List(Of ResourceTree)
    Private currentEditor As TemplateEditor = Nothing
    Public ReadOnly Property ProcessProject As RegistryQueue = Nothing

    Private aspectView As AspectEventArgs = Nothing
    Private _reciver As LineAttribute = Nothing

    Public Sub New(registry As RegistryQueue)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.ProcessProject = registry
        ' SearchPage() makes the same call on this list after tearing its entries down.
        currentTreeNodes.Clear()
        Dim agr As String() = New String(TemplateProvider.ProcessProject(75248) - 1) {}
        agr(TemplateProvider.ProcessProject(75252)) = AspectResolver.ProcessProject(67830)
        agr(TemplateProvider.ProcessProject(75256)) = AspectResolver.ProcessProject(67849)
        agr(TemplateProvider.ProcessProject(75260)) = AspectResolver.ProcessProject(67870)
        agr(TemplateProvider.ProcessProject(75264)) = AspectResolver.ProcessProject(67893)
        agr(TemplateProvider.ProcessProject(75268)) = AspectResolver.ProcessProject(67914)
        agr(TemplateProvider.ProcessProject(75272)) = AspectResolver.ProcessProject(67933)
        agr(TemplateProvider.ProcessProject(75276)) = AspectResolver.ProcessProject(67942)
        agr(TemplateProvider.ProcessProject(75280)) = AspectResolver.ProcessProject(67955)
        agr(TemplateProvider.ProcessProject(75284)) = AspectResolver.ProcessProject(67974)
        Dim arrFileText As String() = agr
        Dim arrFiles As Image() = New Image(TemplateProvider.ProcessProject(75288) - 1) {}
        ' arrFileText and actuaalImages are read with the same index i in the loop below,
        ' whose bound comes from arrFileText, so this image array must hold at least as many
        ' slots as there are entry texts.
        Dim actualImages As Image() = arrFiles
        Dim iconSize As Size

        iconSize = New Size()
        actualImages(TemplateProvider.ProcessProject(75292)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(68005))).ProcessProject(iconSize, TemplateProvider.ProcessProject(75296))
        iconSize = New Size()
        actualImages(TemplateProvider.ProcessProject(75300)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(68022))).ProcessProject(iconSize, TemplateProvider.ProcessProject(75304))
        iconSize = New Size()
        actualImages(TemplateProvider.ProcessProject(75308)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(58781))).ProcessProject(iconSize, TemplateProvider.ProcessProject(75312))
        iconSize = New Size()
        actualImages(TemplateProvider.ProcessProject(75316)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(68047))).ProcessProject(iconSize, TemplateProvider.ProcessProject(75320))
        iconSize = New Size()
        actualImages(TemplateProvider.ProcessProject(75324)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(68072))).ProcessProject(iconSize, TemplateProvider.ProcessProject(75328))
        iconSize = New Size()
        actualImages(TemplateProvider.ProcessProject(75332)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(32319))).ProcessProject(iconSize, TemplateProvider.ProcessProject(75336))
        iconSize = New Size()
        actualImages(TemplateProvider.ProcessProject(75340)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(68097))).ProcessProject(iconSize, TemplateProvider.ProcessProject(75344))

        ' This slot uses an explicit Size, and ConfigListSelectionSite is not called before it
        ' as it is for the slots above.
        actualImages(TemplateProvider.ProcessProject(75348)) = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(4551))).clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(68122))).ProcessProject(New Size(TemplateProvider.ProcessProject(75352), TemplateProvider.ProcessProject(75356)), TemplateProvider.ProcessProject(75360))
        actualImages(TemplateProvider.ProcessProject(75364)) = Nothing
        Dim actuaalImages As Image() = actualImages
        '######################################################

        'Add Parent Nodes
        '######################################################

        For i As Integer = 0 To arrFileText.Count - 1
            ' This index gets an entry and the SplitMenuItem handler only when setInsCustom is
            ' True. When it is not, nothing is added for it, so currentTreeNodes ends up with
            ' one entry fewer than arrFileText.
            If i = TemplateProvider.ProcessProject(75376) Then
                If registry.Launcher.setInsCustom = True Then

                    ' Unlike the other entries, the third argument here is the text combined
                    ' with an extra string rather than the text itself.
                    currentTreeNodes.Add(New ResourceTree(arrFileText(i), actuaalImages(i), String.Concat(arrFileText(i), AspectResolver.ProcessProject(68147)), False, (i > TemplateProvider.ProcessProject(75384)), TemplateProvider.cfz(75388)))
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf SplitMenuItem)
                End If
            Else
                currentTreeNodes.Add(New ResourceTree(arrFileText(i), actuaalImages(i), arrFileText(i), False, (i > TemplateProvider.ProcessProject(75396)), TemplateProvider.cfz(75400)))
                If i = 0 Then
                    ' EventHandler needs a (sender, e) signature, so AddressOf binds the
                    ' private two-argument overloads here. The public parameterless
                    ' DeployPackage, ReduceImage, CloneTreeNode and SearchPage are different
                    ' methods.
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf DeployPackage)
                ElseIf i = TemplateProvider.ProcessProject(75404) Then
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf ReduceImage)
                ElseIf i = TemplateProvider.ProcessProject(75408) Then
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf CloneTreeNode)
                ElseIf i = TemplateProvider.ProcessProject(75412) Then
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf SearchPage)
                ElseIf i = TemplateProvider.ProcessProject(75416) Then
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf Items)
                ElseIf i = TemplateProvider.ProcessProject(75420) Then
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf GenerateConfig)
                ElseIf i = TemplateProvider.ProcessProject(75424) Then
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf ShowNode)
                ElseIf i = TemplateProvider.ProcessProject(75428) Then
                    AddHandler currentTreeNodes(i).NameLabel.Click, New EventHandler(AddressOf PrintForm)
                End If
            End If

            ServerToken.cis()

        Next i
        ' The editor is constructed only after the loop has finished adding entries.
        currentEditor = New TemplateEditor(currentTreeNodes.ToArray(), False, False, Nothing)
        Me.MainPanel.Controls.Add(currentEditor)
    End Sub

    Public Sub Items(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Each call on the previous _reciver sits in its own Try. A failure, including the
            ' one on the first call while _reciver still holds its initial value, is
            ' swallowed, and a new LineAttribute is always created.
            _reciver.Close()
        Catch ex As Exception
        End Try
        Try
            _reciver.Dispose()
        Catch ex As Exception
        End Try

        _reciver = New LineAttribute(Me.ProcessProject)
        Dim r As DialogResult = _reciver.ShowDialog(Me)
    End Sub

    Public Sub DeployPackage()
        Try
            ' Each entry is handled in its own Try, so one failing entry does not stop the
            ' rest. The outer Try also covers a failure while reading the count.
            For i As Integer = 0 To currentTreeNodes.Count - 1
                Try
                    currentTreeNodes(i).Enabled = True
                Catch ex As Exception
                End Try
                ServerToken.cis()
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub CloneTreeNode()
        Try
            For i As Integer = 0 To currentTreeNodes.Count - 1
                Try
                    ' This is the same loop as DeployPackage(), but it passes False instead of
                    ' True.
                    currentTreeNodes(i).Enabled = False
                Catch ex As Exception
                End Try
                ServerToken.cis()
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SelectNode(Optional node As ResourceTree = Nothing)
        ' node defaults to Nothing, in which case the editor receives a one-element array
        ' holding Nothing.
        currentEditor.ProcessProject(New ResourceTree() {node})
    End Sub

    ''' <summary>
    ''' Both RemoveXmlFile and the SearchPage handler use this to update the tree.
    ''' </summary>
    Public Sub ReduceImage()
        currentEditor.CloneTreeNode()
    End Sub

    ''' <summary>
    ''' This follows the same save, registry call, then tree update order as the device dialog
    ''' handler, but it has no Try, so an exception here propagates.
    ''' </summary>
    Private Sub DeployPackage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        currentEditor.DeployPackage()
        ProcessProject.CloneTreeNode(Nothing)
        currentEditor.CloneTreeNode()
    End Sub

    ''' <summary>
    ''' Pending edits are saved before the dialog opens, and the tree is updated afterwards even
    ''' if the dialog throws, because the Try catches the exception and reports it.
    ''' </summary>
    Private Sub CloneTreeNode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Save any changes
        currentEditor.DeployPackage()

        Dim iform As DeviceProvider = Nothing
        Try
            iform = New DeviceProvider(ProcessProject)
            Dim r As DialogResult = iform.ShowDialog(ProcessProject)

            ' Only Retry and Cancel reach the registry. Any other dialog result leaves it
            ' untouched, and ajh is reset only after it has been handed over.
            If r = System.Windows.Forms.DialogResult.Retry Then
                ProcessProject.CloneTreeNode(iform.ajh)
                iform.ajh = Nothing
            ElseIf r = System.Windows.Forms.DialogResult.Cancel Then
                ProcessProject.DeployPackage(iform.ajh)
                iform.ajh = Nothing
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, String.Empty, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            If Not iform Is Nothing Then
                iform.Dispose()
            End If
        End Try

        'Update Tree
        currentEditor.CloneTreeNode()

    End Sub

    Private Sub ReduceImage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        currentEditor.DeployPackage()
        ProcessProject.DeployPackage(CType(Nothing, String))
        currentEditor.CloneTreeNode()
    End Sub

    Private Sub SearchPage(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The handler does nothing at all when this check returns False, including saving
        ' pending edits.
        If ServerToken.cic(AspectResolver.ProcessProject(3493)) Then
            'Save any changes
            currentEditor.DeployPackage()

            Dim tview As New PathEditor(Me.ProcessProject)
            ' When this event on tview fires, RemoveXmlFile refreshes the tree through
            ' ReduceImage().
            AddHandler tview.ClosePictureBox.Click, New EventHandler(AddressOf RemoveXmlFile)
            ProcessProject.Panel_Host.Controls.Clear()
            ProcessProject.Panel_Host.Controls.Add(tview)
            tview.Dock = CType(TemplateProvider.ProcessProject(75212), System.Windows.Forms.DockStyle)
            tview.BringToFront()
            ' When the count is below the threshold, the view is finalized and the tree
            ' refreshed before the warning is shown.
            If tview.DataGridView.RowCount < TemplateProvider.ProcessProject(75216) Then
                tview.GenerateConfig()
                ReduceImage()
                Dim result As DialogResult = MessageBox.Show(ServerToken.DeployPackage(AspectResolver.ProcessProject(67474)), ServerToken.DeployPackage(AspectResolver.ProcessProject(67571)), System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Warning)
            End If

        End If

    End Sub

    ''' <summary>
    ''' aspectView is created on the first click and reused afterwards. When it already exists
    ''' and the check returns True, only the second call runs and the view is not hosted again.
    ''' When the check returns False, the existing view is hosted again without being recreated.
    ''' </summary>
    Private Sub GenerateConfig(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not aspectView Is Nothing Then
            Dim result As Boolean = ProcessProject.Panel_Host.Controls.Contains(aspectView)
            If result = True Then
                ProcessProject.Panel_Host.Controls.Remove(aspectView)
                Exit Sub
            End If
        Else
            aspectView = New AspectEventArgs
        End If
        ProcessProject.Panel_Host.Controls.Clear()
        ProcessProject.Panel_Host.Controls.Add(aspectView)
        aspectView.Dock = CType(TemplateProvider.ProcessProject(75228), System.Windows.Forms.DockStyle)
        aspectView.BringToFront()
    End Sub

    Private Sub ShowNode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' If the start fails, the exception is swallowed, so the click has no visible
            ' effect.
            System.Diagnostics.Process.Start(ServerToken.DeployPackage(AspectResolver.ProcessProject(67604)))
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PrintForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iform As New EmulatorStream

        iform.Icon = ProcessProject.Icon

        Dim r As DialogResult = iform.ShowDialog(ProcessProject)

        ' This runs once the dialog returns, whatever its result. The same call is applied to
        ' the previous _reciver in Items and to aspectView in SearchPage().
        iform.Dispose()
    End Sub

    Public Sub SplitMenuItem(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' This repeats the setInsCustom check made when the entry was added, because this
            ' handler is Public and can be called directly.
            If ProcessProject.Launcher.setInsCustom = True Then

                ' The target is opened only when the first call returns False and the second
                ' returns True. Any exception from either call or from Process.Start is
                ' swallowed.
                If Not String.IsNullOrEmpty(ProcessProject.Launcher.customUserPath) Then
                    If ProcessProject.Launcher.customUserPath.StartsWith(AspectResolver.ProcessProject(4763)) Then
                        System.Diagnostics.Process.Start(ProcessProject.Launcher.customUserPath)
                    End If
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Teardown runs in this order: aspectView, then the editor, then every entry, then the
    ''' list, then this control. Each entry has its own Try, so one failing entry does not stop
    ''' the rest.
    ''' </summary>
    Public Sub SearchPage()
        If Not aspectView Is Nothing Then
            aspectView.Dispose()
        End If
        If Not currentEditor Is Nothing Then
            currentEditor.ReduceImage()
        End If
        ' currentEditor goes back to the value its field starts with. The list then gets the
        ' same call the constructor makes before filling it.
        currentEditor = Nothing
        For i As Integer = 0 To currentTreeNodes.Count - 1
            Try
                currentTreeNodes(i).ReduceImage()
            Catch ex As Exception
            End Try
        Next
        currentTreeNodes.Clear()
        Me.Dispose()
    End Sub

    Private Sub RemoveXmlFile(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReduceImage()
    End Sub
End Class
