' Shows a page's caption and icon in a label and ties the page to a node in a ResourceTree, with
' highlighting on hover and selection. Clicking the label or calling ShowContent goes through
' SelectPage, which selects the page's node, then clears the selection of every sibling page found
' through the tree's node Tag values. GetNode creates and caches that node and must be called
' first, because selection and removal depend on it. The selection state is shared between the
' mouse handlers and DeselectPage, and it decides which color the label returns to.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar

Public NotInheritable Class FormLayout
	''' <summary>
	''' Pads the caption with a space on each side and scales the icon to 24x24. A Nothing tooltip
	''' leaves the label without one.
	''' </summary>
	Sub New(ByVal caption As String, ByVal icon As Image, ByVal tree As ResourceTree, Optional ByVal tooltip As SuperTooltipInfo = Nothing, Optional ByVal highlight As Boolean = True)

		' This call is required by the designer.
		MyBase.New()

		InitializeComponent()

		highlightOnSelect = highlight
		pageTree = tree

		NameLabel.Font = ServerToken.GetFont(14.0F)
		NameLabel.Tag = Me
		NameLabel.Text = " " & caption & " "

		NameLabel.Image = ServerToken.ResizeImage(icon, New Size(24, 24), True)
		SetTooltip(tooltip)

	End Sub
	''' <summary>
	''' Builds a tooltip from the text, with the icon scaled to 48x48 as its body image. Nothing or
	''' empty text gives no tooltip.
	''' </summary>
	Sub New(ByVal caption As String, ByVal icon As Image, ByVal tooltipText As String, ByVal tree As ResourceTree, Optional ByVal highlight As Boolean = True)

		' This call is required by the designer.
		MyBase.New()

        InitializeComponent()

        highlightOnSelect = highlight
        pageTree = tree

		NameLabel.Font = ServerToken.GetFont(14.0F)
		NameLabel.Tag = Me
		NameLabel.Text = " " & caption & " "

		NameLabel.Image = ServerToken.ResizeImage(icon, New Size(24, 24), True)
        If Not String.IsNullOrEmpty(tooltipText) Then
            Dim propStore As New SuperTooltipInfo
            propStore.BodyText = tooltipText
            propStore.BodyImage = ServerToken.ResizeImage(icon, New Size(48, 48), True)
            SetTooltip(propStore)
        End If

    End Sub

    ''' <summary>
    ''' Stays Nothing until GetNode runs. Until then SelectPage skips the tree selection and
    ''' DeselectOthers does nothing.
    ''' </summary>
    Dim treeNode As Node = Nothing

    Private rtb As Object = Nothing

    Dim selected As Boolean = False

    ''' <summary>
    ''' When False, SelectPage neither clears other pages nor colors the label, and leaving the
    ''' label always restores NodeBackColor_Selected.
    ''' </summary>
    Dim highlightOnSelect As Boolean = True

    Dim pageTree As ResourceTree = Nothing

    ''' <summary>
    ''' Normal is the highlight color used on hover and for a selected page. Selected (transparent)
    ''' is the resting color, and Flash shows while the mouse is pressed.
    ''' </summary>
    Public Property NodeBackColor_Normal As System.Drawing.Color = System.Drawing.Color.FromArgb(242, 168, 8)
	Public Property NodeBackColor_Selected As System.Drawing.Color = System.Drawing.Color.Transparent
	Public Property NodeBackColor_Flash As System.Drawing.Color = System.Drawing.Color.FromArgb(252, 200, 80)

    Private Sub NameLabel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles NameLabel.MouseEnter
        NameLabel.BackColor = NodeBackColor_Normal
    End Sub

    Private Sub NameLabel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles NameLabel.MouseLeave
        Try
            If selected Then
                If highlightOnSelect Then
                    NameLabel.BackColor = NodeBackColor_Normal
                Else
                    NameLabel.BackColor = NodeBackColor_Selected
                End If
            Else
                NameLabel.BackColor = NodeBackColor_Selected
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NameLabel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles NameLabel.MouseDown
        NameLabel.BackColor = NodeBackColor_Flash
    End Sub

    Private Sub NameLabel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NameLabel.Click
        SelectPage()
    End Sub

    ''' <summary>
    ''' Visits only the nodes in GetTree(False).Nodes and skips nodes whose Tag is not a FormLayout.
    ''' DoEvents pumps the message queue after each node, so other handlers may run in the middle of
    ''' the loop. Any exception ends the loop silently.
    ''' </summary>
    Private Sub DeselectOthers()
        Try
            If treeNode IsNot Nothing Then
                For Each otherNode As Node In pageTree.GetTree(False).Nodes
                    If otherNode IsNot treeNode Then
                        Dim page As FormLayout = TryCast(otherNode.Tag, FormLayout)
                        If page IsNot Nothing Then
                            page.DeselectPage()
                        End If
                    End If
                    Application.DoEvents()
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Property TextBox() As Object
        Get
            Return rtb
        End Get
        Set(value As Object)
            rtb = value
        End Set
    End Property

    Public Sub SetTooltip(ByVal info As SuperTooltipInfo)
        Try
            If info IsNot Nothing Then
                info.Color = eTooltipColor.Gray
                SuperTooltip.SetSuperTooltip(NameLabel, info)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public ReadOnly Property IsSelected As Boolean
        Get
            Return selected
        End Get
    End Property

    ''' <summary>
    ''' The tree selection is attempted first and its failures are ignored, so the highlight and the
    ''' flag are still set. The flag becomes True even when highlightOnSelect is False.
    ''' </summary>
    Public Sub SelectPage()
        Try
            If treeNode IsNot Nothing Then
                treeNode.TreeControl.SelectNode(treeNode, eTreeAction.Code)
            End If
        Catch ex As Exception
        End Try
        If highlightOnSelect Then
            DeselectOthers()
            NameLabel.BackColor = NodeBackColor_Normal
        End If
        selected = True
    End Sub

    ''' <summary>
    ''' The names the owning ResourceTree calls: ShowContent is SelectPage, RemoveItem is RemovePage.
    ''' </summary>
    Public Sub ShowContent()
        SelectPage()
    End Sub

    Public Sub RemoveItem()
        RemovePage()
    End Sub

    Public Sub DeselectPage()
        NameLabel.BackColor = NodeBackColor_Selected
        selected = False
    End Sub

    Public Sub ActivateTree()
        Try
            If pageTree IsNot Nothing Then
                pageTree.Activate(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With create=True the cached node is always replaced by a new one. Otherwise the cached node
    ''' is returned, or one is created by calling GetNode(True) once. Setting Tag to Me is what
    ''' DeselectOthers' TryCast relies on.
    ''' </summary>
    Public Function GetNode(Optional ByVal create As Boolean = False) As Node
        If create Then
            treeNode = New Node()
            treeNode.Tag = Me
            treeNode.DataKey = Me
            GetNode = treeNode
        ElseIf treeNode IsNot Nothing Then
            GetNode = treeNode
        Else
            GetNode = GetNode(True)
        End If
    End Function

    ''' <summary>
    ''' If no node was ever created, both node calls throw and are ignored, and the control is still
    ''' disposed.
    ''' </summary>
    Public Sub RemovePage()
        Try
            treeNode.TreeControl.Nodes.Remove(treeNode)
        Catch ex As Exception
        End Try
        Try
            treeNode.Dispose()
        Catch ex As Exception
        End Try
        Dispose()
    End Sub
End Class
