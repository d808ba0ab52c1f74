Imports System.Reflection
Imports RedDeadRedemptionSaveEditor

' The launcher window (VectorService), created without being shown: its status panel and its hex reader.
Public Class LauncherTests

    Private Shared Function Field(ByVal launcher As VectorService, ByVal name As String) As Object
        Return GetType(VectorService).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(launcher)
    End Function

    <Fact>
    Public Sub TheStatusPanelIsRebuiltOnlyWhenItsKindOrIconChanges()
        Using launcher As New VectorService()
            launcher.SetStatus("a", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.Loading)
            Assert.Equal(RegistryQueue.RegistryService.Info, Field(launcher, "statusSave"))
            launcher.SetStatus("b", RegistryQueue.RegistryService.lastCaption, IconProvider.AssistantInvoker.None)
            Assert.Equal(RegistryQueue.RegistryService.Info, Field(launcher, "statusSave"))
            Assert.Equal(IconProvider.AssistantInvoker.Loading, Field(launcher, "save_"))
            launcher.SetStatus("c", RegistryQueue.RegistryService.Info, IconProvider.AssistantInvoker.None)
            Assert.Equal(IconProvider.AssistantInvoker.None, Field(launcher, "save_"))
        End Using
    End Sub

    <Fact>
    Public Sub HexTextBecomesBytesAndCanBeReversed()
        Dim hexToBytes As MethodInfo = GetType(VectorService).GetMethod("HexToBytes", BindingFlags.NonPublic Or BindingFlags.Static)
        Assert.Equal(New Byte() {&HA, &HB1, &HFF}, hexToBytes.Invoke(Nothing, New Object() {"0AB1FF", False}))
        Assert.Equal(New Byte() {&HFF, &HB1, &HA}, hexToBytes.Invoke(Nothing, New Object() {"0AB1FF", True}))
    End Sub

    <Fact>
    Public Sub EachTileOpensTheSharedEditorInItsLayoutAndClosingTheLauncherClosesIt()
        Using launcher As New VectorService()
            Dim click As Action(Of String) = Sub(tile) GetType(VectorService).GetMethod(tile & "MetroTileItem_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(launcher, New Object() {Nothing, EventArgs.Empty})
            Dim layout As Func(Of RegistryQueue, Object) = Function(window) GetType(RegistryQueue).GetField("currentLayout", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window)
            click("RDR2")
            Dim editor As RegistryQueue = CType(Field(launcher, "DotNetCLRStatus"), RegistryQueue)
            Assert.Equal(RegistryQueue.EditorLayout.RDR2, layout(editor))
            Assert.True(editor.Visible AndAlso editor.Enabled)
            Assert.False(launcher.Enabled)
            click("RDR1")
            Assert.Same(editor, Field(launcher, "DotNetCLRStatus"))
            Assert.Equal(RegistryQueue.EditorLayout.RDR1, layout(editor))
            GetType(VectorService).GetMethod("VectorService_FormClosing", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(launcher, New Object() {launcher, New FormClosingEventArgs(CloseReason.UserClosing, False)})
            Assert.True(editor.IsDisposed OrElse Not editor.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ReplaceTokensSwapsEachTokenOfTheFirstListForItsPairInTheSecond()
        Dim token As String = AspectResolver.ProcessProject(3209)
        Assert.Equal("a" & AspectResolver.ProcessProject(3236) & "b", VectorService.ReplaceTokens("a" & token & "b"))
        Assert.Equal("plain", VectorService.ReplaceTokens("plain"))
    End Sub

    <Fact>
    Public Sub TheSettingsButtonOpensTheSettingsDialogAndOkKeepsItsValue()
        Dim settings As RedDeadRedemptionSaveEditor.My.MySettings = RedDeadRedemptionSaveEditor.My.MySettings.Default
        Dim before As Boolean = settings.LimitTextBoxLength
        Using launcher As New VectorService(), clock As New Timer() With {.Interval = 50}
            AddHandler clock.Tick, Sub()
                                       For Each dialog As BuilderConverter In Application.OpenForms.OfType(Of BuilderConverter)().Where(Function(f) f.Visible).ToArray()
                                           dialog.LimitTextBoxLengthCheck.Checked = Not before
                                           dialog.OkButton.PerformClick()
                                       Next
                                   End Sub
            clock.Start()
            GetType(DevComponents.DotNetBar.Metro.MetroForm).GetMethod("OnSettingsButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(launcher, New Object() {EventArgs.Empty})
        End Using
        Assert.Equal(Not before, settings.LimitTextBoxLength)
        settings.LimitTextBoxLength = before
        settings.Save()
    End Sub

    ''' <summary>
    ''' The program runs as its own process with an empty home (nothing cached), since its closing
    ''' path ends the process. No host answers, so the update check ends in the closing message,
    ''' whose caption is its hidden title; xdotool answers it, and the program exits.
    ''' </summary>
    <Fact>
    Public Sub WithNoReplyAndNothingCachedTheUpdateCheckEndsInTheClosingMessageAndTheExit()
        Dim home As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(home)
        Dim start As New ProcessStartInfo("mono", """" & GetType(VectorService).Assembly.Location & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("HOME") = home
        Using program As Diagnostics.Process = Diagnostics.Process.Start(start)
            Dim box As String = ""
            Dim waited As Stopwatch = Stopwatch.StartNew()
            While box = "" AndAlso waited.Elapsed.TotalSeconds < 60
                Threading.Thread.Sleep(500)
                Dim search As New ProcessStartInfo("xdotool", "search --name " & AspectResolver.ProcessProject(3160)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
                Using finder As Diagnostics.Process = Diagnostics.Process.Start(search)
                    box = finder.StandardOutput.ReadToEnd().Trim()
                    finder.WaitForExit()
                End Using
            End While
            Assert.NotEqual("", box)
            Assert.False(program.HasExited)
            Diagnostics.Process.Start("xdotool", "key --window " & box.Split(ChrW(10))(0) & " Return").WaitForExit()
            Assert.True(program.WaitForExit(30000))
            Assert.NotEqual(0, program.ExitCode)
        End Using
    End Sub

End Class
