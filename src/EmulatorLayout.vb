''' <summary>
''' Shows one image from an array of level images and lets the user pick a level from 0 to 96 by
''' pointing at the picture, with rows near the top giving higher levels. Moving the mouse previews
''' the pointed level, a left press stores it and raises Build, and leaving the picture restores the
''' image for the stored level. While the infinite switch is on, the last image is shown and mouse
''' input is ignored. HasChanged compares the current state with the level and switch state given to
''' the constructor.
''' </summary>
Public NotInheritable Class EmulatorLayout

    ''' <summary>
    ''' Stored level; rounded, it is also the index of the image shown when the mouse is not over
    ''' the picture.
    ''' </summary>
    Private MaximumValue As Single = 96.0!
    ''' <summary> The image[] items.</summary>
    Private ImageItems() As Image
    Private Alive As Boolean = True
    ''' <summary>
    ''' Level given at construction, kept so HasChanged can detect an edit.
    ''' </summary>
    Private InitialValue As Single

    Public Sub New(ByVal images() As Image, ByVal value As Integer, ByVal infinite As Boolean, ByVal tooltipText As String, Optional ByVal hideMenu As Boolean = False)
        InitializeComponent()
        ' The Tag keeps the starting switch state so Lifed can tell whether the user has toggled
        ' it.
        INFINITE_Switch.Tag = infinite
        INFINITE_Switch.Value = infinite
        ImageItems = images
        MaximumValue = value
        InitialValue = value
        If Not hideMenu Then
            ' Sub menus
            ContextMenuBar1.SetContextMenuEx(PictureBox, Honor_ButtonItem)
        End If
        If infinite = True Then
            ' Infinite mode shows the last image; otherwise the image for the stored level is
            ' chosen through the mouse-leave handler.
            PictureBox.Image = ImageItems(ImageItems.Count - 1)
        Else
            PictureBox_MouseLeave(Nothing, EventArgs.Empty)
        End If
        ' Stute super tooltip
        Dim oSuperTooltipInfo As New DevComponents.DotNetBar.SuperTooltipInfo
        oSuperTooltipInfo.BodyText = tooltipText
        oSuperTooltipInfo.Color = DevComponents.DotNetBar.eTooltipColor.Gray
        ' Sub menus
        If Not hideMenu Then
            oSuperTooltipInfo.FooterText = ""
        End If
        ' Tooltip
        SuperTooltip.SetSuperTooltip(PictureBox, oSuperTooltipInfo)
        ' Ini
        If PictureBox.Image Is Nothing Then PictureBox.Image = ImageItems(0)
    End Sub

    ''' <summary>
    ''' Raised after a left press picks a level, passing this control so a handler can read Value.
    ''' </summary>
    Public Event Build As StreamOptions
    Delegate Sub StreamOptions(ByVal VerticalSelect As EmulatorLayout)

    Public ReadOnly Property Lifed As Boolean
        Get
            ' Returns False once the switch differs from its constructed state, whatever Alive
            ' holds.
            If INFINITE_Switch.Value = INFINITE_Switch.Tag Then
                Return Alive
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property Value As Single
        Get
            Return MaximumValue
        End Get
    End Property

    Private Function IndexToValue(ByVal index As Integer) As Single
        ' Negative indices become 0; otherwise the index is used directly as the level.
        Return CSng(Math.Max(CLng(index), 0L))
    End Function

    Private Function ValueToIndex() As Integer
        ' Dividing and multiplying by 96 cancels, so this is the stored level rounded by CInt to
        ' the nearest integer with ties to even, e.g. 50.5 gives 50.
        Return CInt(MaximumValue / 96.0! * 96.0!)
    End Function

    Public Sub BuildImage(ByVal value As UInteger)
        If value < 0 Then
            value = 0
        ElseIf value > 96 Then
            value = 96
        End If
        MaximumValue = value
        PictureBox_MouseLeave(Nothing, EventArgs.Empty)
    End Sub

    Private Sub PictureBox_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox.MouseMove
        ' In infinite mode the picture stays on the last image.
        If INFINITE_Switch.Value Then
            Return
        End If
        Try
            PictureBox.Image = BuildTree(e.Location, False)
        Catch ex As Exception
            PictureBox.Image = Nothing
        End Try
        ' A failed lookup leaves no image, so the first image is shown instead.
        If PictureBox.Image Is Nothing AndAlso ImageItems IsNot Nothing Then PictureBox.Image = ImageItems(0)
    End Sub

    Private Sub PictureBox_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox.MouseDown
        If INFINITE_Switch.Value Then
            Return
        End If
        ' Only the left button commits a level; other buttons leave the stored value untouched.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        Alive = True
        Try
            PictureBox.Image = BuildTree(e.Location, True)
        Catch ex As Exception
            PictureBox.Image = Nothing
        End Try
        If PictureBox.Image Is Nothing AndAlso ImageItems IsNot Nothing Then PictureBox.Image = ImageItems(0)
    End Sub

    Private Sub PictureBox_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox.MouseLeave
        If INFINITE_Switch.Value Then
            Return
        End If
        Try
            ' The constructor does not clamp, so a level beyond the array throws here and falls
            ' back to the first image below; after Clear the missing array also throws, leaving
            ' the picture blank.
            PictureBox.Image = ImageItems(ValueToIndex())
        Catch ex As Exception
            PictureBox.Image = Nothing
        End Try
        If PictureBox.Image Is Nothing AndAlso ImageItems IsNot Nothing Then PictureBox.Image = ImageItems(0)
    End Sub

    Private Function BuildTree(ByVal location As Point, Optional ByVal raise As Boolean = False) As Image
        Dim index As Integer = 0
        ' The point (0,0) skips the mapping, keeps index 0 and raises nothing.
        If Not location = New Drawing.Point() Then
            If location.Y >= 0 Then
                Dim level As Integer = 96
                Dim row As Integer = 1
                Do
                    ' Each level covers a 2-pixel band from the top: Y up to 2 gives 96, up to 4
                    ' gives 95; e.g. Y=5 fails rows 1 and 2 and matches row 3, giving 94. Y above
                    ' 194 never matches and keeps index 0.
                    If location.Y <= row * 2 Then
                        index = level
                        Exit Do
                    End If
                    level -= 1
                    Application.DoEvents()
                    row += 1
                Loop While row <= 97
            End If
            If index > 96 Then
                index -= 1
            End If
            If raise = True Then
                ' Only a committing press writes the level and notifies listeners; mouse-move
                ' previews leave it unchanged.
                MaximumValue = IndexToValue(index)
                RaiseEvent Build(Me)
            End If
        End If
        If ImageItems IsNot Nothing AndAlso ImageItems.Count > 0 Then
            ' An index past the array end falls back to the first image.
            If index < ImageItems.Count Then
                Return ImageItems(index)
            End If
            Return ImageItems(0)
        End If
        Return Nothing
    End Function

    Private Sub INFINITE_Switch_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles INFINITE_Switch.ValueChanged
        If ImageItems IsNot Nothing Then
            ' Turning infinite off restores the image for the stored level.
            If INFINITE_Switch.Value Then
                PictureBox.Image = ImageItems(ImageItems.Count - 1)
                Return
            End If
            PictureBox_MouseLeave(Nothing, EventArgs.Empty)
        End If
    End Sub

    Public Sub Clear()
        MaximumValue = 96.0!
        Alive = True
        PictureBox.Image = Nothing
        ' With no images, the mouse handlers and the switch leave the picture blank.
        ImageItems = Nothing
        Me.Refresh()
    End Sub

    Public ReadOnly Property HasChanged As Boolean
        Get
            ' Changed means the switch was toggled or the stored level differs from the one passed
            ' at construction.
            Return Not Lifed OrElse MaximumValue <> InitialValue
        End Get
    End Property

    ''' <summary>
    ''' The chosen level as text; empty while infinite is on, which the character page stores as
    ''' the part's flag.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return If(INFINITE_Switch.Value, "", Value.ToString())
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
        End Set
    End Property

    Public ReadOnly Property SelectedValue As Single
        Get
            ' Same value as Value and ProcessProject, reachable under several names.
            Return Value
        End Get
    End Property

    Public Sub DeployPackage()
        Clear()
    End Sub

    Public Function ProcessProject() As Single
        Return Value
    End Function

    Public Sub ProcessProject(ByVal value As UInteger)
        BuildImage(value)
    End Sub

    Public Sub anchorTransform()
        Clear()
    End Sub
End Class
