' Shows one store item as a tile with a picture, a count label and increase and decrease buttons,
' and keeps that count between zero and Maximum. The tile can be hosted inside an AdvTree node
' obtained from GetNode, and after AttachTree the node's check box follows the count: a nonzero
' count checks it, zero unchecks it, and checking an empty item fills in a starting count. Clicks
' step the count by one, while holding a button starts a timer that repeats the step faster the
' longer it is held. ClearItem detaches the tile from the tree and disposes it.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar

Public NotInheritable Class StoreType
    ''' <summary>
    ''' countValue is stored without being clamped, so a value above maximumValue shows with the
    ''' increase button hidden. UpdateDisplay runs here before any tree is attached, so it changes
    ''' no check box.
    ''' </summary>
    Sub New(ByVal idValue As UInteger, ByVal nameText As String, ByVal countValue As UInteger,
            ByVal itemImage As Image, ByVal isAvailable As Boolean, ByVal maximumValue As UInteger)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me._id = idValue
        Me._itemName = nameText
        Me._count = countValue
        Me._maximum = maximumValue
        Me._available = isAvailable
        Me.MainPanel.Style.BackgroundImage = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage("")).GetImage(New Size(), 0)
        Me.Label_Increase.Image = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage("")).GetImage(New Size(), 0)
        Me.Label_Decrease.Image = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage("")).GetImage(New Size(), 0)
        Me.Label_Count.Font = ServerToken.GetFont(29.0F)
        ' The same tooltip is set on the tile, its panel and its picture, so hovering over any of
        ' them shows the item name. An empty or null name gives no tooltip at all.
        If Not String.IsNullOrEmpty(Me.ItemName) Then
            Dim tooltipInfo As SuperTooltipInfo = New DevComponents.DotNetBar.SuperTooltipInfo()
            tooltipInfo.Color = eTooltipColor.Default
            tooltipInfo.HeaderText = Me.ItemName
            Me.SuperTooltip.SetSuperTooltip(Me, tooltipInfo)
            Me.SuperTooltip.SetSuperTooltip(Me.MainPanel, tooltipInfo)
            Me.SuperTooltip.SetSuperTooltip(Me.PictureBox, tooltipInfo)
        End If

        Me.UpdateDisplay()
        Me.PictureBox.Image = itemImage

    End Sub
    ''' <summary>
    ''' Count and Available keep their field defaults of 0 and True, so the tile starts with the
    ''' decrease button hidden.
    ''' </summary>
    Sub New(idValue As UInteger, nameText As String, maximumValue As UInteger, ByVal itemImage As Image)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me._id = idValue
        Me._itemName = nameText
        Me._maximum = maximumValue
        Me.MainPanel.Style.BackgroundImage = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage("")).GetImage(New Size(), 0)
        Me.Label_Increase.Image = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage("")).GetImage(New Size(), 0)
        Me.Label_Decrease.Image = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage("")).GetImage(New Size(), 0)
        Me.Label_Count.Font = ServerToken.GetFont(29.0F)
        If Not String.IsNullOrEmpty(Me.ItemName) Then
            Dim tooltipInfo As SuperTooltipInfo = New DevComponents.DotNetBar.SuperTooltipInfo()
            tooltipInfo.Color = eTooltipColor.Default
            tooltipInfo.HeaderText = Me.ItemName
            Me.SuperTooltip.SetSuperTooltip(Me, tooltipInfo)
            Me.SuperTooltip.SetSuperTooltip(Me.MainPanel, tooltipInfo)
            Me.SuperTooltip.SetSuperTooltip(Me.PictureBox, tooltipInfo)
        End If
        Me.UpdateDisplay()
        Me.PictureBox.Image = itemImage

    End Sub

    Public Event ItemSelected(ByVal Selected_Item As StoreType)

''' <summary>
''' The field defaults here match the values ClearItem restores.
''' </summary>
Private _id As UInteger = 1000

Public ReadOnly Property ID As UInteger
    Get
        Return Me._id
    End Get
End Property

Private _itemName As String = "Set Value"
Public ReadOnly Property ItemName As String
    Get
        Return Me._itemName
    End Get
End Property

