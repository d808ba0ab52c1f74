' Implements a picture-based slider control. The constructor loads three images from the class
' resources and resizes them to the slider size. It then pre-builds 101 frames, one for each
' percent from 0 to 100, by passing the plain and active images to CreateScaledImageFromImages.
' Setup and ReDimSlider map a position in 0..value_max to a percent that selects a frame, and
' DiffValue maps the percent back. The mouse handlers pass the pointer's X coordinate to
' SliderPosition as a frame index, and every path rewrites both tooltips with the caption's "{0}"
' replaced.
Imports DevComponents.DotNetBar
Imports System.ComponentModel
Public NotInheritable Class ToolboxStream

    Private value_min As Integer = 0
    Private value_max As Integer = 100
    ''' <summary>
    ''' A value of -1 means no default has been recorded yet. The first ReDimSlider stores its
    ''' percent here, and SliderPosition never goes below it.
    ''' </summary>
    Private value_default As Integer = -1
    ''' <summary>
    ''' Holds a percent from 0 to 100 and is used directly as the index into pictures.
    ''' </summary>
    Private value_curr As Integer = 0

    Private caption As String = String.Empty

    Private display_ratio As Boolean = False

    ''' <summary>
    ''' Filled once by the constructor with frames for percents 0 to 100, and emptied by Reset.
    ''' </summary>
    Private pictures As List(Of Image) = New List(Of Image)

    ''' <summary>
    ''' Is True only between MouseDown and MouseUp, so MouseMove tracks the pointer only while the
    ''' button is held.
    ''' </summary>
    Private follow_mouse As Boolean = False

    Public Sub New(ByVal min As Integer, ByVal max As Integer, ByVal caption_text As String, ByVal show_ratio As Boolean)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.value_min = min
        Me.value_max = max
        Me.caption = caption_text
        Me.display_ratio = show_ratio

        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(ToolboxStream))
        Dim original_image = CType(resources.GetObject("BodyPart_Image_Location_Hard"), Image)

        Dim size_slider As Size
        GetSize(size_slider)
        Dim background = original_image.ResizeImageEx(size_slider, 3)
        ' The original is disposed only when ResizeImageEx returned a new object, so a returned
        ' original stays usable.
        If Not Object.ReferenceEquals(background, original_image) Then original_image.Dispose()

        Dim original_image_frame = CType(resources.GetObject("BodyPart_Image_Location_Frame"), Image)

        GetSize(size_slider)
        Dim background_frame = original_image_frame.ResizeImageEx(size_slider, 3)
        If Not Object.ReferenceEquals(background_frame, original_image_frame) Then original_image_frame.Dispose()

        Dim original_image_active = CType(resources.GetObject("BodyPart_Image_Location_Hard_A"), Image)

        GetSize(size_slider)
        Dim background_active = original_image_active.ResizeImageEx(size_slider, 3)
        If Not Object.ReferenceEquals(background_active, original_image_active) Then original_image_active.Dispose()

        ' Running from 0 to 100 inclusive gives 101 frames, matching the 0..100 clamp on
        ' value_curr. DoEvents keeps the UI responsive during the loop.
        For thisone = 0 To 100 Step 1
            pictures.Add(CreateScaledImageFromImages(background, background_active, thisone, 100.0F))
            Application.DoEvents()
        Next

        ' A source image is kept if any frame is that same object.
        If Not pictures.Contains(background) Then background.Dispose()
        If Not pictures.Contains(background_active) Then background_active.Dispose()

        Me.PictureBox_Slider.BackgroundImage = background_frame

        Dim info As New SuperTooltipInfo
        info.Color = DevComponents.DotNetBar.eTooltipColor.Gray


        ' Sets the starting tooltip text that ReDimSlider and SliderPosition later overwrite.
        If show_ratio Then
            info.BodyText = Me.caption.Replace("{0}", GenerateTooltipByValue(0, Me.value_max))
        Else
            info.BodyText = Me.caption.Replace("{0}", (Me.value_min + 1).ToString())
        End If

        SuperTooltip.SetSuperTooltip(Me, info)
        SuperTooltip.SetSuperTooltip(PictureBox_Slider, info)

        ' This first call starts the slider at value_min and records value_default.
        ReDimSlider(Me.value_min)
    End Sub

    Public Sub Setup(ByVal position As Integer, ByVal max As Integer)
        Me.value_max = max
        ' A max of zero or less would make ReDimSlider divide by zero, so it becomes 1, the
        ' position becomes 0, and the control is disabled.
        If Me.value_max <= 0 Then
            position = 0
            Me.value_max = 1
            Me.Enabled = False
        Else
            Me.Enabled = True
        End If

        ReDimSlider(position)
    End Sub
    Public Sub ReDimSlider(ByVal position As Integer)
        ' The position is clamped to 0..value_max first and then raised to value_min, so value_min
        ' wins when it exceeds value_max.
        If position < 0 Then
            position = 0
        ElseIf position > Me.value_max Then
            position = Me.value_max
        End If
        If position < Me.value_min Then
            position = Me.value_min
        End If

        If position > 0 Then
            ' The division is done in floating point and CInt rounds the result. For example,
            ' position 25 with value_max 50 gives 100*25/50.0 = 50, which selects frame 50.
            Me.value_curr = CInt(100 * position / (1.0 * Me.value_max))
        Else
            Me.value_curr = 0
        End If

        If Me.value_curr < 0 Then
            Me.value_curr = 0
        ElseIf Me.value_curr > 100 Then
            Me.value_curr = 100
        End If

        If Me.value_default = -1 Then
            Me.value_default = Me.value_curr
        End If

        PictureBox_Slider.Image = pictures(Me.value_curr)
        If Me.display_ratio Then
            ' The tooltip shows the requested position, not the rounded percent.
            SuperTooltip.GetSuperTooltip(Me).BodyText = Me.caption.Replace("{0}", GenerateTooltipByValue(position, Me.value_max))
            SuperTooltip.GetSuperTooltip(PictureBox_Slider).BodyText = Me.caption.Replace("{0}", GenerateTooltipByValue(position, Me.value_max))
        Else
            SuperTooltip.GetSuperTooltip(Me).BodyText = Me.caption.Replace("{0}", (position + 1).ToString())
            SuperTooltip.GetSuperTooltip(PictureBox_Slider).BodyText = Me.caption.Replace("{0}", (position + 1).ToString())
        End If
    End Sub

    ''' <summary>
    ''' Reverses the ReDimSlider mapping, so a value can lose precision on the round trip. For
    ''' example, value_max 300 and position 1 give percent 0, which maps back to 0.
    ''' </summary>
    Public Function DiffValue() As Integer
        Dim result As Integer
        Dim value As Integer = CInt(Me.value_curr / 100.0 * Me.value_max)
        If value > Me.value_max Then
            result = Me.value_max
        ElseIf value < 0 Then
            result = Me.value_min
        Else
            result = value
        End If
        Return result
    End Function

    Private Sub SliderPosition(ByVal index As Integer)
        ' The index is the pointer's X pixel. It is raised to value_default first, so dragging
        ' cannot go below the starting percent.
        If index < Me.value_default Then
            index = Me.value_default
        End If

        If index < 0 Then
            PictureBox_Slider.Image = pictures(0)
            Me.value_curr = 0
        ElseIf index > pictures.Count Then
            PictureBox_Slider.Image = pictures(pictures.Count - 1)
            Me.value_curr = pictures.Count - 1
        ElseIf index < pictures.Count Then
            PictureBox_Slider.Image = pictures(index)
            Me.value_curr = index
        End If

        Dim value As Integer = DiffValue()
        ' Compares the old tooltip text with the new text, so the tooltip is shown again only when
        ' the displayed value actually changes.
        Dim changed As Boolean = True
        If Me.display_ratio Then
            If SuperTooltip.GetSuperTooltip(Me).BodyText = Me.caption.Replace("{0}", GenerateTooltipByValue(value, Me.value_max)) Then
                changed = False
            End If
            SuperTooltip.GetSuperTooltip(Me).BodyText = Me.caption.Replace("{0}", GenerateTooltipByValue(value, Me.value_max))
            SuperTooltip.GetSuperTooltip(PictureBox_Slider).BodyText = Me.caption.Replace("{0}", GenerateTooltipByValue(value, Me.value_max))
        Else
            If SuperTooltip.GetSuperTooltip(Me).BodyText = Me.caption.Replace("{0}", (value + 1).ToString()) Then
                changed = False
            End If
            SuperTooltip.GetSuperTooltip(Me).BodyText = Me.caption.Replace("{0}", (value + 1).ToString())
            SuperTooltip.GetSuperTooltip(PictureBox_Slider).BodyText = Me.caption.Replace("{0}", (value + 1).ToString())
        End If

        If changed Then
            SuperTooltip.ShowTooltip(PictureBox_Slider)
        End If
    End Sub

    Private Sub PictureBox_Slider_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox_Slider.MouseDown
        ' A press jumps the slider to the click point and then starts tracking.
        SliderPosition(e.X)
        Me.follow_mouse = True
    End Sub
    Private Sub PictureBox_Slider_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox_Slider.MouseMove
        If Me.follow_mouse Then
            SliderPosition(e.X)
        End If
    End Sub

    Private Sub PictureBox_Slider_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox_Slider.MouseUp
        Me.follow_mouse = False
    End Sub

    Public Sub Reset()
        Me.value_min = 0
        Me.value_max = 100
        Me.value_default = -1
        Me.value_curr = 0
        Me.caption = String.Empty

        ' The images are detached from the picture box before the frames are disposed, so the box
        ' is not left holding disposed images.
        PictureBox_Slider.BackgroundImage = Nothing
        PictureBox_Slider.Image = Nothing
        If pictures.Count > 0 Then
            For thisone = 0 To pictures.Count - 1 Step 1
                ' An exception from one Dispose is ignored, so the remaining frames are still
                ' disposed.
                Try
                    pictures(thisone).Dispose()
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next
            pictures.Clear()
        End If
        ' Repaints the control now that it has no images.
        Me.Refresh()
    End Sub
End Class
