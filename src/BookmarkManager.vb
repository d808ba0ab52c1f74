Imports System.Net
Imports System.IO

''' <summary>
''' Modal download window; after it closes the caller reads DialogResult (OK or Abort) and
''' LastError.
''' </summary>
Public NotInheritable Class BookmarkManager
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    Private _lastError As Exception = Nothing
    Private ReadOnly _displayName As String = ""
    Private ReadOnly _filePath As String = ""
    Private ReadOnly _url As String = ""
    Private ReadOnly _fileSize As Integer = -1
    Private ReadOnly _markFile As Boolean = False

    Public Sub New(displayName As String, filePath As String, url As String, fileSize As Integer, markFile As Boolean)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = ServerToken.cio(ServerToken.DeployPackage("app")).clm(ServerToken.DeployPackage("icon")).cny()
        Me._displayName = displayName
        Me._url = url
        Me._filePath = filePath
        Me._fileSize = fileSize
        Me._markFile = markFile
        Dim buttons As New IconProvider(IconProvider.AssistantInvoker.Default, IconProvider.ServerAttribute.Default)
        buttons.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(buttons)
    End Sub

    Public Sub New(displayName As String, filePath As String, url As String, sizeUrl As String, markFile As Boolean)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = ServerToken.cio(ServerToken.DeployPackage("app")).clm(ServerToken.DeployPackage("icon")).cny()
        Me._displayName = displayName
        Me._url = url
        Me._filePath = filePath
        Me._fileSize = 0
        Me._markFile = markFile
        Dim buttons As New IconProvider(IconProvider.AssistantInvoker.Default, IconProvider.ServerAttribute.Default)
        buttons.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(buttons)
        ' Any failure, a non-number or a value of zero or less leaves _fileSize at 0, so Load
        ' skips the download and still reports OK.
        Try
            Using client As New WebClient()
                Dim size As Integer = 0
                If Integer.TryParse(client.DownloadString(sizeUrl), size) Then
                    If size > 0 Then
                        Me._fileSize = size
                    End If
                End If
            End Using
        Catch ex As Exception
            Me._fileSize = 0
        End Try
    End Sub

    Public ReadOnly Property LastError As Exception
        Get
            Return _lastError
        End Get
    End Property

    Private Sub BookmarkManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim input As Stream = Nothing
        Dim output As System.IO.FileStream = Nothing
        Me._lastError = Nothing
        Try
            ' A missing name, url or path, or a size of zero or less, skips the download; the
            ' window then closes with OK and no LastError.
            If Not String.IsNullOrEmpty(Me._displayName) Then
                If Not String.IsNullOrEmpty(Me._url) AndAlso Not String.IsNullOrEmpty(Me._filePath) AndAlso Me._fileSize > 0 Then
                    Try
                        My.Computer.FileSystem.DeleteFile(Me._filePath)
                    Catch
                    End Try
                    Using client As New WebClient()
                        TitleLabel.Text = "Downloading " & Me._displayName
                        Dim data(8191) As Byte
                        Dim x As Integer = 1
                        Dim size As Integer = 0
                        input = client.OpenRead(Me._url)
                        output = New System.IO.FileStream(Me._filePath, FileMode.OpenOrCreate, FileAccess.Write)
                        ' OpenOrCreate keeps existing bytes, so truncation is needed if the delete
                        ' above failed; otherwise a shorter download would leave old bytes at the
                        ' end.
                        output.SetLength(0)
                        UpdateProgress(0, Me._fileSize)
                        ' x starts at 1 only to enter the loop; Read returns 0 at end of stream,
                        ' which ends it after adding nothing.
                        Do While x > 0
                            x = input.Read(data, 0, data.Length)
                            If x > 0 Then
                                output.Write(data, 0, x)
                            End If
                            size = size + x
                            UpdateProgress(size)
                        Loop
                        ' Fills the bar even when the stream delivered fewer bytes than the
                        ' expected size.
                        UpdateProgress(Me._fileSize)
                        Try
                            input.Close()
                        Catch
                        End Try
                        Try
                            input.Dispose()
                        Catch
                        End Try
                        Try
                            output.Close()
                        Catch
                        End Try
                        Try
                            output.Dispose()
                        Catch
                        End Try

                        ' Assigning Attributes replaces all flags, so the file ends up with
                        ' ReadOnly as its only attribute.
                        If Me._markFile Then
                            Try
                                If My.Computer.FileSystem.FileExists(Me._filePath) Then
                                    Dim info As New System.IO.FileInfo(Me._filePath)
                                    info.Attributes = FileAttributes.ReadOnly
                                End If
                            Catch
                            End Try
                        End If
                        Me.DialogResult = DialogResult.OK
                    End Using
                    ' Returning here skips the cleanup below, so a finished download is never
                    ' marked Hidden.
                    Return
                End If
            End If
        Catch ex As Exception
            Me._lastError = ex
        End Try

        ' input and output are still Nothing if the failure came before they were opened; the
        ' resulting exceptions are swallowed.
        Try
            input.Close()
        Catch
        End Try
        Try
            input.Dispose()
        Catch
        End Try
        Try
            output.Close()
        Catch
        End Try
        Try
            output.Dispose()
        Catch
        End Try
        ' Reached when the download was skipped or failed; any file left at the path is marked
        ' Hidden instead.
        If Me._markFile Then
            Try
                If My.Computer.FileSystem.FileExists(Me._filePath) Then
                    Dim info As New System.IO.FileInfo(Me._filePath)
                    info.Attributes = FileAttributes.Hidden
                End If
            Catch
            End Try
        End If
        If Me._lastError IsNot Nothing Then
            Me.DialogResult = DialogResult.Abort
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Load runs the download on the UI thread; pumping messages here lets the labels and bar
    ''' repaint.
    ''' </summary>
    Private Sub ProcessEvents()
        Try
            Application.DoEvents()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A maximum of zero or less keeps the current Maximum. With Maximum 20000 and value 8192 the
    ''' label reads "11808 bytes remaining".
    ''' </summary>
    Private Sub UpdateProgress(value As Integer, Optional maximum As Integer = -1)
        If maximum > 0 Then
            ProgressBar.Maximum = maximum
        End If
        ProgressBar.Value = value
        PercentLabel.Text = ServerToken.GenerateConfig(ProgressBar.Value, CLng(ProgressBar.Maximum))
        RemainingLabel.Text = (ProgressBar.Maximum - ProgressBar.Value) & " bytes remaining"
        ProcessEvents()
    End Sub
End Class