''' <summary>
''' The handlers in this class keep Count from going below zero or, when stepping up, above Maximum.
''' </summary>
Private _count As UInteger = 0
Public ReadOnly Property Count As UInteger
    Get
        Return Me._count
    End Get
End Property

Private _maximum As UInteger = 9999
Public ReadOnly Property Maximum As UInteger
    Get
        Return Me._maximum
    End Get
End Property

Private _available As Boolean = True
Public ReadOnly Property Available As Boolean
    Get
        Return Me._available
    End Get
End Property

Private _node As DevComponents.AdvTree.Node = Nothing
''' <summary>
''' Set by AttachTree and read before each change to the node's check box, so an unattached tile
''' never touches it.
''' </summary>
Private _treeAttached As Boolean = False
Private _tree As AdvTree = Nothing
''' <summary>
''' Counts the repeats during one hold of a button. It sets the timer speed and is reset to zero on
''' release.
''' </summary>
Private _increaseTicks As Integer = 0
Private _decreaseTicks As Integer = 0

''' <summary>
''' Selects the node without passing false for focus, so loading a tile does not take focus away
''' from where it is.
''' </summary>
Private Sub StoreType_Load(sender As Object, e As EventArgs) Handles Me.Load
    Me.SelectNode(False)
End Sub

Private Sub PictureBox_Click(sender As Object, e As EventArgs) Handles PictureBox.Click
    Me.SelectNode(True)
End Sub

Private Sub MainPanel_Click(sender As Object, e As EventArgs) Handles MainPanel.Click
    Me.SelectNode(True)
End Sub

Private Sub Label_Count_Click(sender As Object, e As EventArgs) Handles Label_Count.Click
    Me.SelectNode(True)
End Sub

Private Sub Label_Increase_Click(sender As Object, e As EventArgs) Handles Label_Increase.Click
    Me.SelectNode(True)
    ' The node is checked below even when the count is already at Maximum and does not change.
    If Me.Count + 1 <= Me.Maximum Then
        Me._count += 1
    End If
    If Me._treeAttached Then
        Try
            Me._node.Checked = True
        Catch ex As Exception
        End Try
    End If
    Me.UpdateDisplay()
End Sub

Private Sub Label_Decrease_Click(sender As Object, e As EventArgs) Handles Label_Decrease.Click
    Me.SelectNode(True)
    ' Reaching zero here leaves the unchecking of the node to UpdateDisplay.
    If Me.Count >= 1 Then
        Me._count -= 1
    End If
    Me.UpdateDisplay()
End Sub

''' <summary>
''' This is the single place that syncs the label, button visibility and the zero-count uncheck.
''' Every change to the count calls it afterwards.
''' </summary>
Private Sub UpdateDisplay()
    Me.Label_Count.Text = CStr(Me.Count)
    If Me.Count = 0 Then
        Me.Label_Decrease.Visible = False
        If Me._treeAttached Then
            Try
                Me._node.Checked = False
            Catch ex As Exception
            End Try
        End If
    Else
        Me.Label_Decrease.Visible = True
    End If
    ' The test uses >=, so a count above Maximum from the first constructor also hides the
    ' increase button.
    If Me.Count >= Me.Maximum Then
        Me.Label_Increase.Visible = False
    Else
        Me.Label_Increase.Visible = True
    End If
End Sub

Public Sub SetToMaximum()
    Me._count = Me.Maximum
    ' With Maximum 0 the count stays 0, the node is not checked, and UpdateDisplay unchecks it.
    If Me._treeAttached AndAlso Me.Count > 0 Then
        Try
            Me._node.Checked = True
        Catch ex As Exception
        End Try
    End If
    Me.UpdateDisplay()
End Sub

Public Sub SelectNode(Optional ByVal focusTree As Boolean = True)
    Try
        If Me._node IsNot Nothing Then
            If Me._node.TreeControl IsNot Nothing Then
                ' eTreeAction.Code marks the selection as made by code rather than by the user.
                ' Any exception from the tree is ignored.
                Me._node.TreeControl.SelectNode(Me._node, eTreeAction.Code)
                If focusTree Then
                    Me._node.TreeControl.Focus()
                    Me._node.TreeControl.Focus()
                End If
            End If
        End If
    Catch ex As Exception
    End Try
End Sub

''' <summary>
''' The node is created only on the first call, so showCheckBox has effect only then. Tag and
''' HostedControl both point back to this tile, which places it inside the node.
''' </summary>
Public Function GetNode(Optional showCheckBox As Boolean = False) As DevComponents.AdvTree.Node
    If Me._node IsNot Nothing Then
        Return Me._node
    Else
        Me._node = New Node()
        Me._node.CheckBoxVisible = showCheckBox
        Me._node.Tag = Me
        Me._node.HostedControl = Me
        Return Me._node
    End If
End Function

''' <summary>
''' Each call moves the BeforeCheck handler to the given tree. The handler only reacts to cells whose parent is
''' this tile's node.
''' </summary>
Public Sub AttachTree(ByVal tree As AdvTree)
    ' Passing Nothing is ignored and keeps any earlier tree. The earlier tree's handler is removed
    ' before the new one is added.
    If tree IsNot Nothing Then
        If Me._tree IsNot Nothing Then
            RemoveHandler Me._tree.BeforeCheck, New AdvTreeCellBeforeCheckEventHandler(AddressOf Tree_BeforeCheck)
        End If
        AddHandler tree.BeforeCheck, New AdvTreeCellBeforeCheckEventHandler(AddressOf Tree_BeforeCheck)
        Me._tree = tree
        Me._treeAttached = True
    End If
End Sub

''' <summary>
''' Checking the box of an empty item gives it a count of 1000 so that checked never means zero. The
''' value is capped at Maximum.
''' </summary>
Private Sub Tree_BeforeCheck(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeCellBeforeCheckEventArgs)
    If e.Cell.Parent Is Me._node Then
        If e.NewCheckState = CheckState.Checked Then
            If Me.Count = 0 Then
                ' Worked example: with Maximum 500 the count becomes 500, and with Maximum 9999 it
                ' becomes 1000. A nonzero count stops UpdateDisplay from clearing the check.
                Me._count = If(Me.Maximum < 1000UI, Me.Maximum, 1000UI)
                Me.UpdateDisplay()
            End If
        End If
    End If
End Sub

''' <summary>
''' After this call the control is disposed, so the caller must not use the tile again.
''' </summary>
Public Sub ClearItem()
    Me.PictureBox.Image = Nothing
    Me.MainPanel.Style.BackgroundImage = Nothing
    Me.Label_Increase.Image = Nothing
    Me.Label_Decrease.Image = Nothing
    Me._id = 1000
    Me._count = 0
    Me._maximum = 9999
    Me._available = True
    If Me._node IsNot Nothing Then
        Try
            Me._node.Tag = Nothing
        Catch ex As Exception
        End Try
        Try
            ' Removing the node takes the hosted tile out of the tree. Failures in the tag reset
            ' or the removal are ignored so cleanup can go on.
            Me._node.Remove()
        Catch ex As Exception
        End Try
    End If
    If Me._tree IsNot Nothing Then
        RemoveHandler Me._tree.BeforeCheck, New AdvTreeCellBeforeCheckEventHandler(AddressOf Tree_BeforeCheck)
        Me._tree = Nothing
    End If
    Me.Dispose()
