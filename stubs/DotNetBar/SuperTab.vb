' Stand-in for DevComponents DotNetBar, written from the program's callers: tab strip, tab control, tab items and panels.

Namespace DevComponents.DotNetBar

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class SuperTabItem
        Inherits BaseItem
        Private _attached As Control
        Public Property TabFont As Font
        Public Property SelectedTabFont As Font

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(ByVal value As Control)
                _attached = value
                Dim host As SuperTabControl = TryCast(Owner, SuperTabControl)
                If host IsNot Nothing Then host.ShowSelectedPanel()
            End Set
        End Property
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>
    ''' Tab headers drawn in a row; the selected item is kept by reference. Shared by SuperTabStrip
    ''' and SuperTabControl.
    ''' </summary>
    Friend NotInheritable Class TabHeader
        Private ReadOnly _host As Control
        Private ReadOnly _raise As Action
        Private _selected As SuperTabItem
        Private _pendingIndex As Integer = -1
        Friend ReadOnly Tabs As SubItemsCollection
        Friend TabFont As Font
        Friend SelectedTabFont As Font

        Friend Sub New(ByVal host As Control, ByVal raise As Action)
            _host = host
            _raise = raise
            Tabs = New SubItemsCollection(host)
            AddHandler Tabs.ItemsChanged, AddressOf TabsChanged
        End Sub

        Friend ReadOnly Property Height As Integer
            Get
                Return Math.Max(If(TabFont, _host.Font).Height, If(SelectedTabFont, _host.Font).Height) + 12
            End Get
        End Property

        Private Function VisibleTabs() As List(Of SuperTabItem)
            Return Tabs.OfType(Of SuperTabItem)().Where(Function(t) t.Visible).ToList()
        End Function

        Private Sub TabsChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _selected IsNot Nothing AndAlso Not Tabs.Contains(_selected) Then _selected = Nothing
            If _selected Is Nothing Then SelectIndex(If(_pendingIndex >= 0, _pendingIndex, 0), False)
            _host.Invalidate()
        End Sub

        Friend Property Selected As SuperTabItem
            Get
                Return _selected
            End Get
            Set(ByVal value As SuperTabItem)
                SelectItem(value, True)
            End Set
        End Property

        Friend Sub SelectItem(ByVal value As SuperTabItem, ByVal raise As Boolean)
            If value Is _selected Then Return
            _selected = value
            _host.Invalidate()
            If raise Then _raise() Else If TypeOf _host Is SuperTabControl Then DirectCast(_host, SuperTabControl).ShowSelectedPanel()
        End Sub

        Friend Property SelectedIndex As Integer
            Get
                Return If(_selected Is Nothing, _pendingIndex, Tabs.IndexOf(_selected))
            End Get
            Set(ByVal value As Integer)
                SelectIndex(value, True)
            End Set
        End Property

        Private Sub SelectIndex(ByVal index As Integer, ByVal raise As Boolean)
            If index >= 0 AndAlso index < Tabs.Count AndAlso TypeOf Tabs(index) Is SuperTabItem Then
                _pendingIndex = -1
                SelectItem(DirectCast(Tabs(index), SuperTabItem), raise)
            Else
                _pendingIndex = index
            End If
        End Sub

        Private Function Layout(ByVal g As Graphics) As List(Of KeyValuePair(Of SuperTabItem, Rectangle))
            Dim result As New List(Of KeyValuePair(Of SuperTabItem, Rectangle))
            Dim x As Integer = 2
            For Each t As SuperTabItem In VisibleTabs()
                Dim w As Integer = TextRenderer.MeasureText(g, t.Text, FontOf(t), New Size(Integer.MaxValue, Integer.MaxValue), TextFormatFlags.NoPrefix).Width + 20
                result.Add(New KeyValuePair(Of SuperTabItem, Rectangle)(t, New Rectangle(x, 0, w, If(TypeOf _host Is SuperTabControl, Height, _host.Height))))
                x += w + 2
            Next
            Return result
        End Function

        Private Function FontOf(ByVal t As SuperTabItem) As Font
            If t Is _selected Then Return If(t.SelectedTabFont, If(SelectedTabFont, _host.Font))
            Return If(t.TabFont, If(TabFont, _host.Font))
        End Function

        Friend Sub Paint(ByVal g As Graphics)
            Dim mark As Color = Color.FromArgb(0, 120, 215)
            For Each pair In Layout(g)
                Dim r As Rectangle = pair.Value
                If pair.Key Is _selected Then
                    Using b As New SolidBrush(Color.FromArgb(40, mark))
                        g.FillRectangle(b, r)
                    End Using
                    Using b As New SolidBrush(mark)
                        g.FillRectangle(b, r.X, r.Bottom - 3, r.Width, 3)
                    End Using
                End If
                Dim fore As Color = If(pair.Key.Enabled, _host.ForeColor, SystemColors.GrayText)
                TextRenderer.DrawText(g, pair.Key.Text, FontOf(pair.Key), r, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            Next
        End Sub

        Friend Sub Click(ByVal p As Point)
            Using g As Graphics = _host.CreateGraphics()
                For Each pair In Layout(g)
                    If pair.Value.Contains(p) AndAlso pair.Key.Enabled Then
                        SelectItem(pair.Key, True)
                        Return
                    End If
                Next
            End Using
        End Sub
    End Class

    ''' <summary>Tab headers only; the program swaps the page content in SelectedTabChanged.</summary>
    Public Class SuperTabStrip
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _header As TabHeader
        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            _header = New TabHeader(Me, Sub() RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs()))
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _header.Tabs
            End Get
        End Property

        Public Property SelectedTab As SuperTabItem
            Get
                Return _header.Selected
            End Get
            Set(ByVal value As SuperTabItem)
                _header.Selected = value
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return _header.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                _header.SelectedIndex = value
            End Set
        End Property

        Public Property TabFont As Font
            Get
                Return _header.TabFont
            End Get
            Set(ByVal value As Font)
                _header.TabFont = value
                Invalidate()
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return _header.SelectedTabFont
            End Get
            Set(ByVal value As Font)
                _header.SelectedTabFont = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property ControlBox As New TabControlBox()
        Public Property BackgroundStyle As New ElementStyle()
        Public Property AutoSelectAttachedControl As Boolean = True
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabStyle As eSuperTabStyle
        Public Property TabAlignment As eTabStripAlignment
        Public Property TabLayoutType As eSuperTabLayoutType
        Public Property CloseButtonOnTabsVisible As Boolean
        Public Property CloseButtonOnTabsAlwaysDisplayed As Boolean
        Public Property TabCloseButtonHot As Image

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            _header.Paint(e.Graphics)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then _header.Click(e.Location)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class

    ''' <summary>Tab headers on top; only the selected tab's attached panel is shown below them.</summary>
    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _header As TabHeader
        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            _header = New TabHeader(Me, Sub()
                                            ShowSelectedPanel()
                                            RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs())
                                        End Sub)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _header.Tabs
            End Get
        End Property

        Public Property SelectedTab As SuperTabItem
            Get
                Return _header.Selected
            End Get
            Set(ByVal value As SuperTabItem)
                _header.Selected = value
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return _header.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                _header.SelectedIndex = value
            End Set
        End Property

        Public Property TabFont As Font
            Get
                Return _header.TabFont
            End Get
            Set(ByVal value As Font)
                _header.TabFont = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return _header.SelectedTabFont
            End Get
            Set(ByVal value As Font)
                _header.SelectedTabFont = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property ControlBox As New TabControlBox()
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabStyle As eSuperTabStyle

        ''' <summary>Docked panels fill the area below the headers.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim h As Integer = _header.Height
                Return New Rectangle(0, h, Width, Math.Max(0, Height - h))
            End Get
        End Property

        Friend Sub ShowSelectedPanel()
            Dim shown As Control = If(SelectedTab Is Nothing, Nothing, SelectedTab.AttachedControl)
            For Each c As Control In Controls
                If TypeOf c Is SuperTabControlPanel Then c.Visible = c Is shown
            Next
            If shown IsNot Nothing Then shown.BringToFront()
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ShowSelectedPanel()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            _header.Paint(e.Graphics)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso e.Y < _header.Height Then _header.Click(e.Location)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelectedPanel()
            Invalidate()
        End Sub
    End Class

End Namespace
