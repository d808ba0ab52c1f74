' Shows the pictures of the current save in a list view and lets the user export them to disk or
' replace one from a file. The constructor fills the list through LoadPictures, and each row's Tag
' keeps its StoreHelper, so the button and selection handlers recover it with TryCast instead of
' looking it up by index. The export and replace handlers both report progress through the shared
' log and write "就绪" when they finish. The selection handler keeps the two buttons' tooltips in
' step with what is selected.
Imports Deployment
Public NotInheritable Class PcitureStream


    ''' <summary>
    ''' Holds the array most recently passed to LoadPictures, or Nothing when that array was
    ''' Nothing.
    ''' </summary>
    Private SelectedSave As StoreHelper() = Nothing
    ''' <summary>
    ''' Shared with the caller. It is used for status lines, to reach the current save, and to
    ''' trigger a refresh after a replace.
    ''' </summary>
    Private log As RegistryQueue = Nothing
    Sub New(ByVal log As RegistryQueue)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.log = log

        ' The list is filled from the save that is current at construction time. A later save
        ' shows up only if LoadPictures is called again.
        Dim loaded As Boolean = LoadPictures(log.CurrentSave.Pictures)
    End Sub
    ''' <summary>
    ''' Each row carries the picture name as its text and one subitem from GetDetails().
    ''' ReplaceButton_Click relies on that column being SubItems(1). If any entry throws, the Catch
    ''' leaves the list empty, because the rows are added only after the loop completes.
    ''' </summary>
    Private Function LoadPictures(ByVal SaveFiles As StoreHelper()) As Boolean
        Try

            Me.SelectedSave = SaveFiles
            Me.BlocksListView.Items.Clear()
            If Me.SelectedSave IsNot Nothing Then
                ' An empty array leaves the list empty. Every entry, including the last, is listed.
                If Me.SelectedSave.Count >= 1 Then
                    Dim items As New List(Of System.Windows.Forms.ListViewItem)
                    For index As Integer = 0 To Me.SelectedSave.Count - 1
                        Dim PcitureItem As New System.Windows.Forms.ListViewItem
                        PcitureItem.Tag = Me.SelectedSave(index)
                        PcitureItem.Text = Me.SelectedSave(index).Name
                        Dim detailsItem As System.Windows.Forms.ListViewItem.ListViewSubItem = PcitureItem.SubItems.Add(Me.SelectedSave(index).GetDetails())
                        items.Add(PcitureItem)
                        ' DoEvents lets the window process messages while large arrays are built.
                        ' That is why the list is cleared again just before the batch is added.
                        ServerToken.DoEvents()
                    Next

                    Me.BlocksListView.Items.Clear()
                    ' All rows are added in one AddRange, so the list view is repopulated once
                    ' rather than per item.
                    Me.BlocksListView.Items.AddRange(items.ToArray())
                End If
            End If
        Catch ex As Exception
        End Try
        Return False

    End Function
    ''' <summary>
    ''' A single selection is saved under a name the user picks. Any other count, including zero,
    ''' goes to the batch branch, where an empty selection does nothing beyond the final status
    ''' line.
    ''' </summary>
    Private Sub ExtractButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExtractButton.Click

        Try
            If Me.BlocksListView.SelectedItems.Count = 1 Then
                Dim RTB_Txt As StoreHelper = TryCast(Me.BlocksListView.SelectedItems(0).Tag, StoreHelper)

                If RTB_Txt IsNot Nothing Then
                    Dim saveDialog As New SaveFileDialog
                    saveDialog.Filter = "所有文件 (*.*)|*.*"
                    ' The dialog defaults to the picture's name as is. The batch path below
                    ' appends ".jpg" instead.
                    saveDialog.FileName = RTB_Txt.Name

                    Me.log.WriteLog("正在导出照片...", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)


                    If saveDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Me.log.WriteLog("正在保存 " & RTB_Txt.Name & " ...", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)
                        Dim written As Boolean = False
                        Try
                            ' An exception from WriteFile is treated the same as a False result,
                            ' so the failure message is shown.
                            written = ServerToken.WriteFile(saveDialog.FileName, RTB_Txt.Data, False)
                        Catch ex As Exception
                        End Try
                        If written Then
                            Me.log.WriteLog(RTB_Txt.Name & " 已导出。", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)
                            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show(RTB_Txt.Name & " 已导出。", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Me.log.WriteLog("导出失败: " & RTB_Txt.Name, RegistryQueue.RegistryService.Error, IconProvider.AssistantInvoker.Normal)
                            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("导出失败: " & RTB_Txt.Name, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If

            Else
                Dim saves As New List(Of StoreHelper)
                For index As Integer = 0 To Me.BlocksListView.SelectedItems.Count - 1
                    Try
                        Dim item As StoreHelper = TryCast(Me.BlocksListView.SelectedItems(index).Tag, StoreHelper)
                        If item IsNot Nothing Then
                            saves.Add(item)
                        End If
                    Catch ex As Exception
                    End Try
                    ServerToken.DoEvents()
                Next
                ' Rows whose Tag is not a StoreHelper were skipped above. If none remain, no
                ' folder dialog appears.
                If saves.Count >= 1 Then

                    Dim folderDialog As New FolderBrowserDialog
                    folderDialog.Description = "选择保存照片的文件夹"

                    Me.log.WriteLog("正在选择文件夹...", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)
                    If folderDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' A missing folder is created, and its existence is checked again
                        ' afterwards. A creation failure therefore ends in the error message
                        ' rather than in one failed write per picture.
                        If Not My.Computer.FileSystem.DirectoryExists(folderDialog.SelectedPath) Then
                            Try
                                My.Computer.FileSystem.CreateDirectory(folderDialog.SelectedPath)

                            Catch ex As Exception
                            End Try
                        End If

                        If My.Computer.FileSystem.DirectoryExists(folderDialog.SelectedPath) Then
                            Dim message As String = "已导出以下照片:"
                            For index As Integer = 0 To saves.Count - 1
                                Try
                                    ' Each picture is written as folder\Name.jpg. A failed or
                                    ' throwing write is left out of the summary without an error.
                                    ' For example, with A and B selected and B failing, the
                                    ' message lists only A.
                                    If ServerToken.WriteFile(folderDialog.SelectedPath & "\" & saves(index).Name & ".jpg", saves(index).Data, False) Then
                                        message = message & vbCrLf & saves(index).Name & " 已保存"
                                    End If
                                Catch ex As Exception
                                End Try
                                ServerToken.DoEvents()
                            Next

                            Me.log.WriteLog("批量导出完成。", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)
                            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show(message, "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else

                            Me.log.WriteLog("无法创建文件夹: " & folderDialog.SelectedPath, RegistryQueue.RegistryService.Error, IconProvider.AssistantInvoker.Normal)
                            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("无法访问文件夹: " & folderDialog.SelectedPath, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)


                        End If
                    End If

                End If
            End If
        Catch ex As Exception
        End Try

        ' This sits outside the Try, so the status returns to "就绪" even after a swallowed
        ' exception.
        Me.log.WriteLog("就绪", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)

    End Sub
    ''' <summary>
    ''' Replacing needs exactly one selected row. The file's bytes become the picture's Data in
    ''' memory, the row's details column is redrawn, and the save container is refreshed.
    ''' </summary>
    Private Sub ReplaceButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReplaceButton.Click
        Try

            If Me.BlocksListView.SelectedItems.Count = 1 Then


                Dim RTB_Txt As StoreHelper = TryCast(Me.BlocksListView.SelectedItems(0).Tag, StoreHelper)
                If RTB_Txt IsNot Nothing Then


                    Me.log.WriteLog("正在导入照片...", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)
                    Dim openDialog As New OpenFileDialog
                    openDialog.Filter = "所有文件 (*.*)|*.*"
                    openDialog.FileName = RTB_Txt.Name
                    If openDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Dim data As Byte() = Nothing

                        Me.log.WriteLog("正在读取文件...", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)
                        ' The third argument is passed through to ServerToken.ReadFile as given.
                        ' Only a True result leads to the replacement.
                        If ServerToken.ReadFile(openDialog.FileName, data, 64) Then
                            Me.log.WriteLog("正在替换 " & RTB_Txt.Name & " ...", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)
                            ' Data is assigned before GetDetails is called, so the details column
                            ' reflects the new bytes.
                            RTB_Txt.Data = data
                            Me.BlocksListView.SelectedItems(0).SubItems(1).Text = RTB_Txt.GetDetails()


                            Me.log.WriteLog(RTB_Txt.Name & " 已替换。", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)
                            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show(RTB_Txt.Name & " 已替换。", "导入", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' RefreshSave receives the container of the log's current save, not
                            ' anything taken from the selected row.
                            Me.log.RefreshSave(Me.log.CurrentSave.Container)

                        Else

                            Me.log.WriteLog("读取文件失败。", RegistryQueue.RegistryService.Error, IconProvider.AssistantInvoker.Normal)
                            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("读取文件失败。", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End If

                End If
            Else
                Me.log.WriteLog("请选择一张照片进行替换。", RegistryQueue.RegistryService.Error, IconProvider.AssistantInvoker.Normal)
                Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("请选择一张照片进行替换。", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try
        ' This runs in its own Try, so the status update happens even when the replace path threw
        ' or was cancelled.
        Try
            ResourceCollection.UpdateStatus(Me.log, False)
        Catch ex As Exception
        End Try

        Me.log.WriteLog("就绪", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Normal)

    End Sub


    ''' <summary>
    ''' The tooltip texts are rebuilt on every selection change. With no selection, or a single row
    ''' without a StoreHelper tag, extractText stays empty and both tooltips are left as they were.
    ''' </summary>
    Private Sub BlocksListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BlocksListView.SelectedIndexChanged
        Try
            Dim extractText As String = ""
            Dim replaceText As String = ""

            If Me.BlocksListView.SelectedItems.Count = 1 Then
                Dim selected As StoreHelper = TryCast(Me.BlocksListView.SelectedItems(0).Tag, StoreHelper)

                If selected IsNot Nothing Then
                    extractText = "导出 " & selected.Name & "。"
                    replaceText = "用文件替换 " & selected.Name & "。"
                End If

            ElseIf Me.BlocksListView.SelectedItems.Count >= 1 Then
                ' Names are joined with ", " and the last one ends with "。". For example,
                ' selecting A, B and C gives "导出: A, B, C。".
                extractText = "导出: "
                For index As Integer = 0 To Me.BlocksListView.SelectedItems.Count - 1
                    Dim item As StoreHelper = TryCast(Me.BlocksListView.SelectedItems(index).Tag, StoreHelper)
                    If item IsNot Nothing Then
                        If index = Me.BlocksListView.SelectedItems.Count - 1 Then

                            extractText = extractText & item.Name & "。"
                        Else
                            extractText = extractText & item.Name & ", "
                        End If
                    End If

                    ServerToken.DoEvents()
                Next
            End If

            If Not String.IsNullOrEmpty(extractText) Then
                Dim extractInfo As DevComponents.DotNetBar.SuperTooltipInfo = Nothing
                Dim replaceInfo As DevComponents.DotNetBar.SuperTooltipInfo = Nothing
                Try


                    ' An existing tooltip is reused, keeping its header. A lookup that throws is
                    ' treated as no tooltip, and a new one is built below.
                    extractInfo = Me.SuperTooltip.GetSuperTooltip(Me.ExtractButton)
                Catch ex As Exception
                End Try

                Try


                    replaceInfo = Me.SuperTooltip.GetSuperTooltip(Me.ReplaceButton)

                Catch ex As Exception
                End Try

                If extractInfo Is Nothing Then
                    extractInfo = New DevComponents.DotNetBar.SuperTooltipInfo

                    extractInfo.HeaderText = ServerToken.FormatHeader(Me.ExtractButton.Text, Me.ExtractButton.Tooltip, True)

                End If


                If replaceInfo Is Nothing Then
                    replaceInfo = New DevComponents.DotNetBar.SuperTooltipInfo

                    replaceInfo.HeaderText = ServerToken.FormatHeader(Me.ReplaceButton.Text, Me.ReplaceButton.Tooltip, True)
                End If
                extractInfo.BodyText = extractText
                ' With several rows selected, replaceText stays empty, so the replace tooltip
                ' tells the user to pick a single picture.
                If Not String.IsNullOrEmpty(replaceText) Then
                    replaceInfo.BodyText = replaceText

                Else
                    replaceInfo.BodyText = "请选择一张照片进行替换。"
                End If


                extractInfo.Color = DevComponents.DotNetBar.eTooltipColor.Gray


                replaceInfo.Color = DevComponents.DotNetBar.eTooltipColor.Gray

                Me.SuperTooltip.SetSuperTooltip(Me.ExtractButton, extractInfo)
                Me.SuperTooltip.SetSuperTooltip(Me.ReplaceButton, replaceInfo)

            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Only the rows are removed. SelectedSave keeps the last array, and the list is repainted
    ''' straight away.
    ''' </summary>
    Public Sub Reset()
        Me.BlocksListView.Items.Clear()
        Me.Refresh()
    End Sub

End Class
