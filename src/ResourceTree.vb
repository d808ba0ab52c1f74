' Builds one clickable row for a DotNetBar AdvTree: a name label with an icon and optional
' tooltip, plus an optional "more" label, hosted inside a tree Node that the row creates and owns.
' Selecting a row recolours its label and deselects the other top-level rows in the same tree, so
' only one stays highlighted. The row can hold FormLayout children whose nodes hang under its own
' node. Mouse handlers and colour setters share the selection flags to decide which of three
' colours each label shows. GetNode must run before a row is placed in a tree, and RemoveItem
' tears down the children, the node and the control in that order.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar

Partial Public NotInheritable Class ResourceTree
    Private treeNode As Node = Nothing
    Private dataValue As Object = Nothing
    ''' <summary>
    ''' True between SelectItem and Deselect; MouseLeave reads it to pick the resting colour.
    ''' </summary>
    Private isSelected As Boolean = False
    ''' <summary>
    ''' When False, selecting neither deselects other rows nor paints the hover colour.
    ''' </summary>
    Private highlightOnSelect As Boolean = True
    Private childList As New List(Of FormLayout)
    ''' <summary>
    ''' Tracks whether the more label was clicked last, so its hover colour stays after the mouse
    ''' leaves.
    ''' </summary>
    Private moreSelected As Boolean = False
    Private isActive As Boolean = False
    Private hoverColorValue As Color = Color.FromArgb(182, 231, 255)
    Private normalColorValue As Color = Color.Transparent
    Private pressedColorValue As Color = Color.FromArgb(134, 219, 255)
    ''' <summary>
    ''' Set through SetMoreLocked; while True, clicks on the more label change nothing.
    ''' </summary>
    Private moreLocked As Boolean = False
    Private extraFlag As Boolean = False

    Public Sub New(text As String, image As Image, Optional tooltip As SuperTooltipInfo = Nothing, Optional highlight As Boolean = True)
        InitializeComponent()

        highlightOnSelect = highlight

        NameLabel.Font = ServerToken.GetFont(11.0F)
        NameLabel.Tag = Me
        ' Concatenating with empty strings turns a Nothing text into an empty string instead of
        ' failing.
        NameLabel.Text = "" & text & ""
        NameLabel.Refresh()

        NameLabel.Image = ServerToken.ResizeImage(image, New Size(24, 24), True)

        SetTooltip(tooltip)

        ' Gives the more label's tooltip the label's own image; any failure is ignored so
        ' construction still finishes.
        Try
            SuperTooltip.GetSuperTooltip(MoreLabel).BodyImage = MoreLabel.Image
        Catch ex As Exception
        End Try
    End Sub

    Public Sub New(text As String, image As Image, tooltipText As String, Optional highlight As Boolean = True, Optional resizeImage As Boolean = True, Optional fontSize As Single = 11)
        InitializeComponent()

        highlightOnSelect = highlight

        NameLabel.Font = ServerToken.GetFont(fontSize)
        NameLabel.Tag = Me
        NameLabel.Text = "" & text & ""
        NameLabel.Refresh()

        If resizeImage Then
            NameLabel.Image = ServerToken.ResizeImage(image, New Size(24, 24), True)
        Else
            NameLabel.Image = image
        End If

        ' A tooltip is built only for non-empty text, using the same source image scaled to
        ' 150x150 as its body picture, and SetTooltip then forces it grey.
        If Not String.IsNullOrEmpty(tooltipText) Then
            Dim superTip As New SuperTooltipInfo

            superTip.BodyText = tooltipText

            superTip.BodyImage = ServerToken.ResizeImage(image, New Size(150, 150), True)

            SetTooltip(superTip)
        End If

        Try
            SuperTooltip.GetSuperTooltip(MoreLabel).BodyImage = MoreLabel.Image
        Catch ex As Exception
        End Try
    End Sub

    Public Property HoverColor As Color
        Get
            Return hoverColorValue
        End Get
        Set(value As Color)
            hoverColorValue = value
            ' Calling the leave handler repaints the name label right away with the new colour
            ' set, as in the other two setters.
            NameLabel_MouseLeave(Nothing, EventArgs.Empty)
        End Set
    End Property

    Public Property NormalColor As Color
        Get
            Return normalColorValue
        End Get
        Set(value As Color)
            normalColorValue = value
            NameLabel_MouseLeave(Nothing, EventArgs.Empty)
        End Set
    End Property

    Public Property PressedColor As Color
        Get
            Return pressedColorValue
        End Get
        Set(value As Color)
            pressedColorValue = value
            NameLabel_MouseLeave(Nothing, EventArgs.Empty)
        End Set
    End Property

    Private Sub NameLabel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameLabel.MouseEnter

        NameLabel.BackColor = hoverColorValue

    End Sub

    Private Sub NameLabel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameLabel.MouseLeave

        Try
            ' Resting colour: a selected row with highlightOnSelect keeps hover blue
            ' (182,231,255); every other case returns to the normal colour, transparent by
            ' default.
            If isSelected Then
                If highlightOnSelect Then
                    NameLabel.BackColor = hoverColorValue
                Else
                    NameLabel.BackColor = normalColorValue
                End If
            Else
                NameLabel.BackColor = normalColorValue
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub NameLabel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NameLabel.MouseDown

        NameLabel.BackColor = pressedColorValue

    End Sub

    Private Sub NameLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameLabel.Click

        ' Always passes False, so a click never loops back into this handler.
        SelectItem(False)

    End Sub

    ''' <summary>
    ''' Walks only the top-level nodes of the tree, not nested child nodes, and deselects every
    ''' hosted ResourceTree except this one.
    ''' </summary>
    Private Sub DeselectOthers()
        Try
            If treeNode IsNot Nothing Then
                For Each otherNode As Node In treeNode.TreeControl.Nodes
                    If otherNode IsNot treeNode Then
                        Dim other As ResourceTree = TryCast(otherNode.HostedControl, ResourceTree)

                        If other IsNot Nothing Then
                            other.Deselect()
                        End If
                    End If
                    ServerToken.DoEvents()
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public ReadOnly Property ChildItems As FormLayout()
        Get
            Return childList.ToArray()
        End Get
    End Property

    Public Function AddChild(child As FormLayout) As Boolean
        Try
            childList.Add(child)

            ' GetNode(False) creates this row's node if none exists yet. If this line throws, the
            ' child is already in childList and False is returned.
            Dim index As Integer = GetNode(False).Nodes.Add(child.GetNode(False))

            GetNode(False).Expand()

            ' Only the first child added has its content shown; later ones are attached without
            ' it.
            If childList.Count = 1 Then
                childList(0).ShowContent()
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function RemoveChild(child As FormLayout) As Boolean
        Try
            If childList.Contains(child) Then
                Dim removed As Boolean = childList.Remove(child)
            End If

            ' The node is detached even when the child was not in childList. The result is True
            ' unless an exception occurs.
            GetNode(False).Nodes.Remove(child.GetNode(False))

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Property Data As Object
        Get
            Return dataValue
        End Get
        Set(value As Object)
            dataValue = value
        End Set
    End Property

    Public Sub SetTooltip(superTooltipInfo As SuperTooltipInfo)
        Try
            If superTooltipInfo IsNot Nothing Then
                ' Every tooltip passed in is recoloured grey before it is attached, overriding the
                ' caller's colour.
                superTooltipInfo.Color = eTooltipColor.Gray
                SuperTooltip.SetSuperTooltip(NameLabel, superTooltipInfo)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SelectItem(Optional ByVal reselect As Boolean = False)
        Try
            SuperTooltip.HideTooltip()
        Catch ex As Exception
        End Try

        Try
            If treeNode IsNot Nothing Then
                ' Selection in the tree is requested as a code action, not a user action, so the
                ' tree sees where it came from.
                treeNode.TreeControl.SelectNode(treeNode, eTreeAction.Code)
            End If
        Catch ex As Exception
        End Try

        ' Without highlight, the label keeps whatever colour MouseDown left (pressed blue) until
        ' the mouse leaves and MouseLeave restores the normal colour.
        If highlightOnSelect Then
            DeselectOthers()

            NameLabel.BackColor = hoverColorValue
        End If

        Try
            MoreLabel.BackColor = normalColorValue
        Catch ex As Exception
        End Try

        isSelected = True
        moreSelected = False

        Try
            ' With True, the click handler runs SelectItem(False) a second time after the state
            ' flags are already set.
            If reselect Then
                NameLabel_Click(Nothing, EventArgs.Empty)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Deselect()
        NameLabel.BackColor = normalColorValue

        Try
            MoreLabel.BackColor = normalColorValue
        Catch ex As Exception
        End Try

        isSelected = False
        moreSelected = False
        ' Deselect resets every state flag, the more label included, so a later mouse leave paints
        ' both labels in the normal colour.
        isActive = False

    End Sub

    Public Function GetNode(Optional ByVal createNew As Boolean = False) As Node
        ' True always builds a fresh node and overwrites the stored one. False reuses the stored
        ' node, creating it on first use. The node carries this control both as hosted control and
        ' as Tag.
        If createNew Then
            treeNode = New Node()
            treeNode.HostedControl = Me
            treeNode.Tag = Me
            Return treeNode
        ElseIf treeNode IsNot Nothing Then
            Return treeNode
        Else
            Return GetNode(True)
        End If
    End Function

    ''' <summary>
    ''' The names the menus and pages call these by: GetTree and GetMyTree are GetNode, Activate is
    ''' SelectItem, ReduceImage is RemoveItem, getMenuItem is the name label.
    ''' </summary>
    Public Function GetTree(Optional ByVal createNew As Boolean = False) As Node
        Return GetNode(createNew)
    End Function

    Public Function GetMyTree(Optional ByVal createNew As Boolean = False) As Node
        Return GetNode(createNew)
    End Function

    Public Sub Activate(Optional ByVal reselect As Boolean = False)
        SelectItem(reselect)
    End Sub

    Public Sub ReduceImage()
        RemoveItem()
    End Sub

    Public Function getMenuItem() As LabelX
        Return NameLabel
    End Function

    ''' <summary>
    ''' Colours the name label as selected (True) or normal (False) without changing the selection.
    ''' </summary>
    Public Sub ChangeBackColor(ByVal selectedColor As Boolean)
        ' Only the paint changes. isSelected stays as it is, so the next MouseLeave may override
        ' this colour.
        NameLabel.BackColor = If(selectedColor, hoverColorValue, normalColorValue)
    End Sub

    Private Sub MoreLabel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreLabel.MouseEnter
        MoreLabel.BackColor = hoverColorValue
    End Sub

    Private Sub MoreLabel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreLabel.MouseLeave

        Try
            If moreSelected Then
                MoreLabel.BackColor = hoverColorValue
            Else
                MoreLabel.BackColor = normalColorValue
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub MoreLabel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MoreLabel.MouseDown
        MoreLabel.BackColor = pressedColorValue
    End Sub

    Private Sub MoreLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreLabel.Click
        ' A click makes the more label the highlighted part and clears the name label's colour,
        ' but isSelected is unchanged.
        If Not moreLocked Then
            MoreLabel.BackColor = hoverColorValue
            NameLabel.BackColor = normalColorValue
            DeselectOthers()
            moreSelected = True
        End If
    End Sub

    Public Sub ShowMore(Optional ByVal visible As Boolean = True, Optional ByVal tooltipText As String = Nothing)
        MoreLabel.Visible = visible

        ' Without text, any tooltip set earlier on the more label stays in place.
        If Not String.IsNullOrEmpty(tooltipText) Then
            Dim superTip As New SuperTooltipInfo
            superTip.BodyText = tooltipText
            superTip.Color = eTooltipColor.Gray
            SuperTooltip.SetSuperTooltip(MoreLabel, superTip)
        End If

        If visible Then
            ' Brought to the front so the more label draws over the name label when both share
            ' space.
            MoreLabel.BringToFront()
        End If
    End Sub

    Public Sub SetMoreLocked(ByVal locked As Boolean)
        moreLocked = locked
    End Sub

    Public Sub RemoveItem()
        Try
            ' Each child is removed in its own Try, so one failing child doesn't stop the rest.
            For i As Integer = 0 To childList.Count - 1
                Try
                    childList(i).RemoveItem()
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try

        Try
            ' Removal is tried on the tree's top-level collection. If treeNode is Nothing, this
            ' step and the dispose below throw and are ignored, and the control is still disposed.
            treeNode.TreeControl.Nodes.Remove(treeNode)
        Catch ex As Exception
        End Try

        Try
            treeNode.Dispose()
        Catch ex As Exception
        End Try
        Me.Dispose()
    End Sub

End Class
