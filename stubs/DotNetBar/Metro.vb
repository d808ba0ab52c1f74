' Stand-in for DevComponents DotNetBar, written from the program's callers: Metro forms, tile panel and tiles.

Namespace DevComponents.DotNetBar.Metro

    ' Only reached through hidden integer casts; the member name is a placeholder.
    Public Enum eMetroTileColor
        [Default]
    End Enum

    ''' <summary>
    ''' Form with a title text that replaces the caption and an optional settings link in the
    ''' top right corner of the client area.
    ''' </summary>
    Public Class MetroForm
        Inherits Form

        Private _title As String = ""
        Private _text As String = ""
        Private ReadOnly _settings As New LinkLabel With {.AutoSize = True, .Text = "SETTINGS", .BackColor = Color.Transparent,
            .Anchor = AnchorStyles.Top Or AnchorStyles.Right}
        Public Event SettingsButtonClick As EventHandler

        Public Sub New()
            AddHandler _settings.LinkClicked, Sub(s, e) OnSettingsButtonClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnSettingsButtonClick(ByVal e As EventArgs)
            RaiseEvent SettingsButtonClick(Me, e)
        End Sub

        Public Property TitleText As String
            Get
                Return _title
            End Get
            Set(ByVal value As String)
                _title = value
                MyBase.Text = If(String.IsNullOrEmpty(_title), _text, _title)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                MyBase.Text = If(String.IsNullOrEmpty(_title), _text, _title)
            End Set
        End Property

        Public Property SettingsButtonText As String
            Get
                Return _settings.Text
            End Get
            Set(ByVal value As String)
                _settings.Text = value
                PlaceSettings()
            End Set
        End Property

        Public Property SettingsButtonVisible As Boolean
            Get
                Return _settings.Parent Is Me
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso _settings.Parent IsNot Me Then
                    Controls.Add(_settings)
                    PlaceSettings()
                ElseIf Not value AndAlso _settings.Parent Is Me Then
                    Controls.Remove(_settings)
                End If
            End Set
        End Property

        Private Sub PlaceSettings()
            If _settings.Parent IsNot Me Then Return
            _settings.Location = New Point(ClientSize.Width - _settings.PreferredWidth - 6, 4)
            _settings.BringToFront()
        End Sub
    End Class

    Public Class MetroAppForm
        Inherits MetroForm
    End Class

    ''' <summary>Shows its items (containers, tiles, labels) as controls in a flowing layout.</summary>
    Public Class MetroTilePanel
        Inherits FlowLayoutPanel

        Private ReadOnly _items As New SubItemsCollection(Me)
        Private _spacing As Integer = 6

        Public Sub New()
            AutoScroll = True
            AddHandler _items.ItemsChanged, Sub(s, e) FillItems()
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public Property BackgroundStyle As New ElementStyle()
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean

        Public Property ItemSpacing As Integer
            Get
                Return _spacing
            End Get
            Set(ByVal value As Integer)
                _spacing = value
                FillItems()
            End Set
        End Property

        Private Sub FillItems()
            SuspendLayout()
            Controls.Clear()
            For Each it As BaseItem In _items
                Dim v As Control = it.GetView()
                v.Margin = New Padding(Math.Max(0, _spacing))
                Controls.Add(v)
            Next
            ResumeLayout()
        End Sub
    End Class

    ''' <summary>A tile: a flat button with image and title that raises Click.</summary>
    Public Class MetroTileItem
        Inherits BaseItem

        Private _checked As Boolean
        Private _tileSize As New Size(150, 120)
        Private _titleColor As Color = Color.Empty
        Private _titleAlign As ContentAlignment = ContentAlignment.BottomLeft
        Public Event CheckedChanged As EventHandler

        Public Property TitleTextFont As Font
        Public Property TitleText As String
        Public Property TileStyle As New ElementStyle()
        Public Property TileColor As eMetroTileColor
        Public Property SymbolColor As Color

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                If value = _checked Then Return
                _checked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property TileSize As Size
            Get
                Return _tileSize
            End Get
            Set(ByVal value As Size)
                _tileSize = value
                Changed()
            End Set
        End Property

        Public Property TitleTextColor As Color
            Get
                Return _titleColor
            End Get
            Set(ByVal value As Color)
                _titleColor = value
                Changed()
            End Set
        End Property

        Public Property TitleTextAlignment As ContentAlignment
            Get
                Return _titleAlign
            End Get
            Set(ByVal value As ContentAlignment)
                _titleAlign = value
                Changed()
            End Set
        End Property

        Friend Overrides Function CreateView() As Control
            Dim b As New Button With {.FlatStyle = FlatStyle.Flat, .TextImageRelation = TextImageRelation.Overlay, .UseMnemonic = False}
            b.FlatAppearance.BorderSize = 0
            AddHandler b.Click, Sub(s, e) RaiseClick()
            Return b
        End Function

        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim b As Button = DirectCast(View, Button)
            If _tileSize.Width > 0 AndAlso _tileSize.Height > 0 Then b.Size = _tileSize
            b.Image = Image
            b.TextAlign = _titleAlign
            If Not _titleColor.IsEmpty Then b.ForeColor = _titleColor
            If TitleTextFont IsNot Nothing Then b.Font = TitleTextFont
            If Not TileStyle.BackColor.IsEmpty Then b.BackColor = TileStyle.BackColor
        End Sub
    End Class

End Namespace
