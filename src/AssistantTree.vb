''' <summary>
''' A star-rating control that draws a row of up to 24 stars from two pre-rendered strips. Hovering
''' previews a level and clicking commits it. The constructor renders a dark strip as the background
''' and cuts the light strip into 24 left-hand crops, cached in stars by pixel width, so showing a
''' level only swaps the picture box image. ShowStars, UpdateByPosition and SetValue all read that
''' cache and share lastValue as the committed level. Only a click raises ValueChanged, and each
''' commit rewrites the tooltip on both the control and the picture box.
''' </summary>
Public NotInheritable Class AssistantTree

    ''' <summary>
    ''' Keyed by visible width in pixels (index*12), so keys run from 12 to 288, and each image
    ''' shows that many pixels of the light strip from the left.
    ''' </summary>
    Private stars As Dictionary(Of Integer, Image) = New Dictionary(Of Integer, Image)
    '最后一颗星的等级
    Private lastValue As Integer = 24
    '生成用的颗数
    Private MaxValue As Integer = 10
    '工具提示中最后一颗星显示什么字符串
    Private lastCaption As String = Language.HonorDescribe
    Public Sub New(ByVal initialValue As Integer, ByVal caption As String, Optional ByVal count As Integer = 10)

        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.lastValue = initialValue
        Me.lastCaption = caption

        ' Count is kept in 3..25, and below 7 the width becomes count*13+15, so a count of 5 gives
        ' 80 pixels.
        If count < 3 Then
            count = 3
        ElseIf count > 25 Then
            count = 25
        End If
        If count < 7 Then
            '将控件长度调整为设定值
            Me.Size = New Size((count * 13) + 15, 18)
        End If
        ' Only this local copy is clamped, because lastValue already holds the argument as passed,
        ' and the local feeds just the first tooltip text.
        If initialValue > count Then
            initialValue = count
        End If
        '仅在初始化时加载一遍图片，节省性能
        With Me.PictureBox_Slider
            Dim darkLayer As ImagePainter.Layer = CreatePainter(GetResource("")).Blend(GetResource(""))
            Dim lightStars As Image
            Dim tooltipInfo As DevComponents.DotNetBar.SuperTooltipInfo
            Dim starSize As Size
            LoadStarSize(starSize)
            ' The dark strip stays as the background, so the cropped light image drawn over it
            ' lights stars from the left while the rest stay dark.
            .BackgroundImage = darkLayer.Render(starSize, 24)
            Dim lightLayer As ImagePainter.Layer = CreatePainter(GetResource("")).Blend(GetResource(""))
            LoadStarSize(starSize)
            lightStars = lightLayer.Render(starSize, 24)

            For index As Integer = 1 To 24
                ' Level 3 gives key 36, a 36 by 18 crop holding the first three light stars.
                Dim key As Integer = index * 12
                If index = 1 Then
                    Me.stars.Add(key, CropImage(lightStars, 0, 0, key, 18))
                Else
                    Me.stars.Add(key, CropImage(lightStars, 0, 0, key, 18))
                End If
                ClearMemory()
            Next

            tooltipInfo = New DevComponents.DotNetBar.SuperTooltipInfo
            tooltipInfo.Color = DevComponents.DotNetBar.eTooltipColor.Lemon

            ' One tooltip object is registered on both the control and the picture box, so
            ' hovering either one shows the same text.
            tooltipInfo.BodyText = Me.lastCaption & initialValue.ToString()
            Me.SuperTooltip.SetSuperTooltip(Me, tooltipInfo)
            Me.SuperTooltip.SetSuperTooltip(Me.PictureBox_Slider, tooltipInfo)
        End With

        '默认重绘
        Me.ShowStars(Me.lastValue)

    End Sub

    Public Delegate Sub ChangeEventHandler(ByVal Value As Integer)
    ''' <summary>设置颗数时触发的事件</summary>
    Public Event ValueChanged As AssistantTree.ChangeEventHandler

    ''' <summary>返回当前颗数</summary>
    Public ReadOnly Property Value() As Integer
        Get
            Return Me.lastValue
        End Get
    End Property

    ''' <summary>设置当前颗数及总颗数</summary>
    Public Sub SetValue(ByVal newValue As Integer, ByVal count As Integer)
        Me.lastValue = newValue
        '让设置的颗数及最后一颗的等级符合范围
        If count < 3 Then
            count = 3
        ElseIf count > 25 Then
            count = 25
        End If
        ' The level is capped at the clamped count, so SetValue(9, 5) stores 5.
        If Me.lastValue > count Then
            Me.lastValue = count
        End If

        '重新调整大小
        If count <> Me.MaxValue Then
            Me.MaxValue = count
            If count < 7 Then
                '将控件长度调整为设定值
                Me.Size = New Size((count * 13) + 15, 18)
            Else
                Me.Size = New Size(106, 18)
            End If
            '调整控件为自动位置
            Dim x As Integer = CInt(Helpers.NumberHelper.Normalize((Me.Parent.Width - Me.Width) / 6))
            Dim y As Integer
            y = Me.Location.Y
            Me.Location = New Point(x, y)
        End If


        '更新工具提示
        Me.SuperTooltip.GetSuperTooltip(Me).BodyText = Me.lastCaption & StarCaptions.GetText(Me.lastValue)
        Me.SuperTooltip.GetSuperTooltip(Me.PictureBox_Slider).BodyText = Me.lastCaption & StarCaptions.GetText(Me.lastValue)
        Me.ShowStars(Me.lastValue)
    End Sub

    '鼠标离开时恢复显示当前颗数
    Private Sub PictureBox_Slider_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox_Slider.MouseLeave
        ' Undoes any hover preview by redrawing the committed level.
        Me.ShowStars(Me.lastValue)
    End Sub

    Private Sub PictureBox_Slider_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox_Slider.Leave
        Me.ShowStars(Me.lastValue)
    End Sub

    Private Sub PictureBox_Slider_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox_Slider.MouseMove
        Me.UpdateByPosition(e.X, False)
    End Sub
    Private Sub PictureBox_Slider_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox_Slider.MouseClick
        Me.UpdateByPosition(e.X, True)
    End Sub
    '第一颗星到最后一颗星的范围
    Private Sub ShowStars(ByVal level As Integer)
        Dim key As Integer = level * 12
        '在字典中寻找生成有这颗的图片
        If Me.stars.ContainsKey(key) Then
            '如果有直接用
            Me.PictureBox_Slider.Image = Me.stars(key)
            ClearMemory()
        Else
            ' A level with no cached key is redrawn at the nearest end, so 0 or less shows one
            ' star and more than 24 shows 24.
            If level < 1 Then
                '鼠标移到左侧溢出
                Me.ShowStars(1)
            ElseIf level > 24 Then
                '鼠标移到右侧溢出
                Me.ShowStars(24)
            End If
        End If
    End Sub

    '颗数及是否变动显示
    Private Sub UpdateByPosition(ByVal x As Integer, ByVal commit As Boolean)
        '查找对应颗数
        For index As Integer = 1 To 24
            Dim key As Integer = index * 12
            ' Takes the first star whose right edge reaches x, so x = 30 picks index 3 (key 36),
            ' while x beyond 288 matches nothing and leaves both the image and the value
            ' unchanged.
            If x <= key Then
                Me.PictureBox_Slider.Image = Me.stars(key)
                ' Only a click commits, while a mouse move previews without changing lastValue or
                ' raising the event.
                If commit Then
                    '值变化
                    Me.lastValue = index
                    Me.SuperTooltip.GetSuperTooltip(Me).BodyText = Me.lastCaption & StarCaptions.GetText(Me.lastValue)
                    Me.SuperTooltip.GetSuperTooltip(Me.PictureBox_Slider).BodyText = Me.lastCaption & StarCaptions.GetText(Me.lastValue)

                    '触发事件
                    RaiseEvent ValueChanged(Me.lastValue)
                End If
                ClearMemory()
                Exit For
            Else
                ClearMemory()
            End If
        Next
    End Sub

End Class
