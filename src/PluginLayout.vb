' Shows one card (its image, title, description, collected count and an unlock switch) as a
' control hosted inside a single AdvTree node that GetNode returns. When the control loads or any
' part of it is clicked, CustomizeText finds a DirectoryManager through the Tag of the node's tree
' and fills its CardTree with cached nodes. These are one template node followed by twelve stage
' nodes for stage indices 0 to 11. Stage changes come back through CompletedChanged. They update
' the collected state, the count label and every stage node. Release must come last, because it
' detaches everything and disposes the control.
Imports DevComponents.DotNetBar

Public NotInheritable Class PluginLayout
    ''' <summary>
    ''' Fills the display from the card data at stage index 0 for Target.Id. The full image and
    ''' description are kept in Tag properties so that the unlock switch can restore them later
    ''' without asking Cards again.
    ''' </summary>
    Public Sub New(Position As Emulator, Target As Emulator.ServerDesigner.ActivityResolver)
        MyBase.New()

        ' 此调用是 Windows 窗体设计器所必需的。
        Call InitializeComponent()

        Me.Label_CardTitle.Font = ServerToken.GetFont(26.0!)
        Me.Label_CardDescipt.Font = ServerToken.GetFont(14.0!)
        ' The collected label reuses the same Font object as the description label.
        Me.Label_CardCollected.Font = Me.Label_CardDescipt.Font

        Me.MainPanel.Style.BackgroundImage = ServerToken.GetArchive(ServerToken.GetText("")).clo(ServerToken.GetText("")).GetImage(New Size(), 0)

        Me.PictureBox_Card.Tag = Position.Cards.GetCardImage(Target.Id, 0)
        Me.Label_CardTitle.Text = Position.Cards.GetCardTitle(Target.Id, 0)
        Me.Label_CardDescipt.Tag = Position.Cards.GetCardDescription(Target.Id, 0)

        ' A locked card shows the locked image and replacement text, and the switch is set to
        ' match the stored unlock state.
        If Position.Cards.IsUnlocked(Target.Id) Then
            Me.PictureBox_Card.Image = CType(Me.PictureBox_Card.Tag, Image)
            Me.Label_CardDescipt.Text = CStr(Me.Label_CardDescipt.Tag)
            Me.SwitchButton_Unlocked.Value = True
        Else
            Me.PictureBox_Card.Image = Position.Cards.GetLockedImage()
            Me.Label_CardDescipt.Text = ServerToken.GetText("")
            Me.SwitchButton_Unlocked.Value = False
        End If

        Me.Label_CardCollected.Text = Target.CollectedCount.ToString() & ServerToken.GetText("")

        Dim SuperTooltipInfo As New SuperTooltipInfo
        SuperTooltipInfo.Color = eTooltipColor.Gray
        SuperTooltipInfo.BodyText = ServerToken.GetText("")

        Call Me.SuperTooltip.SetSuperTooltip(Me, SuperTooltipInfo)
        Call Me.SuperTooltip.SetSuperTooltip(Me.MainPanel, SuperTooltipInfo)
        Call Me.SuperTooltip.SetSuperTooltip(Me.PictureBox_Card, SuperTooltipInfo)
        Call Me.SuperTooltip.SetSuperTooltip(Me.Label_CardTitle, SuperTooltipInfo)
        Call Me.SuperTooltip.SetSuperTooltip(Me.Label_CardDescipt, SuperTooltipInfo)
        Call Me.SuperTooltip.SetSuperTooltip(Me.Label_CardCollected, SuperTooltipInfo)

        ' The fields are assigned only after the switch's Value has been set. This way the
        ' ValueChanged handler still sees Nothing, returns early and does not write the unlock
        ' state back during construction.
        _ServerDesigner = Target
        _Instance = Position
    End Sub

    ''' <summary>
    ''' Creates the node lazily, once. Later calls return the same node, whose Tag and HostedControl
    ''' both point at this control.
    ''' </summary>
    Public Function GetNode() As DevComponents.AdvTree.Node

        If Not _RootNode Is Nothing Then Return _RootNode

        _RootNode = New DevComponents.AdvTree.Node()
        _RootNode.Tag = Me
        _RootNode.HostedControl = Me

        Return _RootNode
    End Function

    ''' <summary>
    ''' Refreshes only the count label from the resolver. Exceptions are swallowed, and DoEvents
    ''' lets the label repaint right away.
    ''' </summary>
    Public Sub UpdateTree()
        Try
            Me.Label_CardCollected.Text = Me._ServerDesigner.CollectedCount.ToString() & ServerToken.GetText("")
            Call ServerToken.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictureBox_Card_Click(sender As Object, e As EventArgs) Handles PictureBox_Card.Click
        Call Me.CustomizeText()
    End Sub

    Private Sub Label_CardTitle_Click(sender As Object, e As EventArgs) Handles Label_CardTitle.Click
        Call Me.CustomizeText()
    End Sub

    Private Sub Label_CardDescipt_Click(sender As Object, e As EventArgs) Handles Label_CardDescipt.Click
        Call Me.CustomizeText()
    End Sub

    Private Sub Label_CardCollected_Click(sender As Object, e As EventArgs) Handles Label_CardCollected.Click
        Call Me.CustomizeText()
    End Sub

    Private Sub MainPanel_Click(sender As Object, e As EventArgs) Handles MainPanel.Click
        Call Me.CustomizeText()
    End Sub

    Private Sub PluginLayout_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Me.CustomizeText()
    End Sub

    ''' <summary>
    ''' This guard chain makes the method a no-op until the node from GetNode sits in a tree whose
    ''' Tag is a DirectoryManager. So the Load call may do nothing if the control loads before it is
    ''' placed.
    ''' </summary>
    Private Sub CustomizeText()
        If Me._Instance Is Nothing Then Return
        If Me._RootNode Is Nothing Then Return
        If Me._RootNode.TreeControl Is Nothing Then Return
        If Me._RootNode.TreeControl.Tag Is Nothing Then Return

        Dim Target As DirectoryManager = TryCast(Me._RootNode.TreeControl.Tag, DirectoryManager)
        If Target Is Nothing Then Return

        ' Builds the nodes only on the first successful call. Index 0 is a template node whose
        ' panel click is routed to Target.Node_Click. Indices 1 to 12 hold stages 0 to 11, and
        ' later calls reuse this list.
        If Me._TrailsCollection.Count = 0 Then
            Dim TemplateProvider As New PathHelper
            AddHandler TemplateProvider.MainPanel.Click, AddressOf Target.Node_Click
            Call Me._TrailsCollection.Add(TemplateProvider.cgd())

            For AppendState As Integer = 0 To 11
                Dim Source As New PathHelper(_ServerDesigner.Id, AppendState, _ServerDesigner.GetCollected(AppendState), Me._Instance.Cards.GetCardImage(_ServerDesigner.Id, AppendState), Me._Instance.Cards.GetCardTitle(_ServerDesigner.Id, AppendState), Me._Instance.Cards.GetCardDescription(_ServerDesigner.Id, AppendState), Me._Instance.Cards.GetCardInfo(_ServerDesigner.Id, AppendState))
                ' When a stage reports a change, control re-enters this class through the
                ' CustomizeText overload that the DriveManager delegate binds to.
                AddHandler Source.CompletedChanged, New PathHelper.DriveManager(AddressOf Me.CustomizeText)
                Call Me._TrailsCollection.Add(Source.cgd())

                Call ServerToken.DoEvents()
            Next
        End If

        ' The tree is cleared before the cached nodes are added again. Repeated clicks therefore
        ' replace the tree's contents instead of appending duplicates.
        Target.CardTree.Size = New Size(200, 400)
        Call Target.CardTree.Nodes.Clear()
        Call Target.CardTree.Refresh()
        Call ServerToken.DoEvents()

        Call Target.CardTree.Nodes.AddRange(Me._TrailsCollection.ToArray())
        Call Target.CardTree.Refresh()
        Call ServerToken.DoEvents()
    End Sub

    ''' <summary>
    ''' Stores the collected flag for stage Indent and refreshes the count label. It then re-syncs
    ''' each stage node from index 1 onward with GetCollected, skipping the template node at index
    ''' 0.
    ''' </summary>
    Private Sub CustomizeText(Index As Integer, Indent As Integer, IsInvisible As Boolean)
        If Me._ServerDesigner Is Nothing Then Return
        If Me._Instance Is Nothing Then Return

        Call Me._ServerDesigner.SetCollected(Indent, IsInvisible)
        Call Me.UpdateTree()

        If Me._TrailsCollection.Count > 1 Then
            For ItemIndex As Integer = 1 To Me._TrailsCollection.Count - 1
                Dim Item As PathHelper = TryCast(Me._TrailsCollection(ItemIndex).Tag, PathHelper)
                If Item IsNot Nothing Then
                    Call Item.ProcessProject(Me._ServerDesigner.GetCollected(Item.ChallengeIndex))
                End If
                Call ServerToken.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' The fields are cleared first so that the switch handler and CustomizeText return early from
    ''' then on. Each teardown step is wrapped in Try so that one failure does not stop the rest.
    ''' The final Dispose means this instance must not be used after the call.
    ''' </summary>
    Public Sub Release()
        _Instance = Nothing
        _ServerDesigner = Nothing

        Try
            _RootNode.HostedControl = Nothing
            _RootNode.Tag = Nothing
        Catch ex As Exception
        End Try

        Try
            Call _RootNode.Remove()
        Catch ex As Exception
        End Try

        _RootNode = Nothing

        ' Only stage nodes, from index 1 onward, are given DeployPackage. The template node at
        ' index 0 is skipped.
        If Me._TrailsCollection.Count > 1 Then
            For ItemIndex As Integer = 1 To Me._TrailsCollection.Count - 1
                Try
                    Dim Item As PathHelper = TryCast(Me._TrailsCollection(ItemIndex).HostedControl, PathHelper)
                    If Item IsNot Nothing Then
                        Call Item.DeployPackage()
                    End If
                Catch ex As Exception
                End Try
                Call ServerToken.DoEvents()
            Next
        End If

        Me.MainPanel.Style.BackgroundImage = Nothing
        Me.PictureBox_Card.Image = Nothing
        Me.MainPanel.Style.BackgroundImage = Nothing
        Me.Label_CardTitle.Text = Nothing
        Me.Label_CardDescipt.Text = Nothing
        Me.Label_CardCollected.Text = Nothing
        Call Me.Dispose()
    End Sub

    ''' <summary>
    ''' Mirrors the constructor's two branches, restoring the image and description from their Tag
    ''' values. It also persists the new state through Cards.SetUnlocked.
    ''' </summary>
    Private Sub SwitchButton_Unlocked_ValueChanged(sender As Object, e As EventArgs) Handles SwitchButton_Unlocked.ValueChanged
        If Me._Instance Is Nothing Then Return
        If Me._ServerDesigner Is Nothing Then Return

        If Me.SwitchButton_Unlocked.Value Then
            Me.PictureBox_Card.Image = CType(Me.PictureBox_Card.Tag, Image)
            Me.Label_CardDescipt.Text = CStr(Me.Label_CardDescipt.Tag)
            Call Me._Instance.Cards.SetUnlocked(Me._ServerDesigner.Id, True)
        Else
            Me.PictureBox_Card.Image = Me._Instance.Cards.GetLockedImage()
            Me.Label_CardDescipt.Text = ServerToken.GetText("")
            Call Me._Instance.Cards.SetUnlocked(Me._ServerDesigner.Id, False)
        End If
    End Sub

    ''' <summary>
    ''' Set by the constructor and cleared by Release. Several handlers test these for Nothing to
    ''' detect an unfinished or released control.
    ''' </summary>
    Private _Instance As Emulator = Nothing
    Private _ServerDesigner As Emulator.ServerDesigner.ActivityResolver = Nothing
    Private _RootNode As DevComponents.AdvTree.Node = Nothing
    ''' <summary>
    ''' Index 0 holds the template node and indices 1 onward hold the stage nodes. The loops in
    ''' CustomizeText and Release rely on that layout.
    ''' </summary>
    Private _TrailsCollection As New List(Of DevComponents.AdvTree.Node)
End Class
