' Shows a menu tree built from an array of ResourceTree templates. The constructor keeps the
' array, sets the background and docking, gives each tile a white NormalColor, and then calls
' LoadTree, which adds one node per template. ReloadTree rebuilds the menu from the stored array,
' ClearTree empties it, and GetMenuItem reads one template by its index. DisposeTemplates disposes
' the templates and then the control itself, so it should be the last call.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Public Class TemplateEditor
    Dim templates() As ResourceTree = Nothing

    Public Sub New(ByVal TTemplates() As ResourceTree, Optional ByVal KeepBackground As Boolean = True, Optional ByVal FillParent As Boolean = False, Optional ByVal MenuBackground As System.Drawing.Image = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        templates = TTemplates
        ' When KeepBackground is False the image is removed and MenuBackground is ignored, so a
        ' supplied image is used only when KeepBackground is True.
        If Not KeepBackground Then
            MenuTree.BackgroundStyle.BackgroundImage = Nothing
        ElseIf MenuBackground IsNot Nothing Then
            SetMenuBackground(MenuBackground)
        End If
        If FillParent = True Then
            Me.Dock = DockStyle.Fill
        End If
        ' The menu is black; its tiles rest on white so their black text shows.
        For Each tile As ResourceTree In TTemplates
            tile.NormalColor = Color.White
        Next
        LoadTree(TTemplates)
    End Sub

    Public Sub SetMenuBackground(ByVal MenuBackground As System.Drawing.Image)
        MenuTree.BackgroundStyle.BackgroundImage = MenuBackground
    End Sub

    Public Sub LoadTree(ByVal TTemplates() As ResourceTree)
        MenuTree.Nodes.Clear()
        ' Nodes are added only after the loop, and exceptions are swallowed, so a failure while
        ' building leaves the tree empty.
        Try
            If TTemplates IsNot Nothing Then
                Dim ExportedTrees As New List(Of Node)
                For Each ThisTemplate As ResourceTree In TTemplates
                    ExportedTrees.Add(ThisTemplate.GetMyTree(False))
                    Application.DoEvents()
                Next
                ' DoEvents lets other events run during the loop, so the tree is cleared again
                ' before the new nodes are added.
                MenuTree.Nodes.Clear()
                MenuTree.Nodes.AddRange(ExportedTrees.ToArray())
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ClearTree()
        Try
            MenuTree.Nodes.Clear()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ReloadTree()
        Try
            LoadTree(templates)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ID is a zero-based index into the stored array. An index out of range, or a call after
    ''' disposal, returns Nothing.
    ''' </summary>
    Public Function GetMenuItem(ByVal ID As Integer) As LabelX
        Try
            templates(ID).ChangeBackColor(True)
            Return templates(ID).getMenuItem()
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' The names the menus call these by: ProcessProject is LoadTree, DeployPackage is ClearTree,
    ''' CloneTreeNode is ReloadTree and ReduceImage is DisposeTemplates.
    ''' </summary>
    Public Sub ProcessProject(ByVal TTemplates() As ResourceTree)
        LoadTree(TTemplates)
    End Sub

    Public Sub DeployPackage()
        ClearTree()
    End Sub

    Public Sub CloneTreeNode()
        ReloadTree()
    End Sub

    Public Sub ReduceImage()
        DisposeTemplates()
    End Sub

    Public Sub DisposeTemplates()
        If templates IsNot Nothing Then
            If templates.Count > 0 Then
                For i As Integer = 0 To templates.Count - 1
                    Try
                        templates(i).Dispose()
                    Catch ex As Exception
                    End Try

                Next
            End If
        End If
        ' After this, GetMenuItem returns Nothing.
        templates = Nothing
        Me.Dispose()
    End Sub
End Class
