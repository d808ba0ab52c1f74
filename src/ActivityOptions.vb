' Lets the user pick a save file, reads its type and title, and uploads the compressed save to the
' cloud together with its hash, metadata file, extracted data entry and the typed text fields.
' Sub_ReadConfig stores the save type and a success flag in fields that the upload path depends
' on, so Load, the open button and upload all call it before relying on them. While work runs, a
' timer cycles 32-pixel frames cut from the loading icon over a panel that ShowLoading brings to
' the front or sends back.
Imports System.Text
Imports MainForm = RedDeadRedemptionSaveEditor.RegistryQueue

Public Class ActivityOptions
    Dim ownerForm As MainForm = Nothing

    Dim currentSaveType As RDR2_Class.SaveTypes = RDR2_Class.SaveTypes.UNKNOWN
    Dim needCheck As Boolean = False

    Dim previewImgs As New List(Of Image)
    Dim currentPicIndex As Integer = 0
    Dim picChangeDirection As Boolean = False


    Public Sub New(owner As MainForm, Optional filePath As String = Nothing)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        ownerForm = owner

        ' Tag False marks the button as a file opener; the click handler does nothing unless Tag
        ' is False and the button is enabled.
        OpenFileButton.Tag = False

        Dim loadingImage As Image = IconHelper.GetIcon(IconHelper.IconType.Loading)
        ' One frame per full 32-pixel strip: a 128-wide icon gives 128/32-1 = 3, so frames 0..3;
        ' at width 100, CInt(2.125) = 2 and the partial strip is dropped.
        For i As Integer = 0 To CInt(loadingImage.Width / 32 - 1)
            previewImgs.Add(CropImage(loadingImage, i * 32, 0, 32, 32))
            RefreshUI()
        Next

        If Not String.IsNullOrEmpty(filePath) Then

            TextBox_SaveFilePath.Text = filePath

        End If
    End Sub

    Private Sub ActivityOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not String.IsNullOrEmpty(TextBox_SaveFilePath.Text) Then
            ShowLoading(True, False)

            OpenFileButton.Tag = False
            OpenFileButton.Enabled = False

            ' Passing False appends the read message to the current log line instead of starting a
            ' new one.
            Dim readResult As Boolean = Sub_ReadConfig(TextBox_SaveFilePath.Text, False)

            ownerForm.AddLog("", MainForm.LogType.Normal, IconHelper.IconType.None)
        End If

        ShowLoading(False, False)
    End Sub

    Private Sub OpenFileButton_Click(sender As Object, e As EventArgs) Handles OpenFileButton.Click
        If OpenFileButton.Enabled Then
            ' A form opened with a path has this button disabled in Load, so only a form opened
            ' without a path can browse.
            If OpenFileButton.Tag = False Then
                ShowLoading(True, False)

                Dim file As New OpenFileDialog

                If file.ShowDialog() = DialogResult.OK Then

                    If Sub_ReadConfig(file.FileName, True) Then

                        ownerForm.AddLog("", MainForm.LogType.Normal, IconHelper.IconType.None)

                        ' The path box changes only after a successful read, so a rejected file
                        ' keeps the previous path.
                        TextBox_SaveFilePath.Text = file.FileName
                    End If

                End If
                Try

                    file.Dispose()

                Catch ex As Exception
                End Try
            End If
        End If

        ShowLoading(False, False)
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Dispose()
    End Sub

    Private Sub Button_Upload_Click(sender As Object, e As EventArgs) Handles Button_Upload.Click
        ShowLoading(True, False)

        If CheckLogin(ownerForm) Then

            If Sub_ReadConfig(TextBox_SaveFilePath.Text, False) Then
                Dim saveData As Byte() = Nothing
                ' The third argument, 10485760, is 10 × 1024 × 1024.
                If ReadFileBytes(TextBox_SaveFilePath.Text, saveData, 10485760L) Then

                    ' The hex form of the hash is lower-cased before it is sent.
                    Dim saveHash As String = ToHexString(New HashHelper().ComputeHash(saveData)).ToLower()
                    Dim packedData As Byte() = Nothing
                    If CompressData(saveData, packedData) Then

                        Dim container As SaveLib.SaveContainer = Nothing
                        Try
                            container = New SaveLib.SaveContainer(TextBox_SaveFilePath.Text, False)
                            container.OpenMode = 1

                            Dim metaFile As String = container.GetEntry(SaveLib.SaveContainer.EntryType.Meta).FilePath

                            Dim dataFile As String = container.ExtractEntry(0, SaveLib.SaveContainer.EntryType.Data)

                            ' The container is closed before the upload because the meta path and
                            ' extracted data file are already held as strings.
                            container.Close(False)

                            Dim uploadError As Exception = Nothing

                            ownerForm.AddLog(GetLanguageText(""), MainForm.LogType.NewLine, IconHelper.IconType.Info)

                            ' Free text goes as UTF-8 hex, so "A" becomes 41; title and
                            ' description are joined with CRLF into one field, and the size sent
                            ' is the compressed length, not the raw one.
                            If CloudLib.UploadFile(saveHash, ownerForm.Account.UserId, ownerForm.Account.Token, metaFile, CStr(CInt(packedData.LongLength)), currentSaveType.ToString(), dataFile, ToHexString(Encoding.UTF8.GetBytes(TextBoxX1.Text)), ToHexString(Encoding.UTF8.GetBytes(TextBox_Title.Text & vbCrLf & TextBox_Description.Text)).ToLower(), packedData, uploadError) Then
                                ownerForm.AddLog(GetLanguageText(""), MainForm.LogType.NewLine, IconHelper.IconType.Success)
                                Dim dr As DialogResult = MessageBox.Show(GetLanguageText(""), GetLanguageText(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else

                                ' Rethrowing the returned error sends an upload failure to the
                                ' same handler as container errors, so both are logged and shown.
                                Throw uploadError
                            End If

                        Catch ex As Exception
                            ownerForm.AddLog(ex.Message, MainForm.LogType.NewLine, IconHelper.IconType.Error)

                            Dim dr As DialogResult = MessageBox.Show(GetLanguageText("") & vbCrLf & GetLanguageText("") & ex.Message, GetLanguageText(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try

                        ' Closes again, ignoring errors, because the Catch can be reached before
                        ' the first Close, or with container still Nothing.
                        Try
                            container.Close(False)
                        Catch ex As Exception
                        End Try

                    End If

                Else
                    ownerForm.AddLog(GetLanguageText(""), MainForm.LogType.NewLine, IconHelper.IconType.Error)
                End If
            Else
                ownerForm.AddLog(GetLanguageText(""), MainForm.LogType.NewLine, IconHelper.IconType.Error)
            End If

        End If

        ownerForm.AddLog("", MainForm.LogType.Normal, IconHelper.IconType.None)

        ShowLoading(False, False)
    End Sub

    ''' <summary>
    ''' Re-reading resets currentSaveType and the title on every call, so a failed read leaves
    ''' UNKNOWN and an empty title instead of stale values.
    ''' </summary>
    Private Function Sub_ReadConfig(filepath As String, Optional newLine As Boolean = True) As Boolean
        If newLine Then
            ownerForm.AddLog(GetLanguageText(""), MainForm.LogType.NewLine, IconHelper.IconType.Info)

        Else
            ownerForm.AddLog(GetLanguageText(""), MainForm.LogType.Append, IconHelper.IconType.Info)

        End If
        Dim readError As Exception = Nothing

        Dim saveFile As New SaveFileInfo(filepath)
        saveFile.Load(readError, False)

        If saveFile.IsOpen Then

            currentSaveType = saveFile.SaveType
            TextBox_Title.Text = saveFile.Title
            needCheck = True

        Else

            currentSaveType = RDR2_Class.SaveTypes.UNKNOWN

            needCheck = False
            TextBox_Title.Text = Nothing

        End If
        ' CleanUp runs whether or not the file opened.
        saveFile.CleanUp()


        Return needCheck
    End Function


    ''' <summary>
    ''' Showing brings LoadingPanel forward by sending MainPanel back, and hiding does the reverse;
    ''' both reset the frame index.
    ''' </summary>
    Public Sub ShowLoading(Optional show As Boolean = False, Optional reverse As Boolean = False)
        Me.picChangeDirection = reverse

        If show Then
            LoadingPanelTimer.Start()
            currentPicIndex = 0
            MainPanel.SendToBack()
        Else
            currentPicIndex = 0
            LoadingPanelTimer.Stop()
            LoadingPanel.SendToBack()
        End If
    End Sub


    ''' <summary>
    ''' The index is wrapped before use: going forward with four frames gives 0,1,2,3 then 4 wraps
    ''' to 0, and in reverse 0 steps to -1, which wraps to 3 on the next tick.
    ''' </summary>
    Private Sub LoadingPanelTimer_Tick(sender As Object, e As EventArgs) Handles LoadingPanelTimer.Tick
        If currentPicIndex >= previewImgs.Count Then
            currentPicIndex = 0
        ElseIf currentPicIndex < 0 Then
            currentPicIndex = previewImgs.Count - 1

        End If

        Try
            ' With no frames, index 0 is out of range and the exception is swallowed, so the panel
            ' keeps its old image.
            LoadingPanel.Style.BackgroundImage = previewImgs(currentPicIndex)
        Catch ex As Exception
        End Try
        If picChangeDirection Then
            currentPicIndex -= 1
        Else
            currentPicIndex += 1
        End If
        RefreshUI()
    End Sub

End Class
