' Binds the item and outfit pickers to data held in a RegistryQueue. The RegistryQueue overload of
' ProcessProject copies the bvl and bvi groups into numeric inputs and into two AdvTree lists. The
' text of the selected item becomes an index into ComboBox_Items, and together with the outfit
' combo's index it picks a ResourceTable whose cfs value is either read or overwritten. A read cfs
' is mapped through po and pn to a tile. Tile clicks go through ReduceImage, which writes the
' clicked tile's Tag back as cfs, so pm must be set before these lookups run.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Metro
Partial Public NotInheritable Class ClientScope
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' RegistryQueue read by both cfs methods; if it or a nested value is missing, they end in
    ''' their Catch and return a fallback.
    ''' </summary>
    Private pm As RegistryQueue
    ''' <summary>
    ''' Tiles keyed by caption and sorted by key; the ByRef cfs reader returns the tile whose key is
    ''' the caption that po gives for a cfs value.
    ''' </summary>
    Private pn As SortedDictionary(Of String, MetroTileItem)
    ''' <summary>
    ''' Maps cfs values to captions that are then used as keys into pn.
    ''' </summary>
    Private po As Dictionary(Of UInt32, String)
    ''' <summary>
    ''' Only tested with ContainsKey against the selected item text; an item absent here gets no
    ''' tile back from the cfs reader, even when its cfs is known.
    ''' </summary>
    Private pq As Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' Tile built once by chb and returned on every later call.
    ''' </summary>
    Private pr As MetroTileItem
    ''' <summary>
    ''' Receives every node built for both trees by the RegistryQueue overload; it is only appended
    ''' to here.
    ''' </summary>
    Private ps As List(Of Node)
    ''' <summary>
    ''' Guard for ReduceImage: while it is True, ReduceImage returns at once.
    ''' </summary>
    Private pu As Boolean
    ''' <summary>
    ''' Tile that CloneTreeNode(Object, EventArgs) treats differently from all other tiles.
    ''' </summary>
    Private pv As MetroTileItem

    ''' <summary>
    ''' Linear search of ComboBox_Items for an entry whose text equals lastCaption. The loop bounds,
    ''' step, ignore-case flag and no-match result all come from TemplateProvider lookups. Callers
    ''' compare the result against another lookup before using it as a cdl index.
    ''' </summary>
    Private Function ProcessProject(lastCaption As String) As Integer
        For i As Integer = TemplateProvider.ProcessProject(26032) To Me.ComboBox_Items.Items.Count - TemplateProvider.ProcessProject(26028) Step TemplateProvider.ProcessProject(26040)
            If String.Compare(Me.ComboBox_Items.Items(i).ToString(), lastCaption, TemplateProvider.ProcessProject(26036) <> 0) = 0 Then Return i
            ServerToken.cis()
        Next
        Return TemplateProvider.ProcessProject(26044)
    End Function

    ''' <summary>
    ''' Lazily builds and caches the tile in pr, so every later call returns the same object with
    ''' its style and Click wiring intact; DeployPackage resets Text and TitleText itself.
    ''' </summary>
    Private Function chb() As MetroTileItem
        If pr IsNot Nothing Then
            Return pr
        End If
        pr = New MetroTileItem()
        pr.TileSize = New Size(TemplateProvider.ProcessProject(26048), TemplateProvider.ProcessProject(26052))
        pr.TileColor = CType(TemplateProvider.ProcessProject(26056), eMetroTileColor)
        pr.TileStyle.BackColor = Color.Transparent
        pr.TileStyle.BackColor2 = Color.Transparent
        pr.TileStyle.BackgroundImagePosition = CType(TemplateProvider.ProcessProject(26060), DevComponents.DotNetBar.eStyleBackgroundImage)
        ' The font comes from ServerToken.CloneTreeNode, applied to a TemplateProvider.cfz value.
        pr.TitleTextFont = ServerToken.CloneTreeNode(TemplateProvider.cfz(26064))
        pr.TitleTextColor = Color.White
        pr.TitleTextAlignment = CType(TemplateProvider.ProcessProject(26068), System.Drawing.ContentAlignment)
        pr.Text = AspectResolver.ProcessProject(15768)
        AddHandler pr.Click, New EventHandler(AddressOf CloneTreeNode)
        AddHandler pr.Click, New EventHandler(AddressOf CloneTreeNode)
        Return pr
    End Function

    ''' <summary>
    ''' Refreshes the cached tile for the selected item. ProcessProject(selected) yields the entry's
    ''' cfs, and SymbolEventArgs.DeployPackage turns the item name and that cfs into a caption. A
    ''' null or empty caption leaves the base text and no title.
    ''' </summary>
    Private Sub DeployPackage()
        Try
            Dim tile As MetroTileItem = chb()
            tile.Text = AspectResolver.ProcessProject(15768)
            tile.TitleText = Nothing
            ' Throws if no item is selected; the Catch absorbs it and the tile keeps the text just
            ' reset.
            Dim itemName As String = Me.ComboBox_Items.SelectedItem.ToString()
            Dim selected As MetroTileItem = Nothing
            Dim caption As String = SymbolEventArgs.DeployPackage(itemName, ProcessProject(selected))
            If String.IsNullOrEmpty(caption) = False Then
                ' The caption is placed between two resource strings and appended to the base
                ' text.
                tile.Text = String.Concat(tile.Text, AspectResolver.ProcessProject(32100), caption, AspectResolver.ProcessProject(32109))
                tile.TitleText = caption
            End If
        Catch ex As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex) : Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
    End Sub

    ''' <summary>
    ''' Copies one RegistryQueue into the editor; a null queue, ProcessProject or Paths leaves every
    ''' control unchanged.
    ''' </summary>
    Private Sub ProcessProject(lastCaption As RegistryQueue)
        If lastCaption IsNot Nothing Then
            If lastCaption.ProcessProject IsNot Nothing Then
                If lastCaption.ProcessProject.Paths IsNot Nothing Then
                    Me.Input_More_1.Value = CDec(lastCaption.ProcessProject.Paths.firstGenerator)
                    Me.Input_More_2.Value = lastCaption.ProcessProject.Paths.firstOutput
                    Me.Input_More_2.Value = lastCaption.ProcessProject.Paths.wrapperMap
                    Me.Input_PS_1.Value = lastCaption.ProcessProject.Paths.bvl.parentQuery
                    Me.IntegerInput1.Value = lastCaption.ProcessProject.Paths.bvl.propStoreAvailable
                    Me.Input_PW_3.Value = lastCaption.ProcessProject.Paths.bvl.lineDisposed
                    Me.Input_PS_4.Value = lastCaption.ProcessProject.Paths.bvl.firstOutput
                    Me.Input_Outfit_2.Value = lastCaption.ProcessProject.Paths.bvl.wrapperMap
                    Me.Input_PS_6.Value = lastCaption.ProcessProject.Paths.bvl.firstGenerator
                    Me.Input_PS_7.Value = lastCaption.ProcessProject.Paths.bvl.cdk


                    Dim nodes As List(Of Node) = New List(Of Node)()
                    ' Builds one node per bvl.lastCaption entry; Tag holds the entry's index so a
                    ' chosen node maps back to its position.
                    For i As Integer = TemplateProvider.ProcessProject(26076) To lastCaption.ProcessProject.Paths.bvl.lastCaption.Count - TemplateProvider.ProcessProject(26072) Step TemplateProvider.ProcessProject(26080)
                        Dim node As Node = New Node()
                        node.Tag = i
                        node.Text = lastCaption.ProcessProject.Paths.bvl.lastCaption(i).ToString()
                        nodes.Add(node)
                        ps.Add(node)
                        ServerToken.cis()
                    Next

                    ' Clearing before AddRange makes a reload replace the list instead of
                    ' appending to it.
                    Me.AdvTree_PS_PL.Nodes.Clear()
                    Me.AdvTree_PS_PL.Nodes.AddRange(nodes.ToArray())
                    nodes.Clear()
                    nodes = Nothing

                    ' Repeats the same steps for the bvi group, filling AdvTree_PW_PL.
                    nodes = New List(Of Node)()
                    Me.Input_PW_1.Value = lastCaption.ProcessProject.Paths.bvi.parentQuery
                    Me.Input_PS_2.Value = lastCaption.ProcessProject.Paths.bvi.propStoreAvailable
                    Me.Input_More_2.Value = lastCaption.ProcessProject.Paths.bvi.lineDisposed
                    Me.Input_PS_4.Value = lastCaption.ProcessProject.Paths.bvi.firstOutput
                    Me.Input_PS_5.Value = lastCaption.ProcessProject.Paths.bvi.wrapperMap
                    Me.Input_More_3.Value = lastCaption.ProcessProject.Paths.bvi.firstGenerator
                    Me.Input_PW_7.Value = lastCaption.ProcessProject.Paths.bvi.cdk
                    For j As Integer = TemplateProvider.ProcessProject(26088) To lastCaption.ProcessProject.Paths.bvi.lastCaption.Count - TemplateProvider.ProcessProject(26084) Step TemplateProvider.ProcessProject(26092)
                        Dim node As Node = New Node()
                        node.Tag = j
                        node.Text = lastCaption.ProcessProject.Paths.bvi.lastCaption(j).ToString()
                        nodes.Add(node)
                        ps.Add(node)
                        ServerToken.cis()
                    Next

                    Me.AdvTree_PW_PL.Nodes.Clear()
                    Me.AdvTree_PW_PL.Nodes.AddRange(nodes.ToArray())
                    nodes.Clear()
                    nodes = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Event handler that defers to the parameterless CloneTreeNode overload.
    ''' </summary>
    Private Sub ProcessProject(lastCaption As Object, firstGenerator As EventArgs)
        CloneTreeNode()
    End Sub

    ''' <summary>
    ''' Second event handler with the same body as the one above.
    ''' </summary>
    Private Sub DeployPackage(lastCaption As Object, firstGenerator As EventArgs)
        CloneTreeNode()
    End Sub

    ''' <summary>
    ''' Click handler for tiles. For any tile other than pv it changes Checked only when the tile is
    ''' already checked, and for pv only when it is unchecked; each new value comes from a lookup.
    ''' DirectCast throws if the sender is not a MetroTileItem.
    ''' </summary>
    Private Sub CloneTreeNode(lastCaption As Object, firstGenerator As EventArgs)
        Dim firstOutput As MetroTileItem = DirectCast(lastCaption, MetroTileItem)
        If firstOutput IsNot Nothing Then
            If firstOutput IsNot pv Then
                If firstOutput.Checked Then firstOutput.Checked = TemplateProvider.ProcessProject(26096) <> 0
            Else
                If firstOutput.Checked = False Then firstOutput.Checked = TemplateProvider.ProcessProject(26100) <> 0
            End If
        End If
    End Sub

    Private Sub ReduceImage(lastCaption As Object, firstGenerator As EventArgs)
        If pu = True Then Return
        Dim firstOutput As MetroTileItem = DirectCast(lastCaption, MetroTileItem)
        If firstOutput Is Nothing Then Return
        ' pu is assigned from a lookup here and again after the loop, bracketing the Checked
        ' changes below.
        pu = TemplateProvider.ProcessProject(26104) <> 0
        If firstOutput.Checked = False Then firstOutput.Checked = TemplateProvider.ProcessProject(26108) <> 0
        Dim enumerator As IEnumerator = Nothing
        Try
            ' Uses an explicit enumerator and disposes it in Finally, the same way For Each would.
            enumerator = Me.MetroTilePanel_Items.Items.GetEnumerator()
            While enumerator.MoveNext()
                Dim firstOutput2 As MetroTileItem = DirectCast(enumerator.Current, MetroTileItem)
                ' Every tile except the clicked one gets the same Checked value.
                If firstOutput2 IsNot firstOutput Then firstOutput2.Checked = TemplateProvider.ProcessProject(26112) <> 0
                ServerToken.cis()
            End While
        Finally
            If TryCast(enumerator, IDisposable) IsNot Nothing Then TryCast(enumerator, IDisposable).Dispose()
        End Try
        pu = TemplateProvider.ProcessProject(26116) <> 0
        ' Switches the tile's style class between two classes named by resource strings.
        If String.Compare(firstOutput.TileStyle.Class, AspectResolver.ProcessProject(26723), TemplateProvider.ProcessProject(26120) <> 0) = 0 Then
            firstOutput.TileStyle.Class = AspectResolver.ProcessProject(26734)
        Else
            firstOutput.TileStyle.Class = AspectResolver.ProcessProject(26723)
        End If
        ' Writes back only when the tile ends up checked and in the class compared here; Tag must
        ' hold a value CUInt can convert.
        If firstOutput.Checked Then
            If String.Compare(firstOutput.TileStyle.Class, AspectResolver.ProcessProject(26723), TemplateProvider.ProcessProject(26124) <> 0) = 0 Then
                Dim updated As Boolean = ProcessProject(CUInt(firstOutput.Tag))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads cfs from the selected item's ResourceTable. An outfit index equal to a lookup value
    ''' picks bvk; any other index picks bvj at that position. If the item is in pq and cfs maps
    ''' through po to a key of pn, lastCaption is set to that tile; otherwise it is left as passed.
    ''' </summary>
    Private Function ProcessProject(Optional ByRef lastCaption As MetroTileItem = Nothing) As UInt32
        Try
            Dim lastGeneratorAction As Integer = ProcessProject(Me.ComboBox_Items.SelectedItem.ToString())
            If lastGeneratorAction > TemplateProvider.ProcessProject(26128) Then
                Dim firstGenerator As Emulator.PathSerializer.MethodProvider.ResourceTable = Nothing
                If Me.ComboBox_OutfitSelect.SelectedIndex = TemplateProvider.ProcessProject(26132) Then
                    firstGenerator = pm.ProcessProject.Paths.bvk.cdl(lastGeneratorAction)
                Else
                    firstGenerator = pm.ProcessProject.Paths.bvj(Me.ComboBox_OutfitSelect.SelectedIndex).cdl(lastGeneratorAction)
                End If
                If firstGenerator IsNot Nothing Then
                    If pq.ContainsKey(Me.ComboBox_Items.SelectedItem.ToString()) Then
                        If po.ContainsKey(firstGenerator.cfs) Then
                            Dim cd2 As String = po(firstGenerator.cfs)
                            If pn.ContainsKey(cd2) Then lastCaption = pn(cd2)
                        End If
                    End If
                    ' cfs is returned even when no tile was found.
                    Return firstGenerator.cfs
                End If
            End If
        Catch ex As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex) : Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
        ' Reached when the index test fails, the table is Nothing or an exception was caught.
        Return CUInt(TemplateProvider.ProcessProject(26136))
    End Function

    ''' <summary>
    ''' Writer counterpart of the reader above: it selects the table the same way and stores
    ''' lastCaption into cfs. The store path and the failure path return results from different
    ''' lookups.
    ''' </summary>
    Private Function ProcessProject(lastCaption As UInt32) As Boolean
        Try
            Dim lastGeneratorAction As Integer = ProcessProject(Me.ComboBox_Items.SelectedItem.ToString())
            If lastGeneratorAction > TemplateProvider.ProcessProject(26140) Then
                Dim firstGenerator As Emulator.PathSerializer.MethodProvider.ResourceTable = Nothing
                If Me.ComboBox_OutfitSelect.SelectedIndex = TemplateProvider.ProcessProject(26144) Then
                    firstGenerator = pm.ProcessProject.Paths.bvk.cdl(lastGeneratorAction)
                Else
                    firstGenerator = pm.ProcessProject.Paths.bvj(Me.ComboBox_OutfitSelect.SelectedIndex).cdl(lastGeneratorAction)
                End If
                If firstGenerator IsNot Nothing Then
                    firstGenerator.cfs = lastCaption
                    Return TemplateProvider.ProcessProject(26148) <> 0
                End If
            End If
        Catch ex As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex) : Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
        Return TemplateProvider.ProcessProject(26152) <> 0
    End Function

End Class
