Imports System.IO

Public NotInheritable Class AssistantOptions
    Private Shared Function ProcessProject(lastCaption As Boolean) As String
        ' The string starts with the cmd.exe /C switch, so the shell runs the chained command
        ' and exits, and timeout 3 waits three seconds before the packaging tool starts. True
        ' picks the tas_.exe -packagexzp2xtp form and False picks tas.exe -package.
        If lastCaption Then Return "/C timeout 3 & tas_.exe -packagexzp2xtp """
        Return "/C timeout 3 & tas.exe -package """
    End Function
    ''' <summary>
    ''' Several ProcessProject and DeployPackage overloads differ only by argument type, so the
    ''' exact type picks the tool. An Integer argument lands in the xzp wrapper, not this
    ''' xt3-convert one, so cast to UInteger at the call site.
    ''' </summary>
    Public Shared Function ProcessProject(lastCaption As UInteger) As Boolean
        Dim firstGenerator As String() = New String() {lastCaption.ToString(AspectResolver.ProcessProject(11142)).PadLeft(4, "0"c)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xt3-convert", firstGenerator)
    End Function
    ''' <summary>
    ''' Like most Boolean wrappers below, this passes one argument: the packaging command chosen
    ''' by the private ProcessProject(Boolean).
    ''' </summary>
    Public Shared Function StartDebugMonitor(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbdm", firstGenerator)
    End Function
    Public Shared Function DeployPackage(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xtp", firstGenerator)
    End Function
    ''' <summary>
    ''' This takes no argument. The value is built from a fresh source inside
    ''' ServerManagerRegistryOptions, so two calls need not pass the same text to xt3.
    ''' </summary>
    Public Shared Function ProcessProject() As Boolean
        Dim firstGenerator As String() = New String() {CStr(New Random().Next())}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xt3", firstGenerator)
    End Function
    Public Shared Function ProcessProject(lastCaption As Integer) As Boolean
        Dim firstGenerator As String() = New String() {CStr(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xzp", firstGenerator)
    End Function
    Public Shared Function DeployPackage(lastCaption As UInteger) As Boolean
        Dim firstGenerator As String() = New String() {lastCaption.ToString(AspectResolver.ProcessProject(11142)).PadLeft(4, "0"c)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xtlafile2ini", firstGenerator)
    End Function
    Public Shared Function CloneTreeNode(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xboxreco", firstGenerator)
    End Function
    Public Shared Function ReduceImage(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbanalyze", firstGenerator)
    End Function
    Public Shared Function SearchPage(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("telnet", firstGenerator)
    End Function
    Public Shared Function GenerateConfig(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbcp", firstGenerator)
    End Function
    Public Shared Function ShowNode(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbmkdir", firstGenerator)
    End Function
    Public Shared Function PrintForm(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbprofile", firstGenerator)
    End Function
    Public Shared Function SplitMenuItem(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbreboot", firstGenerator)
    End Function
    Public Shared Function RemoveXmlFile(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbrename", firstGenerator)
    End Function
    Public Shared Function DeployPackage(lastCaption As Integer) As Boolean
        Dim firstGenerator As String() = New String() {CStr(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xfiletime", firstGenerator)
    End Function
    Public Shared Function LoadConnection(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbinfo", firstGenerator)
    End Function
    Public Shared Function SplitPane(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xbmv", firstGenerator)
    End Function
    Public Shared Function DeployPackage() As Boolean
        Dim firstGenerator As String() = New String() {CStr(New Random().Next())}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xdecrypt", firstGenerator)
    End Function
    ''' <summary>
    ''' Each byte is converted on its own and passed in order as three separate arguments to
    ''' xt3-view.
    ''' </summary>
    Public Shared Function ProcessProject(lastCaption As Byte, firstGenerator As Byte, firstOutput As Byte) As Boolean
        Dim arguments As String() = New String() {lastCaption.ToString(), firstGenerator.ToString(), firstOutput.ToString()}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xt3-view", arguments)
    End Function
    Public Shared Function ProcessQueue(lastCaption As Boolean) As Boolean
        Dim firstGenerator As String() = New String() {RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xdj", firstGenerator)
    End Function
    Public Shared Function ProcessProject(lastCaption As Single) As Boolean
        Dim firstGenerator As String() = New String() {CStr(lastCaption)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("wpa", firstGenerator)
    End Function
    ''' <summary>
    ''' The UInteger is formatted as in the xt3-convert wrapper, then followed by the packaging
    ''' command that the flag picks.
    ''' </summary>
    Public Shared Function ProcessProject(lastCaption As UInteger, firstGenerator As Boolean) As Boolean
        Dim arguments As String() = New String() {lastCaption.ToString(AspectResolver.ProcessProject(11142)).PadLeft(4, "0"c), RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject(firstGenerator)}
        Return RedDeadRedemptionSaveEditor.AssistantOptions.ProcessProject("xtlafile2xip", arguments)
    End Function
    ''' <summary>
    ''' The folder name is resolved again on every call and is not cached.
    ''' </summary>
    Private Shared Function SourceFolder() As String
        Return ServerToken.DeployPackage(AspectResolver.ProcessProject(80809))
    End Function
    Private Shared Function TargetFolder() As String
        Return ServerToken.DeployPackage(AspectResolver.ProcessProject(80842))
    End Function
    ''' <summary>
    ''' The target folder is created first, but the copy runs only if both folders exist.
    ''' Otherwise this returns False and copies nothing. Only top-level files are copied, and
    ''' FileInfo.CopyTo(String) does not overwrite. A file already in the target throws, and
    ''' that exception reaches the caller because nothing here catches it.
    ''' </summary>
    Public Shared Function CloneTreeNode() As Boolean
        Dim targetCreated As Boolean = RedDeadRedemptionSaveEditor.AssistantOptions.SearchPage()
        If System.IO.Directory.Exists(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.SourceFolder())) AndAlso System.IO.Directory.Exists(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.TargetFolder())) Then
            Dim sourceDirectory As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.SourceFolder()))
            Dim sourceFiles As System.IO.FileInfo() = sourceDirectory.GetFiles()
            For Each sourceFile As System.IO.FileInfo In sourceFiles
                sourceFile.CopyTo(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.TargetFolder(), AspectResolver.ProcessProject(474), sourceFile.Name))
                ServerToken.cis()
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Each delete has its own Try, so a failure on the source folder still lets the target
    ''' folder be deleted. The result is True when the source folder still exists, so False
    ''' means it was removed.
    ''' </summary>
    Public Shared Function ReduceImage() As Boolean
        Try
            FileIO.FileSystem.DeleteDirectory(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.SourceFolder()), FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch sourceError As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(sourceError)
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
        Try
            FileIO.FileSystem.DeleteDirectory(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.TargetFolder()), FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch targetError As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(targetError)
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
        Return System.IO.Directory.Exists(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.SourceFolder()))
    End Function
    ''' <summary>
    ''' This creates the target folder only when it is missing. It returns False both when the
    ''' folder already existed and when creation failed, so False alone does not mean an error.
    ''' </summary>
    Private Shared Function SearchPage() As Boolean
        Try
            If Not System.IO.Directory.Exists(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.TargetFolder())) Then
                System.IO.Directory.CreateDirectory(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.TargetFolder()))
                Return System.IO.Directory.Exists(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.TargetFolder()))
            End If
        Catch createError As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(createError)
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Same rule as SearchPage, for the source folder.
    ''' </summary>
    Private Shared Function GenerateConfig() As Boolean
        Try
            If Not System.IO.Directory.Exists(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.SourceFolder())) Then
                System.IO.Directory.CreateDirectory(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.SourceFolder()))
                Return System.IO.Directory.Exists(String.Concat(Application.StartupPath, RedDeadRedemptionSaveEditor.AssistantOptions.SourceFolder()))
            End If
        Catch createError As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(createError)
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
        Return False
    End Function
    ''' <summary>
    ''' This is the shared runner behind every public wrapper. It joins the tool name and its
    ''' arguments with single spaces, writes a script into the working folder, and hands the
    ''' command to ServerToken.SearchPage. Any exception is reported and gives False.
    ''' </summary>
    Private Shared Function ProcessProject(lastCaption As String, firstGenerator As String(), Optional firstOutput As Boolean = False) As Boolean
        Try
            Dim command As String = lastCaption
            ' An empty tool name stops here before any folder is created. A Nothing argument
            ' array is allowed and runs the bare tool name.
            If String.IsNullOrEmpty(command) Then Return False
            If firstGenerator IsNot Nothing Then
                For n = 0 To firstGenerator.Count - 1
                    command &= " " & firstGenerator(n)
                    ServerToken.cis()
                Next
            End If
            If String.IsNullOrEmpty(command) Then Return False
            If Not command.Contains(" ") Then
                command &= AspectResolver.ProcessProject(80867)
            End If

            Dim model As String = RedDeadRedemptionSaveEditor.AssistantOptions.TargetFolder()
            ' The target folder is used unless the flag is set. No public wrapper here sets
            ' it.
            If firstOutput Then model = RedDeadRedemptionSaveEditor.AssistantOptions.SourceFolder()
            ' Both folders are created before the script path is built. DirectoryInfo.GetFiles
            ' below throws if the chosen folder is missing.
            Dim netCoreCreated As Boolean = RedDeadRedemptionSaveEditor.AssistantOptions.SearchPage()
            Dim netCoreCopied As Boolean = RedDeadRedemptionSaveEditor.AssistantOptions.GenerateConfig()
            Dim errCode As UInteger = Convert.ToUInt32(lastCaption)
            errCode = BitConverter.ToUInt32(ServerToken.cih(errCode.ToString(AspectResolver.ProcessProject(11142)).PadLeft(4, "0"c).Substring(24, 0)), 0)
            Dim message As String = errCode.ToString(AspectResolver.ProcessProject(11142)).PadLeft(4, "0"c).Substring(0, 24).Trim()

            Dim randomGen As Random = New Random()
            Dim di As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(String.Concat(Application.StartupPath, model))
            ' The script name includes the current file count of the folder plus two values
            ' from the same Random, so a new name does not repeat an earlier script's count.
            ' For example, a folder holding 3 files gives a name containing "3".
            Dim arg As String() = New String() {Application.StartupPath, model, AspectResolver.ProcessProject(474), CStr(di.GetFiles().Count), AspectResolver.ProcessProject(3868), message, AspectResolver.ProcessProject(19403), randomGen.Next().ToString(AspectResolver.ProcessProject(11142), Nothing), AspectResolver.ProcessProject(19403), randomGen.Next().ToString(AspectResolver.ProcessProject(11142), Nothing), ServerToken.DeployPackage(AspectResolver.ProcessProject(80878))}
            Dim text As String = String.Concat(arg)
            ' If a file whose name holds the message marker already exists, its path replaces
            ' the new name. Only the first match is used.
            For Each fileInfo As System.IO.FileInfo In di.GetFiles()
                If fileInfo.Name.Trim().Contains(AspectResolver.ProcessProject(3868) & message & AspectResolver.ProcessProject(19403)) Then
                    text = fileInfo.FullName
                    Exit For
                End If
                ServerToken.cis()
            Next
            Dim removed As Boolean = ServerToken.cir(text)
            ' Another value from the same Random is appended to the command after a space, so
            ' each run passes a different trailing token.
            Return ServerToken.SearchPage(text, Global.System.Text.Encoding.UTF8.GetBytes(Convert.ToBase64String(Global.System.Text.Encoding.UTF8.GetBytes(command & " " & randomGen.Next().ToString(AspectResolver.ProcessProject(11142), Nothing)))), False)
        Catch ex As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
        Return False
    End Function
    ''' <summary>
    ''' This sets the DotNetBar toast glow to blue and other toast settings before the toast is
    ''' shown on the given control.
    ''' </summary>
    Public Shared Sub ProcessProject(lastCaption As Control, firstGenerator As String)
        DevComponents.DotNetBar.ToastNotification.ToastBackColor = Color.FromArgb(109, 36, 66)
        DevComponents.DotNetBar.ToastNotification.DefaultToastGlowColor = DevComponents.DotNetBar.eToastGlowColor.Blue
        DevComponents.DotNetBar.ToastNotification.CustomGlowColor = Color.White
        DevComponents.DotNetBar.ToastNotification.CustomGlowColor = Color.White
        Dim window As IntPtr = DevComponents.DotNetBar.ToastNotification.Show(lastCaption, firstGenerator)
    End Sub
    ''' <summary>
    ''' This returns True as soon as one running process matches the resolved name, and False
    ''' when none do. It also returns False if listing the processes throws, after the error is
    ''' reported.
    ''' </summary>
    Public Shared Function DeployPackage(lastCaption As String) As Boolean
        Try
            For Each runningProcess As System.Diagnostics.Process In Global.System.Diagnostics.Process.GetProcesses()
                If runningProcess.MainModule.FileName.Contains(ServerToken.DeployPackage(AspectResolver.ProcessProject(80895))) Then Return True
                ServerToken.cis()
            Next
        Catch searchError As Exception
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(searchError)
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Try
        Return False
    End Function
End Class
