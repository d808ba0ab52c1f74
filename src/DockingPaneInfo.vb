''' <summary>
''' Fills a tree control with one node per weapon from a loaded save, and later tears that tree
''' down. The constructor walks the save's weapon collection and builds a node for each weapon whose
''' key lookup yields text. It reports progress through the save after every item, then replaces the
''' tree's nodes with the collected list and keeps the save in sg. CommitWeapons ends this use: it
''' drops sg, empties the tree, resets each node's hosted NodeEventArgs, clears the list and
''' disposes this instance.
''' </summary>
Public NotInheritable Class DockingPaneInfo

    Dim WeaponNodeList As New List(Of DevComponents.AdvTree.Node)

    Dim sg As RegistryQueue = Nothing

    Sub New(ByVal saveFile As RegistryQueue)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim treeStyle As BuilderSettings.SymbolConverter = ServerToken.cip(ServerToken.DeployPackage("Special")).clo(ServerToken.DeployPackage("Bonesaw"))

        ' Add any initialization after the InitializeComponent() call.
        AdvTree_Weapons.BackgroundImage = treeStyle.ProcessProject(New Size(), 0)

        ' If any link is missing, the tree keeps its designed nodes and sg stays Nothing, so
        ' CommitWeapons later finds an empty list.
        If saveFile IsNot Nothing AndAlso saveFile.ProcessProject IsNot Nothing AndAlso saveFile.ProcessProject.Weapons IsNot Nothing Then
            Dim totalCount As Integer = saveFile.ProcessProject.Weapons.ProcessProject().Count()
            Dim current As Integer = 1
            Dim duplicateHashes As String = ""

            For Each weapon As Emulator.MenuLoader.ProcessTree In saveFile.ProcessProject.Weapons.ProcessProject()

                ' A weapon whose lookup gives Nothing or an empty string gets no node. Its key is
                ' added to duplicateHashes as eight hex digits instead, so 255 becomes 000000FF.
                If Not CBool(String.IsNullOrEmpty(saveFile.ProcessProject.Weapons.ProcessProject(weapon.byx.ProcessProject()))) Then
                    WeaponNodeList.Add(New NodeEventArgs(saveFile.ProcessProject, weapon).GetNode())
                Else
                    duplicateHashes &= weapon.byx.ProcessProject().ToString("X8") & ", "
                End If

                saveFile.loadfile(ServerToken.DeployPackage("Loading weapons ") & ServerToken.GenerateConfig(current, totalCount), RegistryQueue.RegistryService.Progress, IconProvider.AssistantInvoker.Info)

                current += 1
                ServerToken.cis()
            Next

            AdvTree_Weapons.Nodes.Clear()

            AdvTree_Weapons.Nodes.AddRange(WeaponNodeList.ToArray())
            Me.sg = saveFile
        End If

    End Sub

    Public Sub CommitWeapons()
        Me.sg = Nothing

        AdvTree_Weapons.Nodes.Clear()

        If WeaponNodeList.Count > 0 Then
            For i As Integer = 0 To WeaponNodeList.Count - 1
                ' A failure while resetting one node is swallowed, so the remaining nodes are
                ' still reset.
                Try
                    Dim weapon As NodeEventArgs = CType(WeaponNodeList(i).HostedControl, NodeEventArgs)
                    If weapon IsNot Nothing Then
                        weapon.Reset()
                    End If
                Catch ex As Exception
                End Try
                ServerToken.cis()
            Next

            WeaponNodeList.Clear()
        End If

        Me.Dispose()
    End Sub

End Class
