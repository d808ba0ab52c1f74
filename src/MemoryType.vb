' Shows one saved-game entry as a card control hosted inside an AdvTree node, with title, profile,
' file name and date labels, plus open, delete, edit and export or open-folder actions. The
' constructor fills the labels from the NetworkInfo entry. OpenNode lazily wraps the control in a
' node tagged with that entry. Almost every click handler first calls DeployPackage so the card's
' node is selected, then acts on PInfo and PMain. OpenNode must run before selection or node
' removal on delete can have any effect.
Imports DevComponents.AdvTree
Public NotInheritable Class MemoryType
#Region "Variables"

    ''' <summary>
    ''' The entry this card shows; when Nothing, the labels keep their designer text and the
    ''' handlers do nothing beyond selecting the node.
    ''' </summary>
    Private PInfo As DeviceProvider.NetworkInfo = Nothing
    ''' <summary>
    ''' Created only by OpenNode; until then it is Nothing, so selection and node removal are
    ''' skipped.
    ''' </summary>
    Private PNode As Node = Nothing
    ''' <summary>
    ''' Receives the path and the open calls, and owns the edit dialog.
    ''' </summary>
    Private PMain As DeviceProvider = Nothing
#End Region

#Region "Event"
    ''' <summary>
    ''' Set True together with the "PlayWithNpcs" suffix when the path contains "_mp".
    ''' </summary>
    Private Selected As Boolean = False

    ''' <summary>
    ''' One item per entry, added to the Open button: "Open folder" on a save, "Export" otherwise.
    ''' </summary>
    Dim ButtonItemCVM2 As New DevComponents.DotNetBar.ButtonItem
#End Region

#Region "New"
    ''' <summary>
    ''' PInfo may be Nothing; then only the fields are stored and no label is changed.
    ''' </summary>
    Public Sub New(ByVal PInfo As DeviceProvider.NetworkInfo, ByVal PMain As DeviceProvider)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.PInfo = PInfo
        Me.PMain = PMain
        If PInfo IsNot Nothing Then
            Dim ImageUID As String
            Dim PUID As String
            Try
                ' The title is the trimmed path when the MD5 of that path passes IsMemoryUnit,
                ' otherwise the hash itself. Any exception falls back to the untrimmed path.
                PUID = rdr2.IO.GetMd5(Trim(PInfo.FilePath))
                If rdr2.IO.IsMemoryUnit(PUID) Then
                    Me.SaveTitleLabel.Text = "Title: " & Trim(PInfo.FilePath)
                Else
                    Me.SaveTitleLabel.Text = "Title: " & PUID
                End If
            Catch ex As Exception
                rdr2.Log(ex)
                Me.SaveTitleLabel.Text = "Title: " & PInfo.FilePath
                rdr2.Util.SNP()
            End Try

            ' The suffix is appended to the file name shown. For "C:\S\SRDR_mp.sav" the save
            ' branch shows "SRDR_mp.savPlayWithNpcs". The other branch shows
            ' "SRDR_mpPlayWithNpcs". Contains is case-sensitive, so "_MP" keeps "Story".
            ImageUID = "Story"
            If PInfo.FilePath.Contains("_mp") Then
                Selected = True

                ImageUID = "PlayWithNpcs"

            End If

            ' The True branch appends to the designer prefixes with &= and adds an "Open folder"
            ' drop-down item. The False branch replaces the prefixes outright and adds "Export".
            If Not PInfo.SkipPreview Then
                ButtonItemCVM2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
                ButtonItemCVM2.ForeColor = Color.White
                AddHandler ButtonItemCVM2.Click, AddressOf OpenFolder
                ButtonItemCVM2.Text = "Open folder"
                Me.OpenSaveButton.SubItems.Add(ButtonItemCVM2)

                Me.ProfileLabel.Text &= PInfo.FolderName
                Me.FileNameLabel.Text &= IO.Path.GetFileName(PInfo.FilePath) & ImageUID
                Me.LastPlayedLabel.Text &= PInfo.GetSaveDate()
                Me.SuperTooltip.GetSuperTooltip(Me.FileNameLabel).BodyText = PInfo.FilePath
            Else
                AddHandler ButtonItemCVM2.Click, AddressOf ExportSave
                ButtonItemCVM2.Text = "Export"
                Me.OpenSaveButton.SubItems.Add(ButtonItemCVM2)
                Me.OpenSaveButton.Text = "Browse"
                Me.ProfileLabel.Text &= PInfo.FolderName
                Me.LastPlayedLabel.Text = "Last modified: " & PInfo.GetSaveDate()
                ' Replace uses binary comparison by default, so only lower-case ".sav" is removed,
                ' and every occurrence of it is removed.
                Me.FileNameLabel.Text = "Folder: " & Replace(IO.Path.GetFileName(PInfo.FilePath), ".sav", "") & ImageUID
                Me.SuperTooltip.GetSuperTooltip(Me.FileNameLabel).BodyText = ""
            End If

        End If
    End Sub

