''' <summary>
''' Builds a picture control that shows either one still image or an animated strip, chosen by the
''' AssistantInvoker passed to the constructor. Background, Gamerpics, Title and AvatarAwards show a
''' single image and return before the timer starts, while every other type has its source image
''' sliced into 543 by 555 frames held in LocalHost_Slides. Timer_Tick then steps
''' MangedSlide_Counter through those frames, forward for Automatic and backward for Manual,
''' wrapping at both ends. The shared GetImage and GetAssistantType map a type to its image, falling
''' back to the logo resource.
''' </summary>
Public NotInheritable Class IconProvider

    ''' <summary>
    ''' No value after AvatarAwards has an image source in GetAssistantType, so GetImage returns the
    ''' logo for it and the constructor slices the logo instead.
    ''' </summary>
    Public Enum AssistantInvoker
        Boxes
        Logo
        Achievements
        Background
        Gamerpics
        Title
        AvatarAwards
        firstGenerator
        [Default]
        Loading
        Info
        Information
        None
        Normal
    End Enum
    ''' <summary>
    ''' Automatic plays frames forward, Manual plays them backward from the last frame, and with
    ''' Default a tick changes neither the picture nor the counter.
    ''' </summary>
    Public Enum ServerAttribute
        Automatic
        Manual
        [Default]
    End Enum

#Region "Properties"

    ''' <summary>
    ''' Index of the next frame to show; Timer_Tick brings it back into 0 to Count - 1 before and
    ''' after each step.
    ''' </summary>
    Dim MangedSlide_Counter As Integer = 0
    Dim Images_Managed_State As IconProvider.ServerAttribute = ServerAttribute.Automatic
    Dim LocalHost_Slides As New List(Of Image)

#End Region

#Region "Constructors"

    Public Sub New(ByVal Box_Type As AssistantInvoker, ByVal Managed_State As ServerAttribute)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Line1.Visible = False
        Line2.Visible = False
        ' Kept so that Timer_Tick can pick the playback direction on every tick.
        Images_Managed_State = Managed_State
        '--------------------------------------------------------'       
        If Box_Type <> AssistantInvoker.Background Then
            ' Background is the only type that gets no logo behind its image.
            PictureBox.BackgroundImage = My.Resources.Logo
        End If
        LocalHost_Slides.Clear()
        If Box_Type = AssistantInvoker.Background Then
            PictureBox.Size = New Size(543, 555)
            PictureBox.Image = ServerToken.ResizeImage(GetImage(Box_Type), PictureBox.Size, True)
            Return
        End If
        If Box_Type = AssistantInvoker.Gamerpics Then
            PictureBox.Size = New Size(543, 555)
            PictureBox.Image = ServerToken.ResizeImage(GetImage(Box_Type), PictureBox.Size, True)
            Return
        End If
        If Box_Type = AssistantInvoker.Title Then
            PictureBox.Size = New Size(543, 555)
            PictureBox.Image = GetImage(Box_Type)
            PictureBox.BackgroundImageLayout = ImageLayout.Zoom
            Return
        End If
        If Box_Type = AssistantInvoker.AvatarAwards Then
            PictureBox.Size = New Size(543, 555)
            PictureBox.Image = My.Resources.Logo
            PictureBox.BackgroundImage = GetImage(Box_Type)
            PictureBox.BackgroundImageLayout = ImageLayout.Center
            Return
        End If
        ' Types other than Boxes, Logo and Achievements keep the logo as the strip to slice.
        Dim Slides_Image As Image = My.Resources.Logo
        If Box_Type = AssistantInvoker.Boxes Then
            Slides_Image = PackageDictionary.GetGroup("").GetAssistant("").GetImage()
        ElseIf Box_Type = AssistantInvoker.Logo Then
            Slides_Image = PackageDictionary.GetGroup("").GetAssistant("").GetImage()
        ElseIf Box_Type = AssistantInvoker.Achievements Then
            Slides_Image = PackageDictionary.GetGroup("").GetAssistant("").GetImage()
        End If
        If Slides_Image IsNot Nothing Then
            ' The `/` yields a Double and CInt rounds it to the nearest whole number, so a
            ' 1629-pixel-wide image gives 1629 / 543 - 1 = 2 and indices 0 to 2 produce three
            ' frames taken at x = 0, 543 and 1086.
            For Slide_Index As Integer = 0 To CInt(Slides_Image.Width / 543 - 1)
                LocalHost_Slides.Add(ServerToken.PrintForm(Slides_Image, Slide_Index * 543, 0, 543, 555))
                ' Lets the message loop run while frames are taken, so the form stays responsive.
                Application.DoEvents()
            Next
            If Managed_State = ServerAttribute.Manual Then
                ' Manual playback counts down, so it starts at the last frame; with three frames
                ' the counter starts at 2.
                MangedSlide_Counter = LocalHost_Slides.Count - 1
            End If
            ' Shows a frame at once rather than waiting for the first tick.
            PictureBox.Image = LocalHost_Slides(MangedSlide_Counter)
            ' Stops the timer when the control is disposed, so no tick runs against a disposed
            ' picture box, and releases the cut slides.
            AddHandler Me.Disposed, Sub()
                                        StopSlideshow()
                                        For Each Slide As Image In LocalHost_Slides
                                            Slide.Dispose()
                                        Next
                                        LocalHost_Slides.Clear()
                                    End Sub
            Timer.Start()
        End If

    End Sub

#End Region

#Region "Methods"

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        If LocalHost_Slides IsNot Nothing AndAlso LocalHost_Slides.Count > 0 Then

            ' Guards the index before it is used, since the counter is only normalized here and
            ' after the step.
            If MangedSlide_Counter >= LocalHost_Slides.Count Then
                MangedSlide_Counter = 0
            ElseIf MangedSlide_Counter < 0 Then
                MangedSlide_Counter = LocalHost_Slides.Count - 1
            End If

            ' With three frames, Automatic shows frame 2, moves the counter to 3, and the wrap
            ' below resets it to 0.
            If Images_Managed_State = ServerAttribute.Automatic Then 'Auto
                Try
                    PictureBox.Image = LocalHost_Slides(MangedSlide_Counter)
                Catch ex As Exception
                End Try
                MangedSlide_Counter += 1
                Application.DoEvents()

            ElseIf Images_Managed_State = ServerAttribute.Manual Then 'Manual Reversed
                ' With three frames, Manual shows frame 0, moves the counter to -1, and the wrap
                ' below sets it to 2, the last frame.
                Try
                    PictureBox.Image = LocalHost_Slides(MangedSlide_Counter)
                Catch ex As Exception
                End Try
                MangedSlide_Counter -= 1
                Application.DoEvents()
            End If

            If MangedSlide_Counter >= LocalHost_Slides.Count Then
                MangedSlide_Counter = 0
            ElseIf MangedSlide_Counter < 0 Then
                MangedSlide_Counter = LocalHost_Slides.Count - 1
            End If

        End If

    End Sub
    ''' <summary>
    ''' Exceptions from Stop are swallowed, so the Disposed handler still goes on to dispose the
    ''' frames.
    ''' </summary>
    Private Sub StopSlideshow()
        Try
            Timer.Stop()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Sets the tick period in milliseconds, 80 when no argument is given; for slide types the
    ''' constructor has already started the timer.
    ''' </summary>
    Public Sub SetInterval(Optional Interval As Integer = 80)
        Timer.Interval = Interval
    End Sub
    Public Shared Function GetImage(ByVal Box_Type As AssistantInvoker) As Image

        Dim AssistantType = GetAssistantType(Box_Type)
        If AssistantType IsNot Nothing Then Return AssistantType.GetImage()
        Return My.Resources.Logo

    End Function
    ''' <summary>
    ''' Returns the same image as GetImage for every type.
    ''' </summary>
    Public Shared Function ProcessProject(ByVal Box_Type As AssistantInvoker) As Image
        Return GetImage(Box_Type)
    End Function
    ''' <summary>
    ''' Returns a looked-up assistant for Boxes through AvatarAwards; all other values return
    ''' Nothing, which GetImage turns into the logo.
    ''' </summary>
    Public Shared Function GetAssistantType(ByVal Box_Type As AssistantInvoker) As PackageDictionary.GroupAttribute.AssistantType

        If Box_Type = AssistantInvoker.Boxes Then
            Return PackageDictionary.GetGroup("").GetAssistant("")

        ElseIf Box_Type = AssistantInvoker.Logo Then
            Return PackageDictionary.GetGroup("").GetAssistant("")

        ElseIf Box_Type = AssistantInvoker.Achievements Then
            Return PackageDictionary.GetGroup("").GetAssistant("")

        ElseIf Box_Type = AssistantInvoker.Background Then
            Return PackageDictionary.GetGroup("").GetAssistant("")

        ElseIf Box_Type = AssistantInvoker.Gamerpics Then
            Return PackageDictionary.GetGroup("").GetAssistant("")

        ElseIf Box_Type = AssistantInvoker.Title Then
            Return PackageDictionary.GetGroup("").GetAssistant("")

        ElseIf Box_Type = AssistantInvoker.AvatarAwards Then
            Return PackageDictionary.GetGroup("").GetAssistant("")

        End If
        Return Nothing
    End Function

#End Region

End Class
