' Switches what is shown under a tab strip: each tab selection is turned into a key string, and
' the string overload decides what to display for that key. Two keys swap a lazily built
' SolutionResolver into SubPanelHost and stop there. Any other key may fill AdvTree1 from the
' stored node lists in ato, then fill AdvTree_Compendium from the loaders in atm. Compendium nodes
' for a key are built from its loaders, sorted by key text, and kept in atn so later selections
' reuse them. A node's PaneLoader is then told to act; if none can be read, the string overload is
' re-entered with Nothing, which only clears both trees.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevComponents
Imports Point = System.Drawing.Point

Partial Public NotInheritable Class IconContext
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Handed to the constructor of each SolutionResolver this control creates.
    ''' </summary>
    Private atl As RegistryQueue
    ''' <summary>
    ''' Loaders per tab key; a key missing here leaves the compendium tree empty after the clear at
    ''' the top of the string overload.
    ''' </summary>
    Private atm As Dictionary(Of String, List(Of PaneLoader))
    ''' <summary>
    ''' Per-key cache of compendium nodes sorted by key text, built from atm the first time a key is
    ''' shown and read back on later visits.
    ''' </summary>
    Private atn As Dictionary(Of String, SortedDictionary(Of String, DevComponents.AdvTree.Node))
    ''' <summary>
    ''' Node lists per tab key, copied into AdvTree1 whenever that key is shown.
    ''' </summary>
    Private ato As Dictionary(Of String, List(Of DevComponents.AdvTree.Node))
    ''' <summary>
    ''' Created on first use for the key matching the Weapons tab's lookup value, then reused on
    ''' later visits.
    ''' </summary>
    Private atr As SolutionResolver
    ''' <summary>
    ''' Created on first use for the key matching the CigaretteCards tab's lookup value, then
    ''' reused.
    ''' </summary>
    Private ats As SolutionResolver

    ''' <summary>
    ''' Runs on each tab change: clears the compendium, turns the selected tab into a key string
    ''' from AspectResolver and hands it to the string overload; a tab not listed below leaves the
    ''' tree cleared and does nothing more.
    ''' </summary>
    Private Sub ProcessProject(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles TabStrip.SelectedTabChanged
        Me.AdvTree_Compendium.Nodes.Clear()
        ServerToken.cis()
        If Me.TabStrip.SelectedTab Is Me.TabItem_Animals Then
            ProcessProject(AspectResolver.ProcessProject(78753))
        ElseIf Me.TabStrip.SelectedTab Is Me.TabItem_Fish Then
            ProcessProject(AspectResolver.ProcessProject(78756))
        ElseIf Me.TabStrip.SelectedTab Is Me.TabItem_Plants Then
            ProcessProject(AspectResolver.ProcessProject(78759))
        ElseIf Me.TabStrip.SelectedTab Is Me.TabItem_Weapons Then
            ProcessProject(AspectResolver.ProcessProject(8549))
        ElseIf Me.TabStrip.SelectedTab Is Me.TabItem_Gangs Then
            ProcessProject(AspectResolver.ProcessProject(78762))
        ElseIf Me.TabStrip.SelectedTab Is Me.TabItem_Equiment Then
            ProcessProject(AspectResolver.ProcessProject(78765))
        ElseIf Me.TabStrip.SelectedTab Is Me.TabItem_Plants Then
            ProcessProject(AspectResolver.ProcessProject(78768))
        ElseIf Me.TabStrip.SelectedTab Is Me.TabItem_CigaretteCards Then
            ProcessProject(AspectResolver.ProcessProject(78771))
        End If
    End Sub

    ''' <summary>
    ''' Nothing or an empty key only clears both trees, sets AdvTree1's visibility and returns,
    ''' which the recursive calls at the end rely on.
    ''' </summary>
    Private Sub ProcessProject(tabName As String)
        Me.AdvTree_Compendium.Nodes.Clear()
        Me.AdvTree1.Nodes.Clear()
        Me.AdvTree1.Visible = TemplateProvider.ProcessProject(86984) <> 0
        ServerToken.cis()
        Dim currentView As PaneLoader
        Dim sortedNodes As SortedDictionary(Of String, DevComponents.AdvTree.Node)
        Dim enumerator As List(Of PaneLoader).Enumerator = Nothing
        If Not String.IsNullOrEmpty(tabName) Then
            ' Case sensitivity comes from a setting; this key is the same lookup value the Weapons
            ' tab produces, so that tab shows the resolver panel and returns before any tree work.
            If String.Compare(tabName, AspectResolver.ProcessProject(8549), TemplateProvider.ProcessProject(86988) <> 0) = 0 Then
                If atr Is Nothing Then
                    atr = New SolutionResolver(atl, Me, CType(TemplateProvider.ProcessProject(86992), SolutionResolver.ListMode))
                End If
                Me.SubPanelHost.Controls.Clear()
                If atr IsNot Nothing Then
                    Me.SubPanelHost.Controls.Add(atr)
                    atr.Dock = CType(TemplateProvider.ProcessProject(86996), System.Windows.Forms.DockStyle)
                End If
                Me.SubPanelHost.Visible = TemplateProvider.ProcessProject(87000) <> 0
                Me.SubPanelHost.BringToFront()
                Return
            End If
            If String.Compare(tabName, AspectResolver.ProcessProject(78771), TemplateProvider.ProcessProject(87004) <> 0) = 0 Then
                If ats Is Nothing Then
                    ats = New SolutionResolver(atl, Me, CType(TemplateProvider.ProcessProject(87008), SolutionResolver.ListMode))
                End If
                Me.SubPanelHost.Controls.Clear()
                If ats IsNot Nothing Then
                    Me.SubPanelHost.Controls.Add(ats)
                    ats.Dock = CType(TemplateProvider.ProcessProject(87012), System.Windows.Forms.DockStyle)
                End If
                Me.SubPanelHost.Visible = TemplateProvider.ProcessProject(87016) <> 0
                Me.SubPanelHost.BringToFront()
                Return
            End If
            ' A key found in ato copies its stored node list into AdvTree1 and brings that tree
            ' forward; a key not found only sets SubPanelHost's visibility.
            If ato.ContainsKey(tabName) Then
                Me.SubPanelHost.Visible = TemplateProvider.ProcessProject(87020) <> 0
                Me.SubPanelHost.Refresh()
                Me.AdvTree1.Nodes.Clear()
                Me.AdvTree1.Nodes.AddRange(ato(tabName).ToArray())
                Try
                    currentView = TryCast(Me.AdvTree_Compendium.Nodes(TemplateProvider.ProcessProject(87024)).Tag, PaneLoader)
                    If currentView IsNot Nothing Then
                        currentView.ProcessProject(TemplateProvider.ProcessProject(87028) <> 0)
                    End If
                Catch ex As Exception
                End Try
                Me.AdvTree1.Visible = TemplateProvider.ProcessProject(87032) <> 0
                Me.AdvTree1.BringToFront()
                Me.AdvTree1.Refresh()
                ServerToken.cis()
            Else
                Me.SubPanelHost.Visible = TemplateProvider.ProcessProject(87036) <> 0
                Me.SubPanelHost.Refresh()
            End If
            If atm IsNot Nothing Then
                If atm.ContainsKey(tabName) Then
                    ' A cached key reuses its sorted nodes; otherwise the loaders are walked once
                    ' to build them.
                    If atn.ContainsKey(tabName) Then
                        Me.AdvTree_Compendium.Nodes.Clear()
                        Me.AdvTree_Compendium.Nodes.AddRange(atn(tabName).Values.ToArray())
                    Else
                        sortedNodes = New SortedDictionary(Of String, DevComponents.AdvTree.Node)()
                        Try
                            enumerator = atm(tabName).GetEnumerator()
                            While enumerator.MoveNext()
                                Dim loader As PaneLoader = enumerator.Current
                                ' Each loader's ItemSelected event is wired to ProcessProject
                                ' while its node is built, so a handler is added per loader on
                                ' every build of the list.
                                AddHandler loader.ItemSelected, AddressOf ProcessProject
                                ' The key is the loader's ProcessProject value;
                                ' SortedDictionary.Add throws on a duplicate or Nothing key, which
                                ' leaves the method after the Finally runs. Example: loaders keyed
                                ' B then A give nodes in order A, B.
                                sortedNodes.Add(loader.ProcessProject, loader.cka())
                                ServerToken.cis()
                            End While
                        Finally
                            enumerator.Dispose()
                        End Try
                        ' Nodes are cached and shown only when their count is above a threshold
                        ' from TemplateProvider; otherwise the tree stays empty and the next visit
                        ' builds the list again.
                        If sortedNodes.Count > TemplateProvider.ProcessProject(87040) Then
                            atn.Add(tabName, sortedNodes)
                            Me.AdvTree_Compendium.Nodes.Clear()
                            Me.AdvTree_Compendium.Nodes.AddRange(atn(tabName).Values.ToArray())
                        End If
                    End If
                End If
                ' When no loader comes back, or reading it throws, the method runs again with
                ' Nothing as the tab key.
                Try
                    ' DirectCast throws if the Tag holds another type, and the indexer throws if
                    ' the index is out of range; both land in the Catch below.
                    Dim selectedLoader As PaneLoader = DirectCast(Me.AdvTree_Compendium.Nodes(TemplateProvider.ProcessProject(87044)).Tag, PaneLoader)
                    If selectedLoader IsNot Nothing Then
                        selectedLoader.ProcessProject(TemplateProvider.ProcessProject(87048) <> 0)
                    Else
                        ProcessProject(CType(Nothing, String))
                    End If
                Catch ex As Exception
                    ProcessProject(CType(Nothing, String))
                End Try
            End If
        End If
    End Sub
End Class
