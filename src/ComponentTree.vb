' Shows eight settings from the given RegistryQueue as nodes of the AdvTree_Settings tree, and
' writes edited values back. The constructor wraps each current value in an EditorOptions and
' keeps the nodes in objectSet in a fixed order. DeployPackage walks that list and assigns each
' changed option back to its field, picking the field by the node's position. CloneTreeNode tears
' everything down, so any DeployPackage call that should take effect must come before it.
Imports RedDeadRedemption
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree


Public NotInheritable Class ComponentTree

    ''' <summary>
    ''' Set only at the end of the constructor, after the tree is filled; while it is Nothing,
    ''' DeployPackage does nothing.
    ''' </summary>
    Private _sniffer As RegistryQueue = Nothing
    ''' <summary>
    ''' Order matters: DeployPackage finds a node's target field by comparing the node with the
    ''' entry at a given index, so reordering the Adds below changes which field each node writes.
    ''' </summary>
    Private objectSet As New List(Of Node)

    Public Sub New(ByVal sniffer As RegistryQueue)

        InitializeComponent()

        objectSet.Clear()

        ' The first four options get only a label and a Boolean field. The last four also get two
        ' values from TemplateProvider and edit Integer fields.
        objectSet.Add(New EditorOptions(AspectResolver.ProcessProject(104570), sniffer.ProcessProject.ProcessProject.btg.lastCaption).cla())
        objectSet.Add(New EditorOptions(AspectResolver.ProcessProject(104627), sniffer.ProcessProject.ProcessProject.bti.firstGenerator).cla())
        objectSet.Add(New EditorOptions(AspectResolver.ProcessProject(104700), sniffer.ProcessProject.ProcessProject.bti.lastCaption).cla())
        objectSet.Add(New EditorOptions(AspectResolver.ProcessProject(104781), sniffer.ProcessProject.ProcessProject.bth.ccr).cla())
        objectSet.Add(New EditorOptions(AspectResolver.ProcessProject(104862), sniffer.ProcessProject.ProcessProject.bth.lastCaption, TemplateProvider.ProcessProject(109360), TemplateProvider.ProcessProject(109364)).cla())
        objectSet.Add(New EditorOptions(AspectResolver.ProcessProject(104935), sniffer.ProcessProject.ProcessProject.bth.propStoreAvailable, TemplateProvider.ProcessProject(109368), TemplateProvider.ProcessProject(109372)).cla())
        objectSet.Add(New EditorOptions(AspectResolver.ProcessProject(105008), sniffer.ProcessProject.ProcessProject.bth.firstGenerator, TemplateProvider.ProcessProject(109376), TemplateProvider.ProcessProject(109380)).cla())
        objectSet.Add(New EditorOptions(AspectResolver.ProcessProject(105057), sniffer.ProcessProject.ProcessProject.bth.firstOutput, TemplateProvider.ProcessProject(109384), TemplateProvider.ProcessProject(109388)).cla())
        ' Clearing first keeps nodes from an earlier fill out of the tree.
        Me.AdvTree_Settings.Nodes.Clear()
        Me.AdvTree_Settings.Nodes.AddRange(objectSet.ToArray())
        sniffer.ProcessProject(AspectResolver.ProcessProject(1571), TemplateProvider.ProcessProject(109392), TemplateProvider.ProcessProject(109396))
        Me._sniffer = sniffer

    End Sub

    Public Sub DeployPackage()

        If _sniffer Is Nothing Then
            Return
        End If

        For Each objNode As Node In objectSet
            If objNode IsNot Nothing Then

                ' A Tag that is not an EditorOptions gives Nothing here, so that node is skipped
                ' instead of failing.
                Dim op As EditorOptions = TryCast(objNode.Tag, EditorOptions)

                If op IsNot Nothing Then
                    ' Only options for which ckz returns True are written back; the other fields
                    ' are left as they were.
                    If op.ckz() Then
                        If objNode Is objectSet(TemplateProvider.ProcessProject(109296)) Then
                            ' CBool or CInt converts the value to the type of its field. A node
                            ' that matches none of the indexes writes nothing.
                            _sniffer.ProcessProject.ProcessProject.btg.lastCaption = CBool(op.ProcessProject(TemplateProvider.ProcessProject(109300) <> 0))
                        ElseIf objNode Is objectSet(TemplateProvider.ProcessProject(109304)) Then
                            _sniffer.ProcessProject.ProcessProject.bti.firstGenerator = CBool(op.ProcessProject(TemplateProvider.ProcessProject(109308) <> 0))
                        ElseIf objNode Is objectSet(TemplateProvider.ProcessProject(109312)) Then
                            _sniffer.ProcessProject.ProcessProject.bti.lastCaption = CBool(op.ProcessProject(TemplateProvider.ProcessProject(109316) <> 0))
                        ElseIf objNode Is objectSet(TemplateProvider.ProcessProject(109320)) Then
                            _sniffer.ProcessProject.ProcessProject.bth.ccr = CBool(op.ProcessProject(TemplateProvider.ProcessProject(109324) <> 0))
                        ElseIf objNode Is objectSet(TemplateProvider.ProcessProject(109328)) Then
                            _sniffer.ProcessProject.ProcessProject.bth.lastCaption = CInt(op.ProcessProject(TemplateProvider.ProcessProject(109332) <> 0))
                        ElseIf objNode Is objectSet(TemplateProvider.ProcessProject(109336)) Then
                            _sniffer.ProcessProject.ProcessProject.bth.propStoreAvailable = CInt(op.ProcessProject(TemplateProvider.ProcessProject(109340) <> 0))
                        ElseIf objNode Is objectSet(TemplateProvider.ProcessProject(109344)) Then
                            _sniffer.ProcessProject.ProcessProject.bth.firstGenerator = CInt(op.ProcessProject(TemplateProvider.ProcessProject(109348) <> 0))
                        ElseIf objNode Is objectSet(TemplateProvider.ProcessProject(109352)) Then
                            _sniffer.ProcessProject.ProcessProject.bth.firstOutput = CInt(op.ProcessProject(TemplateProvider.ProcessProject(109356) <> 0))
                        End If
                    End If
                End If
            End If
            ServerToken.cis()
        Next

    End Sub

    Public Sub CloneTreeNode()

        Me.AdvTree_Settings.Nodes.Clear()

        For Each n As Node In objectSet
            Try
                ' If a Tag is not an EditorOptions, this call throws. The error is swallowed so
                ' the node is still disposed.
                TryCast(n.Tag, EditorOptions).DeployPackage()
            Catch ex As Exception
            End Try

            Try
                n.Dispose()
            Catch ex2 As Exception
            End Try
            ServerToken.cis()
        Next

        ' After this the list is empty, so a later DeployPackage loops over nothing.
        objectSet.Clear()
        ' This disposes the instance itself, so it must not be used after this call.
        Me.Dispose()
    End Sub

End Class
