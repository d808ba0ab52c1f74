' Displays one card (image, title, description and collected count) inside a tree node and, when
' any part of it is clicked, fills the parent editor's activator tree with that card's activator
' nodes. The constructor fills the labels and stores the emulator and card name, and buildTable
' wraps the control in a cached Node. Clicks only take effect after that node sits in a tree whose
' TreeControl's parent is a SolutionResolver. DeployPackage refreshes the count, and ReduceImage
' tears everything down and disposes the control.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar

Public NotInheritable Class ActivatorEditor
    ' Card information
    Private _emulator As Emulator = Nothing
    Private _cardName As String = Nothing
    ''' <summary>
    ''' Node that hosts this control, created once by buildTable; ShowActivators walks from it to
    ''' the owning editor, and ReduceImage disposes it.
    ''' </summary>
    Private _table As Node = Nothing
    ''' <summary>
    ''' Activator nodes, built on the first ShowActivators call and reused on every later click.
    ''' </summary>
    Private _controls As New List(Of Node)

    ''' <summary> Constructor </summary>
    Public Sub New(ByVal currentEmulator As Emulator, ByVal cardName As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Label_CardTitle.Font = ServerToken.CloneTreeNode(12.0F)
        Label_CardDescipt.Font = ServerToken.CloneTreeNode(10.0F)
        Label_CardCollected.Font = Label_CardDescipt.Font

        ' Fondo del panel
        MainPanel.Style.BackgroundImage = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage("")).ProcessProject(New Size(), 0)

        ' Datos de la carta
        PictureBox_Card.Image = currentEmulator.Cards.ProcessProject(cardName, 0UI)
        Label_CardTitle.Text = cardName
        Label_CardDescipt.Text = currentEmulator.Cards.ProcessProject(cardName)
        ' Count text is the value from Cards.cos followed by the text from
        ' ServerToken.DeployPackage; DeployPackage below rebuilds it the same way.
        Label_CardCollected.Text = currentEmulator.Cards.cos(cardName).ToString() & ServerToken.DeployPackage("")

        ' Inicializar los Tooltips
        Dim tTooltip As New SuperTooltipInfo
        tTooltip.Color = eTooltipColor.Gray
        tTooltip.BodyText = ServerToken.DeployPackage("")
        SuperTooltip.SetSuperTooltip(Me, tTooltip)
        SuperTooltip.SetSuperTooltip(MainPanel, tTooltip)
        SuperTooltip.SetSuperTooltip(PictureBox_Card, tTooltip)
        SuperTooltip.SetSuperTooltip(Label_CardTitle, tTooltip)
        SuperTooltip.SetSuperTooltip(Label_CardDescipt, tTooltip)
        SuperTooltip.SetSuperTooltip(Label_CardCollected, tTooltip)

        _cardName = cardName

        _emulator = currentEmulator
    End Sub

    ''' <summary>
    ''' Repeated calls return the same node; Tag and HostedControl both point back to this control.
    ''' </summary>
    Public Function buildTable() As Node
        If _table IsNot Nothing Then
            Return _table
        End If

        _table = New Node
        _table.Tag = Me
        _table.HostedControl = Me

        Return _table
    End Function

    ''' <summary> Update the collected count of the card </summary>
    Public Sub DeployPackage()
        ' Any exception is swallowed, so if the count lookup fails the label keeps its previous
        ' text.
        Try
            Label_CardCollected.Text = _emulator.Cards.cos(_cardName).ToString() & ServerToken.DeployPackage("")
            ServerToken.cis()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' All six click handlers call ShowActivators, so clicking anywhere on the card opens its
    ''' activators.
    ''' </summary>
    Private Sub PictureBox_Card_Click(sender As Object, e As EventArgs) Handles PictureBox_Card.Click
        ShowActivators()
    End Sub

    Private Sub Label_CardTitle_Click(sender As Object, e As EventArgs) Handles Label_CardTitle.Click
        ShowActivators()
    End Sub

    Private Sub Label_CardDescipt_Click(sender As Object, e As EventArgs) Handles Label_CardDescipt.Click
        ShowActivators()
    End Sub

    Private Sub Label_CardCollected_Click(sender As Object, e As EventArgs) Handles Label_CardCollected.Click
        ShowActivators()
    End Sub

    Private Sub MainPanel_Click(sender As Object, e As EventArgs) Handles MainPanel.Click
        ShowActivators()
    End Sub

    Private Sub ActivatorEditor_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        ShowActivators()
    End Sub

    ''' <summary>
    ''' Show the activators of the card in the editor tree
    ''' </summary>
    Private Sub ShowActivators()
        Dim parentEditor As SolutionResolver

        ' These guards make the call do nothing until buildTable has run and its node is placed in
        ' a tree owned by a SolutionResolver, and also after ReduceImage has cleared the emulator.
        If _emulator Is Nothing Then Return
        If _table Is Nothing Then Return
        If _table.TreeControl Is Nothing Then Return
        If _table.TreeControl.Parent Is Nothing Then Return

        parentEditor = TryCast(_table.TreeControl.Parent, SolutionResolver)
        If parentEditor Is Nothing Then Return

        ' Obtener todos los controles
        If _controls.Count = 0 Then
            ' Generar todos los activadores
            For ctrId As Integer = &H8000 To &H8020 Step &H1
                ' The loop bounds are inclusive: &H8000 to &H8020 creates 33 activator nodes, one
                ' per ID.
                _controls.Add((New ControlOptions(_emulator, _cardName, CUInt(ctrId))).GetNode())
                ServerToken.cis()
            Next ctrId
        End If

        ' Tamaño de cada activador
        Dim Point_Location As New Size(280, 280)

        ' Every tile uses one size: 280 by 280 unless the first activator reports HasBigImage, in
        ' which case its own Size is used.
        If _controls.Count > &H0 Then
            Dim activeControl As ControlOptions = TryCast(_controls.Item(&H0).HostedControl, ControlOptions)
            If activeControl IsNot Nothing Then
                If activeControl.HasBigImage Then
                    Point_Location = activeControl.Size
                End If
            End If
        End If

        ' Cargar los activadores en el arbol
        parentEditor.TreeActivators.TileSize = Point_Location
        ' Clearing first means the tree holds only this card's activators, replacing those of any
        ' card clicked earlier.
        parentEditor.TreeActivators.Nodes.Clear()
        parentEditor.TreeActivators.Refresh()
        ServerToken.cis()
        parentEditor.TreeActivators.Nodes.AddRange(_controls.ToArray())
        parentEditor.TreeActivators.Refresh()
        ServerToken.cis()

        ' The editor is only told to show the activators when at least one node was loaded.
        If parentEditor.TreeActivators.Nodes.Count > &H0 Then
            parentEditor.ProcessProject(True)
        End If
    End Sub

    ''' <summary>
    ''' Releases the node, the activators and the images, then disposes the control, which must not
    ''' be used afterwards.
    ''' </summary>
    Public Sub ReduceImage()
        Me._emulator = Nothing
        ' Limpiar la tabla de controles
        Try
            ' Each step sits in its own Try so a failure, such as _table being Nothing when
            ' buildTable never ran, does not stop the rest of the teardown.
            _table.HostedControl = Nothing
        Catch ex As Exception
        End Try

        Try
            _table.Dispose()
        Catch ex As Exception
        End Try

        _table = Nothing

        ' ---- Liberar los activadores
        If _controls.Count > &H0 Then
            For emuCtrl As Integer = &H0 To _controls.Count - 1 Step &H1
                ' Each activator is cleared in its own Try, so one failing ClearControl does not
                ' skip the remaining ones.
                Try
                    Dim ctrlP As ControlOptions = TryCast(_controls.Item(emuCtrl).HostedControl, ControlOptions)
                    If ctrlP IsNot Nothing Then ctrlP.ClearControl()
                Catch ex As Exception
                End Try
                ServerToken.cis()
            Next emuCtrl
        End If

        ' ---- Limpiar las imagenes y los textos
        MainPanel.Style.BackgroundImage = Nothing
        PictureBox_Card.Image = Nothing
        MainPanel.Style.BackgroundImage = Nothing
        Label_CardTitle.Text = Nothing
        Label_CardDescipt.Text = Nothing
        Label_CardCollected.Text = Nothing

        ' Dispose comes last, after all references and images have been released.
        Me.Dispose()
    End Sub
End Class
