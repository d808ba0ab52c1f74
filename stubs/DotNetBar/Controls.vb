' Stand-in for DevComponents DotNetBar, written from the program's callers: buttons, labels, panels, tooltips and the Controls namespace.

Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button

        Private Shared ReadOnly Tips As New ToolTip()
        Private ReadOnly _subItems As New SubItemsCollection(Me)
        Private _image As Image
        Private _imageSize As Size
        Private _tooltip As String

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
            ' A ButtonX draws its own face (its ColorTable), so it does not take its parent's background.
            BackColor = SystemColors.Control
        End Sub

        Private _colorTable As eButtonColor

        ''' <summary>The Blue table paints the button blue.</summary>
        Public Property ColorTable As eButtonColor
            Get
                Return _colorTable
            End Get
            Set(ByVal value As eButtonColor)
                _colorTable = value
                If value = eButtonColor.Blue Then BackColor = Color.SteelBlue
            End Set
        End Property

        Public Property Style As eDotNetBarStyle
        Public Property AutoExpandOnClick As Boolean

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return _subItems
            End Get
        End Property

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                ShowImage()
            End Set
        End Property

        Public Property ImageFixedSize As Size
            Get
                Return _imageSize
            End Get
            Set(ByVal value As Size)
                _imageSize = value
                ShowImage()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return eImagePosition.Top
            End Get
            Set(ByVal value As eImagePosition)
                TextImageRelation = TextImageRelation.ImageAboveText
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(ByVal value As String)
                _tooltip = value
                Tips.SetToolTip(Me, value)
            End Set
        End Property

        Private Sub ShowImage()
            If _image IsNot Nothing AndAlso _imageSize.Width > 0 AndAlso _imageSize.Height > 0 Then
                MyBase.Image = New Bitmap(_image, _imageSize)
            Else
                MyBase.Image = _image
            End If
        End Sub

        ''' <summary>A button with sub items drops them down as a menu.</summary>
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If _subItems.Count > 0 Then
                Dim menu As New ContextMenuStrip() With {.Font = Font}
                BaseItem.FillMenu(menu.Items, _subItems)
                AddHandler menu.Closed, Sub(s, a) BeginInvoke(New MethodInvoker(AddressOf menu.Dispose))
                menu.Show(Me, New Point(0, Height))
            End If
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class LabelX
        Inherits Label

        Private _h As StringAlignment = StringAlignment.Near
        Private _v As StringAlignment = StringAlignment.Center

        Public Sub New()
            UseMnemonic = False
            TextAlign = ContentAlignment.MiddleLeft
            ImageAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle
        Public Property WordWrap As Boolean
        Public Property ImageTextSpacing As Integer

        Public Property TextAlignment As StringAlignment
            Get
                Return _h
            End Get
            Set(ByVal value As StringAlignment)
                _h = value
                Align()
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return _v
            End Get
            Set(ByVal value As StringAlignment)
                _v = value
                Align()
            End Set
        End Property

        Public Property PaddingLeft As Integer
            Get
                Return Padding.Left
            End Get
            Set(ByVal value As Integer)
                Padding = New Padding(value, Padding.Top, Padding.Right, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingRight As Integer
            Get
                Return Padding.Right
            End Get
            Set(ByVal value As Integer)
                Padding = New Padding(Padding.Left, Padding.Top, value, Padding.Bottom)
            End Set
        End Property

        Private Sub Align()
            TextAlign = CType((1 << CInt(_h)) * (1 << (4 * CInt(_v))), ContentAlignment)
        End Sub
    End Class

    ''' <summary>Panel painted from its Style: gradient back colours, background image and border.</summary>
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Property Style As New ItemStyle()
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Dim r As Rectangle = ClientRectangle
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim c1 As Color = Style.BackColor1.Color
            If Not c1.IsEmpty AndAlso c1.A > 0 Then
                Dim c2 As Color = If(Style.BackColor2.Color.IsEmpty, c1, Style.BackColor2.Color)
                Using b As New Drawing2D.LinearGradientBrush(r, c1, c2, Style.GradientAngle)
                    e.Graphics.FillRectangle(b, r)
                End Using
            End If
            Dim img As Image = Style.BackgroundImage
            If img Is Nothing Then Return
            Select Case Style.BackgroundImagePosition
                Case eBackgroundImagePosition.Stretch
                    e.Graphics.DrawImage(img, r)
                Case eBackgroundImagePosition.Center
                    e.Graphics.DrawImage(img, (r.Width - img.Width) \ 2, (r.Height - img.Height) \ 2, img.Width, img.Height)
                Case Else
                    Using b As New TextureBrush(img)
                        e.Graphics.FillRectangle(b, r)
                    End Using
            End Select
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not String.IsNullOrEmpty(Text) Then
                Dim fore As Color = If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color)
                Using b As New SolidBrush(fore), f As New StringFormat() With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center}
                    e.Graphics.DrawString(Text, Font, b, ClientRectangle, f)
                End Using
            End If
            If Style.Border <> eBorderType.None AndAlso Not Style.BorderColor.Color.IsEmpty Then
                Using p As New Pen(Style.BorderColor.Color)
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub
    End Class

    Public Class SuperTooltipInfo
        Public Sub New()
        End Sub

        Public Sub New(ByVal headerText As String, ByVal bodyText As String, ByVal footerText As String, ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor)
            Me.HeaderText = headerText
            Me.BodyText = bodyText
            Me.FooterText = footerText
            Me.BodyImage = bodyImage
            Me.Color = color
        End Sub

        Public Sub New(ByVal headerText As String, ByVal bodyText As String, ByVal footerText As String, ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor, ByVal headerVisible As Boolean, ByVal footerVisible As Boolean, ByVal customSize As Size)
            Me.New(headerText, bodyText, footerText, bodyImage, footerImage, color)
            Me.CustomSize = customSize
        End Sub

        Public Property CustomSize As Size
        Public Property HeaderText As String
        Public Property BodyText As String
        Public Property FooterText As String
        Public Property BodyImage As Image
        Public Property Color As eTooltipColor

        Public Property Body As String
            Get
                Return BodyText
            End Get
            Set(ByVal value As String)
                BodyText = value
            End Set
        End Property

        Public Property BodyColor As eTooltipColor
            Get
                Return Color
            End Get
            Set(ByVal value As eTooltipColor)
                Color = value
            End Set
        End Property

        Friend Function ToText() As String
            Return String.Join(vbCrLf, New String() {HeaderText, BodyText, FooterText}.Where(Function(s) Not String.IsNullOrEmpty(s)))
        End Function
    End Class

    ''' <summary>Keeps one SuperTooltipInfo per control or item and shows its text in a ToolTip.</summary>
    Public Class SuperTooltip
        Inherits Component
        Public Property Enabled As Boolean = True

        Private ReadOnly _infos As New Dictionary(Of Object, SuperTooltipInfo)
        Private ReadOnly _keys As New Dictionary(Of Control, Object)
        Private ReadOnly _tip As New ToolTip() With {.ShowAlways = True}
        Private _shownOn As Control

        Public Property DefaultTooltipSettings As SuperTooltipInfo
        Public Property MinimumTooltipSize As Size
        Public Property PositionBelowMouse As Boolean
        Public Property PositionBelowControl As Boolean
        Public Property CheckTooltipPosition As Boolean
        Public Property CheckOnScreenPosition As Boolean
        Public Property AntiAlias As Boolean
        Public Property DefaultFont As Boolean
        Public Property IgnoreFormActiveState As Boolean

        Public Property ShowTooltipImmediately As Boolean
            Get
                Return _tip.InitialDelay = 0
            End Get
            Set(ByVal value As Boolean)
                _tip.InitialDelay = If(value, 0, 500)
            End Set
        End Property

        Public Sub SetSuperTooltip(ByVal component As Object, ByVal info As SuperTooltipInfo)
            If component Is Nothing Then Return
            If info Is Nothing Then _infos.Remove(component) Else _infos(component) = info
            Dim item As BaseItem = TryCast(component, BaseItem)
            If item IsNot Nothing Then
                item.TipOwner = Me
                If item.View IsNot Nothing Then Attach(item.View, item)
            ElseIf TypeOf component Is Control Then
                Attach(DirectCast(component, Control), component)
            End If
        End Sub

        Public Function GetSuperTooltip(ByVal component As Object) As SuperTooltipInfo
            Dim info As SuperTooltipInfo = Nothing
            If component IsNot Nothing Then _infos.TryGetValue(component, info)
            Return info
        End Function

        Public Sub ShowTooltip(ByVal component As Object)
            Dim ctrl As Control = TryCast(component, Control)
            Dim info As SuperTooltipInfo = GetSuperTooltip(component)
            If ctrl Is Nothing OrElse info Is Nothing Then Return
            _shownOn = ctrl
            _tip.Show(info.ToText(), ctrl, 0, ctrl.Height, 3000)
        End Sub

        Public Sub HideTooltip()
            If _shownOn IsNot Nothing AndAlso Not _shownOn.IsDisposed Then _tip.Hide(_shownOn)
            _shownOn = Nothing
        End Sub

        ''' <summary>The text is read again whenever the mouse enters, since callers change the info in place.</summary>
        Friend Sub Attach(ByVal ctrl As Control, ByVal key As Object)
            If Not _keys.ContainsKey(ctrl) Then
                AddHandler ctrl.MouseEnter, AddressOf Control_MouseEnter
                AddHandler ctrl.Disposed, Sub(s, e) _keys.Remove(ctrl)
            End If
            _keys(ctrl) = key
            Control_MouseEnter(ctrl, EventArgs.Empty)
        End Sub

        Private Sub Control_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
            Dim ctrl As Control = DirectCast(sender, Control)
            Dim key As Object = Nothing
            If Not _keys.TryGetValue(ctrl, key) Then Return
            Dim info As SuperTooltipInfo = GetSuperTooltip(key)
            _tip.SetToolTip(ctrl, If(info Is Nothing, Nothing, info.ToText()))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class MessageBoxEx
        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>A short message shown over a control for a while.</summary>
    Public NotInheritable Class ToastNotification
        Private Sub New()
        End Sub

        Public Shared Property ToastBackColor As Color = Color.FromArgb(64, 64, 64)
        Public Shared Property ToastForeColor As Color = Color.White
        Public Shared Property CustomGlowColor As Color
        Public Shared Property DefaultToastGlowColor As eToastGlowColor

        Public Shared Function Show(ByVal parent As Control, ByVal message As String) As IntPtr
            Show(parent, message, Nothing, 3000, DefaultToastGlowColor, eToastPosition.MiddleCenter)
            Return IntPtr.Zero
        End Function

        Public Shared Sub Show(ByVal parent As Control, ByVal message As String, ByVal image As Image, ByVal timeoutInterval As Integer, ByVal glowColor As eToastGlowColor, ByVal position As eToastPosition)
            If parent Is Nothing OrElse parent.IsDisposed Then Return
            Dim host As Control = If(parent.FindForm(), parent)
            Dim toast As New Label With {.AutoSize = True, .Padding = New Padding(12), .BackColor = ToastBackColor,
                .ForeColor = ToastForeColor, .Text = message, .Font = parent.Font, .UseMnemonic = False}
            If image IsNot Nothing Then
                toast.Image = image
                toast.ImageAlign = ContentAlignment.MiddleLeft
                toast.Padding = New Padding(image.Width + 18, 12, 12, 12)
                toast.MinimumSize = New Size(0, image.Height + 24)
            End If
            host.Controls.Add(toast)
            Dim center As Point = host.PointToClient(parent.PointToScreen(New Point(parent.Width \ 2, parent.Height \ 2)))
            toast.Location = New Point(center.X - toast.Width \ 2, center.Y - toast.Height \ 2)
            toast.BringToFront()
            Dim timer As New Timer With {.Interval = Math.Max(1, timeoutInterval)}
            Dim close As EventHandler = Sub(s, e)
                                            timer.Dispose()
                                            toast.Dispose()
                                        End Sub
            AddHandler timer.Tick, close
            AddHandler toast.Click, close
            timer.Start()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class CheckBoxX
        Inherits CheckBox
        Public Property BackgroundStyle As New ElementStyle()
        Public Property FocusCuesEnabled As Boolean = True
        Public Property CheckValue As Object
    End Class

    ''' <summary>ComboBox whose items (ComboItem) are drawn with their own colour and image.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle
        Public Property PreventEnterBeep As Boolean
        Public Property WatermarkText As String
        Public Property DisabledBackColor As Color

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim item As Object = Items(e.Index)
                Dim ci As Editors.ComboItem = TryCast(item, Editors.ComboItem)
                Dim x As Integer = e.Bounds.X + 2
                If ci IsNot Nothing AndAlso ci.Image IsNot Nothing Then
                    Dim h As Integer = e.Bounds.Height - 2
                    e.Graphics.DrawImage(ci.Image, x, e.Bounds.Y + 1, h, h)
                    x += h + 3
                End If
                Dim fore As Color = e.ForeColor
                If ci IsNot Nothing AndAlso Not ci.ForeColor.IsEmpty AndAlso (e.State And DrawItemState.Selected) = 0 Then fore = ci.ForeColor
                TextRenderer.DrawText(e.Graphics, GetItemText(item), e.Font, New Rectangle(x, e.Bounds.Y, e.Bounds.Right - x, e.Bounds.Height), fore,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class TextBoxX
        Inherits TextBox
        Public Property Border As New ElementStyle()
        Public Property DisabledBackColor As Color
        Public Property PreventEnterBeep As Boolean
        Public Property WatermarkText As String

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If PreventEnterBeep AndAlso Not Multiline AndAlso e.KeyChar = ChrW(13) Then e.Handled = True
        End Sub
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
        Public Property BackgroundStyle As New ElementStyle()
    End Class

    Public Class ListViewEx
        Inherits ListView
        Public Property Border As New ElementStyle()
        Public Property DisabledBackColor As Color
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property BackgroundStyle As New ElementStyle()
        Public Shadows Property Style As eDotNetBarStyle
    End Class

    ''' <summary>On/off switch: a push-like check box whose caption is OnText or OffText.</summary>
    Public Class SwitchButton
        Inherits CheckBox

        Private _onText As String = "ON"
        Private _offText As String = "OFF"
        Private _onBack, _offBack, _onFore, _offFore As Color
        Public Event ValueChanged As EventHandler

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            FlatStyle = FlatStyle.Flat
            ShowState()
        End Sub

        Public Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle
        Public Property SwitchBackColor As Color
        Public Property SwitchBorderColor As Color
        Public Property SwitchWidth As Integer

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(ByVal v As Boolean)
                Checked = v
            End Set
        End Property

        Public Property OnText As String
            Get
                Return _onText
            End Get
            Set(ByVal v As String)
                _onText = v
                ShowState()
            End Set
        End Property

        Public Property OffText As String
            Get
                Return _offText
            End Get
            Set(ByVal v As String)
                _offText = v
                ShowState()
            End Set
        End Property

        Public Property OnBackColor As Color
            Get
                Return _onBack
            End Get
            Set(ByVal v As Color)
                _onBack = v
                ShowState()
            End Set
        End Property

        Public Property OffBackColor As Color
            Get
                Return _offBack
            End Get
            Set(ByVal v As Color)
                _offBack = v
                ShowState()
            End Set
        End Property

        Public Property OnTextColor As Color
            Get
                Return _onFore
            End Get
            Set(ByVal v As Color)
                _onFore = v
                ShowState()
            End Set
        End Property

        Public Property OffTextColor As Color
            Get
                Return _offFore
            End Get
            Set(ByVal v As Color)
                _offFore = v
                ShowState()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return FlatAppearance.BorderColor
            End Get
            Set(ByVal v As Color)
                If Not v.IsEmpty Then FlatAppearance.BorderColor = v
            End Set
        End Property

        Private Sub ShowState()
            Text = If(Checked, _onText, _offText)
            Dim back As Color = If(Checked, _onBack, _offBack)
            Dim fore As Color = If(Checked, _onFore, _offFore)
            If Not back.IsEmpty Then BackColor = back : FlatAppearance.CheckedBackColor = back
            If Not fore.IsEmpty Then ForeColor = fore
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            ShowState()
            MyBase.OnCheckedChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A horizontal (or vertical) line across the middle of the control.</summary>
    Public Class Line
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.Transparent
        End Sub

        Public Property VerticalLine As Boolean

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Using p As New Pen(ForeColor)
                If VerticalLine Then
                    e.Graphics.DrawLine(p, Width \ 2, 0, Width \ 2, Height)
                Else
                    e.Graphics.DrawLine(p, 0, Height \ 2, Width, Height \ 2)
                End If
            End Using
        End Sub
    End Class

    ''' <summary>Message bar with an image, a text, an options link and a close button.</summary>
    Public Class WarningBox
        Inherits Panel

        Private ReadOnly _picture As New PictureBox With {.Dock = DockStyle.Left, .Width = 24, .SizeMode = PictureBoxSizeMode.CenterImage}
        Private ReadOnly _label As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .UseMnemonic = False}
        Private ReadOnly _options As New LinkLabel With {.Dock = DockStyle.Right, .AutoSize = True, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly _close As New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = "X", .FlatStyle = FlatStyle.Flat}
        Private ReadOnly _tip As New ToolTip()
        Public Event OptionsClick As EventHandler
        Public Event CloseClick As EventHandler

        Public Sub New()
            _close.FlatAppearance.BorderSize = 0
            Controls.AddRange(New Control() {_label, _options, _close, _picture})
            AddHandler _options.LinkClicked, Sub(s, e) RaiseEvent OptionsClick(Me, EventArgs.Empty)
            AddHandler _close.Click, Sub(s, e) RaiseEvent CloseClick(Me, EventArgs.Empty)
        End Sub

        Public Property OptionsButtonText As String
            Get
                Return _options.Text
            End Get
            Set(ByVal value As String)
                _options.Text = value
            End Set
        End Property

        Public Property CloseButtonTooltip As String
            Get
                Return _tip.GetToolTip(_close)
            End Get
            Set(ByVal value As String)
                _tip.SetToolTip(_close, value)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _picture.Image
            End Get
            Set(ByVal value As Image)
                _picture.Image = value
                If value IsNot Nothing Then _picture.Width = value.Width + 8
            End Set
        End Property

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return _label.Text
            End Get
            Set(ByVal value As String)
                _label.Text = value
            End Set
        End Property
    End Class

End Namespace
