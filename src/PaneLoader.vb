Imports DevComponents.AdvTree

Public NotInheritable Class PaneLoader

#Region "Variables"
    ''' <summary>
    ''' Created lazily by GetNode and cached, so every caller gets the same tree node, which hosts
    ''' this control.
    ''' </summary>
    Private _node As Node = Nothing
    ''' <summary>
    ''' Item hashes. Only the even indexes are read by GetProgress. Both constructors replace
    ''' Nothing with an empty array, so the loop there never sees Nothing.
    ''' </summary>
    Private _items As ULong()
    Private _itemName As String = Nothing
    Private _gameType As String = Nothing
    ''' <summary>
    ''' Typed as Object, so calls such as Save.Stats and Save.Inventory are resolved at run time by
    ''' late binding.
    ''' </summary>
    Private _emulator As Object = Nothing
    Private _ownedItems As ULong() = Nothing
    Private _context As Emulator.StreamDictionary.DriveQueue.EmulatorContext = Nothing
#End Region

#Region "Constructors"
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="saveContext"></param>
    ''' <param name="title"></param>
    ''' <param name="picture"></param>
    Public Sub New(ByVal saveContext As Emulator.StreamDictionary.DriveQueue.EmulatorContext, ByVal title As String, ByVal picture As Image)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        _gameType = "RDR2"
        ' _items is always Nothing at this point in this constructor, so both arrays start empty.
        ' The progress here comes only from _context.
        If _items Is Nothing Then
            _items = New ULong() {}
        End If
        If _ownedItems Is Nothing Then
            _ownedItems = New ULong() {}
        End If
        _context = saveContext
        _itemName = title

        PictureBox_Progress.Width = 0
        PictureBox_Item.BackgroundImage = picture

        Dim tooltipInfo As New DevComponents.DotNetBar.SuperTooltipInfo
        tooltipInfo.Color = DevComponents.DotNetBar.eTooltipColor.Lemon
        tooltipInfo.HeaderText = ItemName

        With SuperTooltip
            .SetSuperTooltip(Me, tooltipInfo)
            .SetSuperTooltip(MainPanel, tooltipInfo)
            .SetSuperTooltip(PictureBox_Item, tooltipInfo)
            .SetSuperTooltip(PictureBox_Progress, tooltipInfo)
            .SetSuperTooltip(PictureBox_ProgressBack, tooltipInfo)
        End With

        ' Progress is computed through the RDR2 branch of GetProgress. It reads the context's
        ' DeployPackage and ProcessProject values as the total and the done count.
        Call SetProgress(GetProgress())
    End Sub


    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="itemHashes"></param>
    ''' <param name="ownedHashes"></param>
    Public Sub New(ByVal itemHashes As ULong(), ByVal ownedHashes As ULong(), ByVal gameName As String, ByVal title As String, ByVal picture As Image, ByVal saveEmulator As Emulator)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        _items = itemHashes
        _ownedItems = ownedHashes
        If _items Is Nothing Then
            _items = New ULong() {}
        End If
        If _ownedItems Is Nothing Then
            _ownedItems = New ULong() {}
        End If
        _gameType = gameName
        _itemName = title
        _emulator = saveEmulator

        PictureBox_Progress.Width = 0
        PictureBox_Item.BackgroundImage = picture

        Dim tooltipInfo As New DevComponents.DotNetBar.SuperTooltipInfo
        tooltipInfo.Color = DevComponents.DotNetBar.eTooltipColor.Lemon
        tooltipInfo.HeaderText = title
        With SuperTooltip
            .SetSuperTooltip(Me, tooltipInfo)
            .SetSuperTooltip(MainPanel, tooltipInfo)
            .SetSuperTooltip(PictureBox_Item, tooltipInfo)
            .SetSuperTooltip(PictureBox_Progress, tooltipInfo)
            .SetSuperTooltip(PictureBox_ProgressBack, tooltipInfo)
        End With

        ' This constructor never sets _context, so an RDR2 progress computed here would be all
        ' zeros. The bar is hidden instead.
        If gameName = "RDR2" Then
            PictureBox_Progress.Visible = False
            PictureBox_ProgressBack.Visible = False
        Else
            Call SetProgress(GetProgress())
        End If
    End Sub
#End Region

    Public Function GetNode() As DevComponents.AdvTree.Node
        ' Built on the first call only. Later calls return the cached node, so the control is
        ' never hosted by two nodes.
        If _node Is Nothing Then
            _node = New Node
            _node.HostedControl = Me
        End If
        Return _node
    End Function


    ''' <summary>
    ''' Every click on a part of the pane, the mouse leaving the pane and the Load event all select
    ''' the node without focusing the tree.
    ''' </summary>
    Private Sub PictureBox_Item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox_Item.Click
        Call SelectNode(False)
    End Sub

    Private Sub PictureBox_Progress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox_Progress.Click
        Call SelectNode(False)
    End Sub

    Private Sub MainPanel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainPanel.MouseLeave
        Call SelectNode(False)
    End Sub

    Private Sub PictureBox_ProgressBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox_ProgressBack.Click
        Call SelectNode(False)
    End Sub

    Private Sub PaneLoader_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SelectNode(False)
    End Sub

    Public Sub SelectNode(Optional ByVal focusTree As Boolean = True)
        Try
            ' Does nothing until GetNode has been called and the node has been added to a tree.
            ' Any exception during selection is swallowed.
            If Not _node Is Nothing Then
                If Not _node.TreeControl Is Nothing Then
                    _node.TreeControl.SelectNode(_node, eTreeAction.Code)
                    If focusTree = True Then
                        Dim hasFocus As Boolean = _node.TreeControl.Focus()
                        Dim gotFocus As Boolean = _node.TreeControl.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' Raised whether or not a node was selected, so listeners hear about every click.
        RaiseEvent ItemSelected(Me)
    End Sub
    Public Event ItemSelected(ByVal Selected_Item As PaneLoader)

    Public ReadOnly Property Context As Emulator.StreamDictionary.DriveQueue.EmulatorContext
        Get
            Return _context
        End Get
    End Property

    Public ReadOnly Property Items As ULong()
        Get
            Return _items
        End Get
    End Property

    Public ReadOnly Property ItemName As String
        Get
            Return _itemName
        End Get
    End Property

    Public ReadOnly Property GameType As String
        Get
            Return _gameType
        End Get
    End Property

    Public ReadOnly Property ItemImage As System.Drawing.Image
        Get
            Return PictureBox_Item.BackgroundImage
        End Get
    End Property

    Public ReadOnly Property ProgressWidth As Integer
        Get
            Return PictureBox_Progress.Width
        End Get
    End Property

    Public Function GetProgress() As Integer()
        ' Holds three elements, and index 0 is unused. Index 1 is the total and index 2 is the
        ' count reached, which is the order SetProgress(values) expects.
        Dim progress(2) As Integer
        If GameType = "DR2" Then
            progress(1) = 1

            ' For DR2, the item's own stat counts as one entry in the total. It counts as done
            ' when that stat is set.
            If _emulator.Save.Stats.IsSet(_emulator.Save.Stats.GetIndex(ItemName)) Then progress(2) = 1

        ElseIf GameType = "RDR" Then
            If Not ItemName.ToUpper.Contains("") Then
                progress(1) = 1
            End If

        ElseIf GameType = "RDR2" Then
            If Not _context Is Nothing Then
                ' For RDR2, both numbers come from the context. They stay 0 when there is none.
                progress(1) = _context.DeployPackage()
                progress(2) = _context.ProcessProject()
            End If
        End If

        If GameType <> "RDR2" Then
            ' Walks the even indexes only. With 5 hashes, the limit is 3, so indexes 0 and 2 are
            ' visited and the last one is skipped. With 0 or 1 hashes, the loop does not run.
            For index As Integer = 0 To _items.Count - 2 Step 2
                If _ownedItems.Contains(_items(index)) Then
                    ' An owned hash adds to the total. It counts as done only when the inventory
                    ' holds more than one of it.
                    progress(1) += 1

                    If _emulator.Save.Inventory.ContainsKey(_items(index)) Then
                        If _emulator.Save.Inventory(_items(index)).GetAmount() > 1 Then progress(2) += 1
                    End If
                End If
                ' Pending window messages are processed on each step, so the UI keeps responding
                ' while the list is walked.
                Application.DoEvents()
            Next
            If GameType = "RDR" Then
                If Not ItemName.ToUpper.Contains("") Then
                    If Me.GetItemValue() > 0 Then progress(2) += 1
                End If
            End If
        End If
        Return progress
    End Function
    ''' <summary>
    ''' Returns the stat value for ItemName, or 0 when the value is zero or the lookup throws.
    ''' </summary>
    Private Function GetItemValue() As UInteger
        Dim value As UInteger
        Try
            value = _emulator.Save.Stats.GetValue(ItemName)
            If value <> 0 Then
                Return value
            End If
        Catch ex As Exception
            Dim Fx As Exception = ex
        End Try
        Return 0
    End Function

    Public Sub SetProgress(ByVal Num As Integer, ByVal Count As Integer)
        Try
            ' The bar width is proportional, computed as MaximumSize.Width / Count * Num. With a
            ' maximum of 100, Count 4 and Num 1, the width is 25. When Count is 0, the division
            ' gives Infinity or NaN, CInt throws, and the width stays unchanged.
            PictureBox_Progress.Width = CInt((PictureBox_Progress.MaximumSize.Width / Count) * Num)
        Catch ex As Exception
            Dim Fx As Exception = ex
        End Try
    End Sub
    Public Sub SetProgress(ByVal values As Integer())
        ' Index 2 is the done count and index 1 is the total, matching the array built by
        ' GetProgress.
        Call SetProgress(values(2), values(1))
    End Sub

    ' The names IconContext uses for the members above.
    Public Function ProcessProject() As String
        Return ItemName
    End Function

    Public Sub ProcessProject(ByVal focusTree As Boolean)
        SelectNode(focusTree)
    End Sub

    ''' <summary>
    ''' Another name for GetNode, so it returns the same cached node.
    ''' </summary>
    Public Function cka() As DevComponents.AdvTree.Node
        Return GetNode()
    End Function

    Public Sub ClearPane()
        ' Clearing the fields drops the references held by the pane. Any later GetProgress call
        ' would fail on the missing arrays.
        _context = Nothing
        _items = Nothing
        _itemName = Nothing
        _gameType = Nothing
        _emulator = Nothing
        _ownedItems = Nothing

        PictureBox_Item.BackgroundImage = Nothing

        ' When no node was ever created, _node is Nothing. The resulting exception is swallowed
        ' and disposal still happens.
        Try
            _node.Remove()
        Catch ex As Exception
        End Try
        Me.Dispose()
    End Sub

End Class
