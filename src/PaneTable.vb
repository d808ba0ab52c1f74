' A designer-built control that shows a named entry with an ownership picture and owns one lazily
' created tree node that points back to it. The fields lastImage and propStore hold the owned
' image and the ownership flag, which the constructor, ToggleOwnedImage, the picture click handler
' and SetItem all read and change. SetItem reads mNode, so GetNode must run first, and it expects
' the node's Tag to hold an Item by then.
Imports RDR2

Public NotInheritable Class PaneTable
    ''' <summary>
    ''' Picture shown while owned. Each switch back to owned restores it, and SetItem replaces it
    ''' with a resource image.
    ''' </summary>
    Dim lastImage As Image = My.Resources.ui_table_tile_classic
    Dim pane As UInteger = 0
    Dim propStore As Boolean = False
    Dim mNode As DevComponents.AdvTree.Node = Nothing
    Dim tableNumber As UInteger = 0
    ''' <summary>
    ''' Pane index to store as
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property tableNo As UInteger
        Get
            Return tableNumber
        End Get
    End Property

    ''' <summary>
    ''' The node is built on the first call and the same instance is returned on every later call,
    ''' with drag-drop on and its Tag set to this control.
    ''' </summary>
    Public Function GetNode() As DevComponents.AdvTree.Node
        If mNode Is Nothing Then
            mNode = New DevComponents.AdvTree.Node
            mNode.DragDropEnabled = True
            mNode.Tag = Me
            Return mNode
        Else
            Return mNode
        End If
    End Function

    Public ReadOnly Property PaneIndex As UInteger
        Get
            Return pane
        End Get
    End Property

    Public ReadOnly Property IsOwned As Boolean
        Get
            Return propStore
        End Get
    End Property

    ''' <summary>
    ''' lineDisposed becomes the label's font size, and parentQuery is exposed through tableNo. The
    ''' given image goes on the ownership picture only when propStoreAvailable is True; otherwise
    ''' the designer's background stays.
    ''' </summary>
    Sub New(ByVal image As Image, ByVal pane As UInteger, ByVal firstOutput As String, ByVal propStoreAvailable As Boolean, Optional ByVal wrapperMap As String = Nothing, Optional ByVal lineDisposed As Single = 18, Optional ByVal parentQuery As UInteger = 0)
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.lastImage = image
        Me.pane = pane
        Me.propStore = propStoreAvailable
        Me.tableNumber = parentQuery
        Label_Name.Font = New Font(Label_Name.Font.FontFamily, lineDisposed)
        Label_Name.Text = firstOutput
        If propStoreAvailable Then
            PictureBox_Owned.BackgroundImage = image
        End If
        ' Tooltips are attached only when wrapperMap is given. The same lemon tip covers the
        ' control, PictureBox1 and the label, and a separate gray tip covers the ownership
        ' picture.
        If Not IsNothing(wrapperMap) Then
            Dim wrapProtocol As New DevComponents.DotNetBar.SuperTooltipInfo
            wrapProtocol.BodyColor = DevComponents.DotNetBar.eTooltipColor.Lemon
            wrapProtocol.Body = wrapperMap
            SuperTooltip.SetSuperTooltip(Me, wrapProtocol)
            SuperTooltip.SetSuperTooltip(PictureBox1, wrapProtocol)
            SuperTooltip.SetSuperTooltip(Label_Name, wrapProtocol)
            wrapProtocol = New DevComponents.DotNetBar.SuperTooltipInfo
            wrapProtocol.BodyColor = DevComponents.DotNetBar.eTooltipColor.Gray
            wrapProtocol.Body = PMCpp.IDS_MENUITEM_ENTER_FRIEND_CODE
            SuperTooltip.SetSuperTooltip(PictureBox_Owned, wrapProtocol)
        End If

    End Sub
    ''' <summary>
    ''' Toggle between actual and overriden image
    ''' </summary>
    ''' <param name="changeOwned"></param>
    Public Sub ToggleOwnedImage(ByVal changeOwned As Boolean)
        ' Sets the state outright, unlike the click handler, which flips it.
        If changeOwned Then
            propStore = True
            PictureBox_Owned.BackgroundImage = lastImage
        Else
            propStore = False
            PictureBox_Owned.BackgroundImage = My.Resources.buttons_new_not_owned
        End If
    End Sub

    Private Sub PictureBox_Owned_Click(sender As Object, e As EventArgs) Handles PictureBox_Owned.Click
        ' Flips ownership: an owned entry becomes not-owned and shows the not-owned button, and a
        ' second click restores lastImage.
        If propStore Then
            propStore = False
            PictureBox_Owned.BackgroundImage = My.Resources.buttons_new_not_owned
        Else
            propStore = True
            PictureBox_Owned.BackgroundImage = lastImage
        End If
    End Sub

    Public Sub SetItem()
        ' Each of these two assignments catches its own failure, shows and logs it, calls
        ' PromoteSE.MayThrowException, and then continues.
        Try
            Label_Name.Text = CType(mNode.Tag, Item).name
        Catch ex As Exception
            ErorrPrompt.ShowAndLogError(ex)
            PromoteSE.MayThrowException()
        End Try
        Try
            mNode.Text = CType(mNode.Tag, Item).name
        Catch ex As Exception
            ErorrPrompt.ShowAndLogError(ex)
            PromoteSE.MayThrowException()
        End Try
        ' image_id is looked up as a resource name. ResourceManager.GetObject returns Nothing when
        ' no resource has that name.
        lastImage = My.Resources.ResourceManager.GetObject(CType(mNode.Tag, Item).image_id)
        If CType(mNode.Tag, Item).own_by_default Then PictureBox_Owned.BackgroundImage = lastImage Else PictureBox_Owned.BackgroundImage = My.Resources.buttons_new_not_owned
        pane = CType(mNode.Tag, Item).pane_index
        propStore = CType(mNode.Tag, Item).own_by_default
        PaneSerializer.MoveToId(Me, mNode)
    End Sub
End Class
