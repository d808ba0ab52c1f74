' Shows one loaded save in a form, with its settings as a tree plus its title, description and
' picture, and writes edits back to it. LoadSave fills AdvTree_Settings from save.Nodes, recursing
' through CreateNode. Every tree node it makes is also recorded in NodeList, so SaveTo can walk
' that flat list to copy edited leaf texts into their DataNode objects. CurrentSave is set only by
' a successful load, and SaveTo, ExportImage and ImportImage check it before doing anything.
Imports DevComponents.AdvTree
Imports SaveData = RedDeadRedemptionSaveEditor.Stub

Public NotInheritable Class PageService
    ''' <summary>
    ''' Nothing until LoadSave succeeds with a loaded save; every public action here does nothing
    ''' while it is Nothing.
    ''' </summary>
    Private CurrentSave As SaveData = Nothing
    ''' <summary>
    ''' Every Node made by LoadSave and CreateNode, at any depth, so SaveTo reaches editable leaves
    ''' without walking the tree; cleared on each load.
    ''' </summary>
    Private NodeList As List(Of Node) = New List(Of Node)

    Sub New(save As SaveData)
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Call LoadSave(save)
    End Sub

    ''' <summary>
    ''' Clears the form and disables MainPanel before rebuilding. New nodes are gathered locally and
    ''' attached with one AddRange. A Nothing or unloaded save falls through to the reset at the
    ''' bottom.
    ''' </summary>
    Private Sub LoadSave(save As SaveData)
        NodeList.Clear()
        MainPanel.Enabled = False
        AdvTree_Settings.Nodes.Clear()
        TextBox_TITLE.Text = Nothing
        TextBox_Description.Text = Nothing
        PictureBox_Main.BackgroundImage = Nothing
        ServerToken.DoEvents()
        If save IsNot Nothing Then
            If save.IsLoaded Then
                Dim nodes As List(Of Node) = New List(Of Node)
                For Each pair As KeyValuePair(Of String, SaveData.DataNode) In save.Nodes
                    ' The three image-metric settings stay out of the tree because SaveTo
                    ' recomputes them from the picture and Data.
                    If pair.Value.Name <> "ImageWidth" Then
                        If pair.Value.Name <> "ImageHeight" Then
                            If pair.Value.Name <> "ImageSize" Then
                                Dim node As Node = New Node()
                                NodeList.Add(node)
                                ' Top-level nodes carry the whole KeyValuePair as Tag and are
                                ' read-only, so SaveTo's TryCast to DataNode skips them.
                                node.Tag = pair
                                node.Text = pair.Value.Name
                                node.Editable = False
                                For Each child As SaveData.DataNode In pair.Value.GetChildren()
                                    node.Nodes.Add(CreateNode(child))
                                    ServerToken.DoEvents()
                                Next
                                nodes.Add(node)
                            End If
                        End If
                    End If
                    ServerToken.DoEvents()
                Next
                AdvTree_Settings.Nodes.Clear()
                AdvTree_Settings.Nodes.AddRange(nodes.ToArray())
                TextBox_TITLE.Text = save.Title
                TextBox_Description.Text = save.Description
                ' The picture is rebuilt from the save's raw Data bytes.
                PictureBox_Main.BackgroundImage = ServerToken.ProcessProject(save.Data, CType(Nothing, Exception), Nothing)
                PictureBox_Main.Refresh()
                MainPanel.Enabled = True
                ServerToken.DoEvents()
                ' Reached only for a loaded save; from here Save, SaveAs and the image commands
                ' act on it.
                CurrentSave = save
                Return
            End If
        End If
        ' Reset path for a Nothing or unloaded save: the same clearing as at the top, plus
        ' forgetting the current save.
        CurrentSave = Nothing
        NodeList.Clear()
        MainPanel.Enabled = False
        AdvTree_Settings.Nodes.Clear()
        TextBox_TITLE.Text = Nothing
        TextBox_Description.Text = Nothing
        PictureBox_Main.BackgroundImage = Nothing
        MainPanel.Enabled = True
        ServerToken.DoEvents()
    End Sub

    ''' <summary>
    ''' Builds one node per DataNode, recursively, with the DataNode itself as Tag. A setting with
    ''' children shows its Name and stays read-only; a leaf shows its Value and is editable, so only
    ''' leaves are written back by SaveTo.
    ''' </summary>
    Private Function CreateNode(setting As SaveData.DataNode) As Node
        Dim node As Node = New Node()
        NodeList.Add(node)
        node.Tag = setting
        node.Editable = False
        If setting.GetChildren().Count() > 0 Then
            node.Text = setting.Name
            For Each child As SaveData.DataNode In setting.GetChildren()
                node.Nodes.Add(CreateNode(child))
                ServerToken.DoEvents()
            Next
        Else
            node.Editable = True
            node.Text = setting.Value
        End If
        Return node
    End Function

    Public Sub Save()
        ' Passes Nothing as the path, where SaveAs passes the chosen file name.
        SaveTo(Nothing)
    End Sub

    Public Sub SaveAs()
        Dim dialog As SaveFileDialog = New SaveFileDialog()
        ' Cancelling the dialog saves nothing.
        If dialog.ShowDialog() = DialogResult.OK Then
            SaveTo(dialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Acts only on a loaded current save. It copies title, description and edited leaf values
    ''' back, refreshes the image-metric settings, then saves, and shows a message only when Save
    ''' returns True.
    ''' </summary>
    Private Sub SaveTo(path As String)
        If CurrentSave IsNot Nothing Then
            If CurrentSave.IsLoaded Then
                CurrentSave.Title = TextBox_TITLE.Text
                CurrentSave.Description = TextBox_Description.Text
                For Each node As Node In NodeList
                    node.Expanded = True
                    If node.Editable Then
                        ' Nodes whose Tag is not a DataNode give Nothing here and are skipped.
                        Dim setting As SaveData.DataNode = TryCast(node.Tag, SaveData.DataNode)
                        If setting IsNot Nothing Then
                            setting.Value = node.Text
                        End If
                    End If
                    ServerToken.DoEvents()
                Next
                For Each pair As KeyValuePair(Of String, SaveData.DataNode) In CurrentSave.Nodes
                    If pair.Value.Name = "ImageWidth" AndAlso PictureBox_Main.BackgroundImage IsNot Nothing Then
                        ' Each of these settings keeps its value in its first child. Width and
                        ' height come from the displayed image, so they follow an imported
                        ' thumbnail; with no picture shown they keep their values.
                        pair.Value.GetChildren()(0).Value = PictureBox_Main.BackgroundImage.Width.ToString()
                    ElseIf pair.Value.Name = "ImageHeight" AndAlso PictureBox_Main.BackgroundImage IsNot Nothing Then
                        pair.Value.GetChildren()(0).Value = PictureBox_Main.BackgroundImage.Height.ToString()
                    ElseIf pair.Value.Name = "ImageSize" Then
                        ' ImageSize is rewritten even with no picture shown. It holds Data's byte
                        ' length; a 20480-byte image gives "20480".
                        pair.Value.GetChildren()(0).Value = CStr(CurrentSave.Data.Length)
                    End If
                    ServerToken.DoEvents()
                Next
                If CurrentSave.Save(path) Then
                    MessageBox.Show(ServerToken.GetText("Save completed"), ServerToken.GetText("Save"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Public Sub ExportImage()
        If CurrentSave IsNot Nothing Then
            If CurrentSave.IsLoaded Then
                Dim dialog As SaveFileDialog = New SaveFileDialog()
                dialog.Title = ServerToken.GetText("Export image")
                dialog.Filter = ServerToken.GetText("Image filter")
                If dialog.ShowDialog() = DialogResult.OK Then
                    ' Writes the save's Data bytes unchanged to the chosen file.
                    If ServerToken.WriteFile(dialog.FileName, CurrentSave.Data, True) Then
                        MessageBox.Show(ServerToken.GetText("Image exported"), ServerToken.GetText("Export"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub ImportImage()
        If CurrentSave IsNot Nothing Then
            If CurrentSave.IsLoaded Then
                Dim dialog As OpenFileDialog = New OpenFileDialog()
                dialog.Title = ServerToken.GetText("Import image")
                dialog.Filter = ServerToken.GetText("Image filter")
                If dialog.ShowDialog() = DialogResult.OK Then
                    Dim data As Byte() = Nothing
                    If ServerToken.ReadFile(dialog.FileName, data, 10485760) Then
                        Dim image As Image = ServerToken.ProcessProject(data, CType(Nothing, Exception), Nothing)
                        ' The picture and Data change only when the bytes yield an image, and then
                        ' both change together, so SaveTo's width, height and size describe the
                        ' import. Nothing reaches the file until Save or SaveAs.
                        If image IsNot Nothing Then
                            PictureBox_Main.BackgroundImage = image
                            PictureBox_Main.Refresh()
                            ServerToken.DoEvents()
                            CurrentSave.Data = data
                            MessageBox.Show(ServerToken.GetText("Image imported"), ServerToken.GetText("Import"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