End Sub

''' <summary>
''' For the second press of a double-click, this adds a step of its own.
''' </summary>
Private Sub Label_Increase_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Label_Increase.MouseDoubleClick
    Me.SelectNode(True)
    If Me.Count + 1 <= Me.Maximum Then
        Me._count += 1
    End If
    Me.UpdateDisplay()
End Sub

Private Sub Label_Decrease_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Label_Decrease.MouseDoubleClick
    Me.SelectNode(True)
    If Me.Count >= 1 Then
        Me._count -= 1
    End If
    Me.UpdateDisplay()
End Sub

''' <summary>
''' The timer keeps stepping the count until MouseUp stops it.
''' </summary>
Private Sub Label_Increase_MouseDown(sender As Object, e As MouseEventArgs) Handles Label_Increase.MouseDown
    Me.Increase_Timer.Start()
End Sub

Private Sub Label_Decrease_MouseDown(sender As Object, e As MouseEventArgs) Handles Label_Decrease.MouseDown
    Me.Decrease_Timer.Start()
End Sub

''' <summary>
''' The interval goes back to 50 and the tick count to zero, so the next hold starts slow again.
''' </summary>
Private Sub Label_Increase_MouseUp(sender As Object, e As MouseEventArgs) Handles Label_Increase.MouseUp
    Me.Increase_Timer.Stop()
    Me.Increase_Timer.Interval = 50
    Me._increaseTicks = 0
End Sub

Private Sub Label_Decrease_MouseUp(sender As Object, e As MouseEventArgs) Handles Label_Decrease.MouseUp
    Me.Decrease_Timer.Stop()
    Me.Decrease_Timer.Interval = 50
    Me._decreaseTicks = 0
End Sub

Private Sub Increase_Timer_Tick(sender As Object, e As EventArgs) Handles Increase_Timer.Tick
    ' The timer stops itself at Maximum and resets its speed, even if the button is still held
    ' down.
    If Me.Count >= Me.Maximum Then
        Me.Increase_Timer.Stop()
        Me.Increase_Timer.Interval = 50
        Me._increaseTicks = 0
        Return
    End If
    Try
        Me._node.Checked = True
    Catch ex As Exception
    End Try
    Me._count += 1
    Me._increaseTicks += 1
    ' Worked example: ticks 1 to 4 run at the starting interval, from tick 5 at 25 ms, from 20 at
    ' 10 ms, from 50 at 5 ms and from 100 at 1 ms.
    If Me._increaseTicks >= 100 Then
        Me.Increase_Timer.Interval = 1
    ElseIf Me._increaseTicks >= 50 Then
        Me.Increase_Timer.Interval = 5
    ElseIf Me._increaseTicks >= 20 Then
        Me.Increase_Timer.Interval = 10
    ElseIf Me._increaseTicks >= 5 Then
        Me.Increase_Timer.Interval = 25
    End If
    Me.UpdateDisplay()
End Sub

Private Sub Decrease_Timer_Tick(sender As Object, e As EventArgs) Handles Decrease_Timer.Tick
    ' At zero the timer only stops, and the interval and tick count are reset by MouseUp.
    If Me.Count <= 0 Then
        Me.Decrease_Timer.Stop()
        Return
    End If
    Me._count -= 1
    Me._decreaseTicks += 1
    If Me._decreaseTicks >= 100 Then
        Me.Decrease_Timer.Interval = 1
    ElseIf Me._decreaseTicks >= 50 Then
        Me.Decrease_Timer.Interval = 5
    ElseIf Me._decreaseTicks >= 20 Then
        Me.Decrease_Timer.Interval = 10
    ElseIf Me._decreaseTicks >= 5 Then
        Me.Decrease_Timer.Interval = 25
    End If
    Me.UpdateDisplay()
End Sub
End Class
