''' <summary>
''' A selectable tile with an optional picture and caption that, when clicked, writes its id into
''' the emulator's save state and shows a "selected" overlay. The constructor stores the kind, ids
''' and optional id/value arrays, makes a 200x200 thumbnail, then calls RefreshSelection to match
''' the overlay to the current save entries. Every click handler routes to SelectItem, which
''' branches on kind: Outfit, Horse and Weapon write bookmark entries 0, 1 and 2; Hairstyle writes
''' the emulator's hairstyle; Preset writes entries 3 to 5; Group replaces a tree's nodes with the
''' collected child nodes. Group tiles need SetTree and AddNodes before selection does anything, and
''' SelectItem raises Selected at the end.
''' </summary>
Public NotInheritable Class AspectLayout
    Public Enum LayoutKind
        Group
        Outfit
        Hairstyle
        Horse
        Weapon
        Preset
    End Enum

    Private emu As Emulator

    Private itemKind As LayoutKind

    Private itemId As Integer

    Private altItemId As Integer

    Private extraIds As Integer()

    Private extraValues As Integer()

    Private selectedImage As Image

    Public Event Selected(Item As AspectLayout)

    Private treeNode As DevComponents.AdvTree.Node

    Private childNodes As List(Of DevComponents.AdvTree.Node)

    Private targetTree As DevComponents.AdvTree.AdvTree

    Private linkedLayoutValue As AspectLayout

    Private thumbnailImage As Image

    Public Sub New(sourceEmulator As Emulator, picture As Image, caption As String, itemType As LayoutKind, id As Integer, altId As Integer, Optional ids As Integer() = Nothing, Optional values As Integer() = Nothing)
        MyBase.New()

        ' Fields get their defaults before InitializeComponent; childNodes starts as an empty list
        ' so AddNodes and the Group branch never meet Nothing.
        emu = Nothing
        itemKind = LayoutKind.Group
        itemId = 0
        altItemId = 0
        extraIds = Nothing
        extraValues = Nothing
        selectedImage = Nothing
        treeNode = Nothing
        childNodes = New List(Of DevComponents.AdvTree.Node)
        targetTree = Nothing
        linkedLayoutValue = Nothing
        thumbnailImage = Nothing
        InitializeComponent()
        Label_Name.Font = ServerToken.GetFont(9.0F)
        Me.emu = sourceEmulator
        Me.itemKind = itemType
        Me.itemId = id
        Me.altItemId = altId
        Me.extraIds = ids
        Me.extraValues = values
        ' Without a picture, the label fills the whole control and thumbnailImage stays Nothing,
        ' so Thumbnail and Image both return Nothing.
        If picture Is Nothing Then
            PictureBox_Image.Visible = False
            Label_Name.Location = New Point(0, 0)
            Label_Name.Size = New Size(Me.Width - 0, Me.Height - 1)
        Else
            PictureBox_Image.BackgroundImage = picture
            ' This resized copy is what Thumbnail and Image return; the full picture is only the
            ' box background.
            Me.thumbnailImage = ServerToken.ResizeImage(picture, New Size(200, 200), True)
        End If
        Label_Name.Text = caption
        Me.selectedImage = ServerToken.OpenResource(ServerToken.ResourcePath("Images")).GetImage(ServerToken.ResourcePath("Selected")).GetImage(New Size, 1752)
        PictureBox_Selected.BackgroundImage = Nothing
        ' The pomade switch starts hidden; RefreshSelection shows it only for a Hairstyle tile
        ' whose alternate id is not 0.
        SwitchButton_Pomade.Visible = False
        Call Me.RefreshSelection()
    End Sub

    Public ReadOnly Property Thumbnail As Image
        Get
            Return thumbnailImage
        End Get
    End Property

    Public ReadOnly Property Kind As LayoutKind
        Get
            Return Me.itemKind
        End Get
    End Property

    Public ReadOnly Property LinkedLayout As AspectLayout
        Get
            Return Me.linkedLayoutValue
        End Get
    End Property

    Public Sub SetLinkedLayout(layout As AspectLayout)
        linkedLayoutValue = layout
    End Sub

    Public Sub SetTree(tree As DevComponents.AdvTree.AdvTree)
        targetTree = tree
    End Sub

    Public Sub AddNodes(nodes As DevComponents.AdvTree.Node())
        childNodes.AddRange(nodes)
    End Sub

    ''' <summary>
    ''' The node is created on the first call and cached, so later calls return the same node; its
    ''' Tag points back to this tile.
    ''' </summary>
    Public Function GetNode() As DevComponents.AdvTree.Node
        If treeNode IsNot Nothing Then
            Return treeNode
        End If
        treeNode = New DevComponents.AdvTree.Node()
        treeNode.HostedControl = Me
        treeNode.Tag = Me
        Return treeNode
    End Function

    Public Sub RefreshSelection()
        ' Entries are read by position: 0 outfit, 1 horse, 2 weapon. Too few entries makes the
        ' matching branch throw an index error.
        Dim bookmarks As Emulator.PartitionConverter.PackageTable.BookmarkOptions() = Me.emu.SaveGame.bss.Entries.ToArray()
        If Me.itemKind = LayoutKind.Outfit Then
            If bookmarks(0).Id = Me.itemId Then
                PictureBox_Selected.BackgroundImage = selectedImage
            Else
                Call Me.ClearSelection()
            End If
        ElseIf Me.itemKind = LayoutKind.Hairstyle Then
            ' An alternate id of 0 means no pomade variant. Nothing here hides the switch again
            ' once it is shown.
            If Me.altItemId <> 0 Then
                SwitchButton_Pomade.Visible = True
            End If
            ' Example: itemId 12, altItemId 13, emulator hairstyle 13 gives the overlay with the
            ' switch on; hairstyle 12 gives the overlay with the switch off.
            If Me.emu.Hairstyle = Me.itemId Then
                PictureBox_Selected.BackgroundImage = selectedImage
                SwitchButton_Pomade.Value = False
            ElseIf Me.emu.Hairstyle = Me.altItemId Then
                PictureBox_Selected.BackgroundImage = selectedImage
                SwitchButton_Pomade.Value = True
            Else
                Call Me.ClearSelection()
            End If
        ElseIf Me.itemKind = LayoutKind.Horse Then
            If bookmarks(1).Id = Me.itemId Then
                PictureBox_Selected.BackgroundImage = selectedImage
            Else
                Call Me.ClearSelection()
            End If
        ElseIf Me.itemKind = LayoutKind.Weapon Then
            If bookmarks(2).Id = Me.itemId Then
                PictureBox_Selected.BackgroundImage = selectedImage
            Else
                Call Me.ClearSelection()
            End If
        End If
    End Sub

    Public Sub SelectItem()
        Dim bookmarks As Emulator.PartitionConverter.PackageTable.BookmarkOptions() = Me.emu.SaveGame.bss.Entries.ToArray()
        ' Group tiles clear their own overlay, Preset tiles leave it as it is, and every other
        ' kind shows it.
        If Me.itemKind = LayoutKind.Group Then
            PictureBox_Selected.BackgroundImage = Nothing
        ElseIf Me.itemKind <> LayoutKind.Preset Then
            PictureBox_Selected.BackgroundImage = selectedImage
        End If
        '设置新书签！
        If Me.itemKind = LayoutKind.Outfit Then
            bookmarks(0).Id = Me.itemId
        ElseIf Me.itemKind = LayoutKind.Hairstyle Then
            ' Example: itemId 12, altItemId 13, switch on writes 13; with altItemId 0 the switch
            ' is ignored and 12 is written.
            If Me.altItemId = 0 Then
                Me.emu.Hairstyle = Me.itemId
            Else
                If SwitchButton_Pomade.Value Then
                    Me.emu.Hairstyle = Me.altItemId
                Else
                    Me.emu.Hairstyle = Me.itemId
                End If
            End If
        ElseIf Me.itemKind = LayoutKind.Horse Then
            bookmarks(1).Id = Me.itemId
        ElseIf Me.itemKind = LayoutKind.Weapon Then
            bookmarks(2).Id = Me.itemId
        ElseIf Me.itemKind = LayoutKind.Preset Then
            ' A Preset writes only when extraIds has exactly 6 items and extraValues exactly 3.
            ' Only the first three ids are used; otherwise nothing is written, but Selected is
            ' still raised.
            If Me.extraIds IsNot Nothing Then
                If Enumerable.Count(Of Integer)(Me.extraIds) = 6 Then
                    If Me.extraValues IsNot Nothing Then
                        If Enumerable.Count(Of Integer)(Me.extraValues) = 3 Then
                            bookmarks(3).Id = Me.extraIds(0)
                            bookmarks(3).Value = Me.extraValues(0)
                            bookmarks(4).Id = Me.extraIds(1)
                            bookmarks(4).Value = Me.extraValues(1)
                            bookmarks(5).Id = Me.extraIds(2)
                            bookmarks(5).Value = Me.extraValues(2)
                        End If
                    End If
                End If
            End If
        ElseIf Me.itemKind = LayoutKind.Group Then
            ' Both SetTree and a non-empty AddNodes are needed. The tree's Tag gets the linked
            ' layout, which is Nothing unless SetLinkedLayout was called.
            If Me.targetTree IsNot Nothing Then
                If Me.childNodes.Count > 0 Then
                    Me.targetTree.Tag = Me.linkedLayoutValue
                    Me.targetTree.Nodes.Clear()
                    Me.targetTree.Refresh()
                    Me.targetTree.Nodes.AddRange(Me.childNodes.ToArray())
                    Me.targetTree.Refresh()
                    ServerToken.UpdateView()
                End If
            End If
        End If
        ' Raised for every kind, even when no branch wrote anything.
        RaiseEvent Selected(Me)
    End Sub

    ''' <summary>
    ''' Only the overlay is cleared; the save state is left unchanged.
    ''' </summary>
    Public Sub ClearSelection()
        PictureBox_Selected.BackgroundImage = Nothing
    End Sub

    Private Sub PictureBox_Image_Click(sender As Object, e As EventArgs) Handles PictureBox_Image.Click
        Me.SelectItem()
    End Sub

    Private Sub Label_Name_Click(sender As Object, e As EventArgs) Handles Label_Name.Click
        Me.SelectItem()
    End Sub

    Private Sub AspectLayout_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.SelectItem()
    End Sub

    Private Sub PictureBox_Selected_Click(sender As Object, e As EventArgs) Handles PictureBox_Selected.Click
        Me.SelectItem()
    End Sub

    ''' <summary>
    ''' A toggle can raise both Click and ValueChanged, so SelectItem may run twice for one user
    ''' action.
    ''' </summary>
    Private Sub SwitchButton_Pomade_Click(sender As Object, e As EventArgs) Handles SwitchButton_Pomade.Click
        Me.SelectItem()
    End Sub

    Private Sub SwitchButton_Pomade_ValueChanged(sender As Object, e As EventArgs) Handles SwitchButton_Pomade.ValueChanged
        Me.SelectItem()
    End Sub

    ''' <summary>
    ''' Group is 0, so the first two members are both 0 and the rest run from 6 to 14. The values 1
    ''' to 5 (Outfit to Preset) have no name here.
    ''' </summary>
    Public Enum BuilderManager
        CollectionsControlList = LayoutKind.Group
        ActorsControlList = LayoutKind.Group
        TrophiesControlList = 6
        PlacesControlList
        FireworksControlList
        WeaponsControlList
        FakeBuildControlList
        LockedControlList
        ItemsControlList
        CamerasControlList
        ZonesControlList
    End Enum

    Private parentLayout As AspectLayout

    Public Sub SetParent(layout As AspectLayout)
        parentLayout = layout
    End Sub

    ''' <summary>
    ''' Shadows hides the inherited Control.Parent. This property returns the layout given to
    ''' SetParent, not the containing control.
    ''' </summary>
    Public Shadows ReadOnly Property Parent As AspectLayout
        Get
            Return parentLayout
        End Get
    End Property

    Public ReadOnly Property Type As BuilderManager
        Get
            ' A direct numeric cast: Group gives 0, which matches both CollectionsControlList and
            ' ActorsControlList, and Hairstyle gives an unnamed 2.
            Return CType(itemKind, BuilderManager)
        End Get
    End Property

    Public ReadOnly Property Image As Image
        Get
            Return thumbnailImage
        End Get
    End Property

    Public ReadOnly Property Label As DevComponents.DotNetBar.LabelX
        Get
            Return Label_Name
        End Get
    End Property

    ''' <summary>
    ''' Re-reads the save state to refresh the overlay and switch; it writes nothing.
    ''' </summary>
    Public Sub UpdateValue()
        RefreshSelection()
    End Sub

    ''' <summary>
    ''' Runs the same path as a click, including the save write and the Selected event.
    ''' </summary>
    Public Sub Open()
        SelectItem()
    End Sub
End Class