#End Region

#Region "GetDate"
    ''' <summary>
    ''' Reads the date from PInfo on each call, so PInfo must not be Nothing here.
    ''' </summary>
    Public Function GetDate() As DateTime
        Return PInfo.GetSaveDate()
    End Function
#End Region

#Region "Events"
    ''' <summary>
    ''' Both branches hand the path to PMain through ajh. Save entries (SkipPreview False) pass True
    ''' to XmlFileSerializer; other entries use its default argument.
    ''' </summary>
    Private Sub OpenSaveButton_Click(sender As Object, e As EventArgs) Handles OpenSaveButton.Click
        Try
            DeployPackage()
            If PInfo IsNot Nothing Then
                ' The test is negated, so Case True means SkipPreview is False.
                Select Case Not PInfo.SkipPreview 'If is a save
                    Case True
                        PMain.ajh = PInfo.FilePath
                        PMain.XmlFileSerializer(True)
                    Case False
                        PMain.ajh = PInfo.FilePath
                        PMain.XmlFileSerializer()
                End Select

            End If
        Catch ex As Exception
            rdr2.Log(ex)
            rdr2.Util.SNP()
        End Try
    End Sub
    ''' <summary>
    ''' The confirmation defaults to No (Button2). The node is removed only when cir reports True.
    ''' The inner Try keeps a failed removal from suppressing the success message.
    ''' </summary>
    Private Sub DeleteSaveButton_Click(sender As Object, e As EventArgs) Handles DeleteSaveButton.Click
        If PInfo IsNot Nothing Then
            Me.DeployPackage()
            If MessageBox.Show("Do you really want to delete " & PInfo.FileName & " ?", "Delete", MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Try
                    If ServerToken.cir(PInfo.FilePath) Then
                        Try
                            If PNode IsNot Nothing Then
                                PNode.TreeControl.Nodes.Remove(PNode)
                            End If
                        Catch ex As Exception
                            rdr2.Log(ex)
                            rdr2.Util.SNP()
                        End Try

                        Dim result = MessageBox.Show("The save has been deleted.", "Information", MessageBoxButtons.OK,
                                                         MessageBoxIcon.Information)

                    Else
                        Dim result = MessageBox.Show("The save could not be deleted.", "Error", MessageBoxButtons.OK,
                                                         MessageBoxIcon.Warning)
                    End If
                Catch ex As Exception
                    rdr2.Log(ex)
                    rdr2.Util.SNP()
                End Try

            End If
        End If


    End Sub
    Private Sub ProfileEditButton_Click(sender As Object, e As EventArgs) Handles ProfileEditButton.Click
        Try
            DeployPackage()
            If PInfo IsNot Nothing Then
                ' The dialog gets the trimmed path and an icon built from a copy of the button
                ' image. PMain.DeployPackage runs only on OK. The dialog is disposed whatever the
                ' result.
                Dim dial = New DialogScope(Trim(PInfo.FilePath))
                dial.Icon = ServerToken.ProcessProject(New System.Drawing.Bitmap(Me.ProfileEditButton.Image))
                If dial.ShowDialog(PMain) = DialogResult.OK Then
                    PMain.DeployPackage()
                End If
                Try
                    dial.Dispose()
                Catch ex As Exception
                    rdr2.Log(ex)
                    rdr2.Util.SNP()
                End Try
            End If
        Catch ex As Exception
            rdr2.Log(ex)
            rdr2.Util.SNP()
        End Try
    End Sub
    ''' <summary>
    ''' Acts only when SkipPreview is True, because the Select tests its negation, and only for a
    ''' non-empty path.
    ''' </summary>
    Private Sub ExportSave(ByVal sender As Object, e As EventArgs)
        Try
            DeployPackage()
            If PInfo IsNot Nothing Then
                Select Case Not PInfo.SkipPreview
                    Case False
                        If PInfo.FilePath IsNot Nothing Then
                            If Len(PInfo.FilePath) > 0 Then
                                Dim sFD As New SaveFileDialog()

                                ' For "SRDR_1.sav" the dialog suggests "SRDR_1.bin".
                                sFD.FileName = Replace(IO.Path.GetFileName(PInfo.FilePath), ".sav", "") & ".bin"


                                If sFD.ShowDialog() = DialogResult.OK Then
                                    Try
                                        ' Steps run in order: the writer is created for the chosen
                                        ' target with DeployPackage set to 1, the source path is
                                        ' read as little-endian, and then ProcessProject(False) is
                                        ' called.
                                        Dim nC As New IconToken.VectorDesigner(sFD.FileName) With {.DeployPackage = 1}
                                        Dim added = nC.DeployPackage(PInfo.FilePath, IconToken.VectorDesigner.SelectionSerializer.LittleEndian)
                                        Dim position = nC.DeployPackage

                                        Dim saved = nC.ProcessProject(False)

                                        ' The export message appears only when PropStoreEntry
                                        ' returns True; otherwise nothing is shown. Exceptions
                                        ' show their message in an error box.
                                        If rdr2.Tools.PropStoreEntry(rdr2.Struct_Manager.Output, sFD.FileName) Then


                                            Dim result = MessageBox.Show("The save has been exported.", "Export", MessageBoxButtons.OK,
                                                             MessageBoxIcon.Warning)
                                        End If

                                    Catch ex As Exception
                                        rdr2.Log(ex)
                                        Dim result = MessageBox.Show("An error occurred: " & ex.Message, "Error", MessageBoxButtons.OK,
                                                             MessageBoxIcon.Error)
                                        rdr2.Util.SNP()


                                    End Try

                                End If

                            End If


                        End If
                End Select
            End If
        Catch ex As Exception
            rdr2.Log(ex)
            rdr2.Util.SNP()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Repeated calls return the same node, so the control is hosted once. Tag carries PInfo so the
    ''' tree can get the entry back.
    ''' </summary>
    Public Function OpenNode() As Node
        If PNode IsNot Nothing Then
            Return PNode
        Else
            PNode = New Node()
            PNode.HostedControl = Me
            PNode.Tag = PInfo
            Return PNode
        End If
    End Function

#Region "DisposeRes"

    ''' <summary>
    ''' Selects this card's row as a mouse action, so a click anywhere on the card selects it. This
    ''' does nothing before OpenNode runs or before the node is in a tree. Failures are logged, not
    ''' thrown.
    ''' </summary>
    Public Sub DeployPackage()
        Try
            If PNode IsNot Nothing Then
                If PNode.TreeControl IsNot Nothing Then
                    PNode.TreeControl.SelectNode(PNode, eTreeAction.Mouse)
                End If
            End If
        Catch ex As Exception
            rdr2.Log(ex)
            rdr2.Util.SNP()
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Label and panel clicks are routed to selection only.
    ''' </summary>
    Private Sub ProfileLabel_Click(sender As Object, e As EventArgs) Handles ProfileLabel.Click
        DeployPackage()
    End Sub
    Private Sub SaveTitleLabel_Click(sender As Object, e As EventArgs) Handles SaveTitleLabel.Click
        DeployPackage()
    End Sub
    Private Sub FileNameLabel_Click(sender As Object, e As EventArgs) Handles FileNameLabel.Click
        DeployPackage()

    End Sub
    Private Sub LastPlayedLabel_Click(sender As Object, e As EventArgs) Handles LastPlayedLabel.Click
        DeployPackage()
    End Sub
    Private Sub MainPanel_Click(sender As Object, e As EventArgs) Handles MainPanel.Click
        DeployPackage()
    End Sub
    ''' <summary>
    ''' The folder is the path with the file name string replaced by nothing, so "C:\Saves\A.sav"
    ''' opens "C:\Saves\". This runs only when IsValid is True.
    ''' </summary>
    Private Sub OpenFolder(ByVal sender As Object, ByVal e As EventArgs)
        DeployPackage()
        If PInfo IsNot Nothing Then
            If PInfo.IsValid Then
                Dim PConfig = System.Diagnostics.Process.Start("explorer.exe", Replace(PInfo.FilePath, IO.Path.GetFileName(PInfo.FilePath), ""))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Disposes the control; the card and its node's hosted control cannot be reused afterwards.
    ''' </summary>
    Public Sub CloneTreeNode()
        Me.Dispose()
    End Sub
End Class
