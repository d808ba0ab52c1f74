' Stand-in for DevComponents DotNetBar, written from the program's callers: items, item collections and the context menu bar.

Namespace DevComponents.DotNetBar

    ''' <summary>Common base of the items. Hosts (menus, tile panels, tab strips) build their own view of an item.</summary>
    Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _image As Image
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private ReadOnly _subItems As SubItemsCollection
        Friend Owner As Object
        Friend View As Control
        Friend TipOwner As SuperTooltip

        Public Event Click As EventHandler

        Public Sub New()
            _subItems = New SubItemsCollection(Me)
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public Property Cursor As Cursor
        Public Property Tooltip As String
        Public Property GlobalItem As Boolean

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return _subItems
            End Get
        End Property

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Refreshes the view and tells the host to redraw.</summary>
        Friend Sub Changed()
            If View IsNot Nothing Then UpdateView()
            Dim host As Control = HostControl()
            If host IsNot Nothing Then host.Invalidate()
        End Sub

        Friend Function HostControl() As Control
            Dim o As Object = Owner
            While TypeOf o Is BaseItem
                o = DirectCast(o, BaseItem).Owner
            End While
            Return TryCast(o, Control)
        End Function

        Friend Overridable Sub UpdateView()
            View.Text = _text
            View.Visible = _visible
            View.Enabled = _enabled
            If Cursor IsNot Nothing Then View.Cursor = Cursor
        End Sub

        ''' <summary>The entry this item shows in a drop-down menu, or Nothing.</summary>
        Friend Overridable Function CreateMenuItem() As ToolStripItem
            Dim item As New ToolStripMenuItem(_text, _image)
            AddHandler item.Click, Sub(s, e) RaiseClick()
            Return item
        End Function

        ''' <summary>The control this item shows on a tile panel.</summary>
        Friend Overridable Function CreateView() As Control
            Dim lbl As New Label With {.AutoSize = True, .BackColor = Color.Transparent, .Image = _image,
                .ImageAlign = ContentAlignment.TopCenter, .TextAlign = ContentAlignment.BottomCenter}
            If _image IsNot Nothing Then lbl.AutoSize = False : lbl.Size = New Size(Math.Max(_image.Width, 60), _image.Height + 20)
            AddHandler lbl.Click, Sub(s, e) RaiseClick()
            Return lbl
        End Function

        Friend Function GetView() As Control
            If View Is Nothing OrElse View.IsDisposed Then
                View = CreateView()
                UpdateView()
                If TipOwner IsNot Nothing Then TipOwner.Attach(View, Me)
            End If
            Return View
        End Function

        ''' <summary>Fills a menu from a list of items; containers give their sub items.</summary>
        Friend Shared Sub FillMenu(ByVal target As ToolStripItemCollection, ByVal items As IEnumerable(Of BaseItem))
            For Each it As BaseItem In items
                If Not it.Visible Then Continue For
                If TypeOf it Is ItemContainer Then
                    FillMenu(target, it.SubItems)
                    Continue For
                End If
                Dim mi As ToolStripItem = it.CreateMenuItem()
                If mi Is Nothing Then Continue For
                mi.Enabled = it.Enabled
                If Not String.IsNullOrEmpty(it.Tooltip) Then mi.ToolTipText = it.Tooltip
                Dim drop As ToolStripMenuItem = TryCast(mi, ToolStripMenuItem)
                If drop IsNot Nothing AndAlso it.SubItems.Count > 0 Then FillMenu(drop.DropDownItems, it.SubItems)
                target.Add(mi)
            Next
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso View IsNot Nothing Then View.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class SubItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseItem)
        Private ReadOnly _owner As Object
        Friend Event ItemsChanged As EventHandler

        Friend Sub New(ByVal owner As Object)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal items As BaseItem())
            For Each it As BaseItem In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            RaiseEvent ItemsChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.SetItem(index, item)
            item.Owner = _owner
            RaiseEvent ItemsChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent ItemsChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent ItemsChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Private _fore As Color = Color.Empty
        Public Property ColorTable As eButtonColor
        Public Property ButtonStyle As eButtonStyle
        Public Property AutoExpandOnClick As Boolean
        Public Property ImageFixedSize As Size
        Public Property HotForeColor As Color
        Public Property HoverImage As Image

        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(ByVal value As Color)
                _fore = value
                Changed()
            End Set
        End Property

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim img As Image = Image
            If img IsNot Nothing AndAlso ImageFixedSize.Width > 0 AndAlso ImageFixedSize.Height > 0 Then img = New Bitmap(img, ImageFixedSize)
            Dim item As New ToolStripMenuItem(Text, img)
            If Not _fore.IsEmpty Then item.ForeColor = _fore
            AddHandler item.Click, Sub(s, e) If SubItems.Count = 0 Then RaiseClick()
            Return item
        End Function
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Public Property PaddingBottom As Integer
        Public Property ImagePosition As eImagePosition
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property SingleLineColor As Color
        Public Property PaddingTop As Integer
        Public Property PaddingLeft As Integer

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim item As New ToolStripLabel(Text, Image)
            If Not ForeColor.IsEmpty Then item.ForeColor = ForeColor
            AddHandler item.Click, Sub(s, e) RaiseClick()
            Return item
        End Function
    End Class

    Public Class ItemContainer
        Inherits BaseItem
        Public Property TitleStyle As New ElementStyle()
        Public Property BackgroundStyle As New ElementStyle()
        Public Property LayoutOrientation As eOrientation
        Public Property MultiLine As Boolean

        Public Sub New()
            AddHandler SubItems.ItemsChanged, Sub(s, e) If View IsNot Nothing Then FillView()
        End Sub

        Friend Overrides Function CreateView() As Control
            Dim panel As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink,
                .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Transparent}
            View = panel
            FillView()
            Return panel
        End Function

        Friend Overrides Sub UpdateView()
            View.Visible = Visible
        End Sub

        Private Sub FillView()
            View.Controls.Clear()
            For Each it As BaseItem In SubItems
                View.Controls.Add(it.GetView())
            Next
        End Sub
    End Class

    Public Class SliderItem
        Inherits BaseItem
        Public Property LabelVisible As Boolean = True
        Private _value As Integer
        Public Event ValueChanged As EventHandler

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(ByVal v As Integer)
                If v = _value Then Return
                _value = v
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim bar As New TrackBar With {.Minimum = 0, .Maximum = 100, .TickStyle = TickStyle.None, .AutoSize = False, .Height = 28}
            bar.Value = Math.Max(0, Math.Min(100, Value))
            AddHandler bar.ValueChanged, Sub(s, e) Value = bar.Value
            Return New ToolStripControlHost(bar)
        End Function
    End Class

    ''' <summary>Padding of a switch item's text (its sides are set one by one).</summary>
    Public Class ItemPadding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    Public Class SwitchButtonItem
        Inherits BaseItem
        Private _value As Boolean
        Public Event ValueChanged As EventHandler
        Public Property OnText As String = "ON"
        Public Property OffText As String = "OFF"
        Public Property TextPadding As New ItemPadding()
        Public Property OnBackColor As Color
        Public Property OffBackColor As Color
        Public Property OnTextColor As Color
        Public Property OffTextColor As Color
        Public Property TextColor As Color
        Public Property SwitchBackColor As Color
        Public Property SwitchBorderColor As Color
        Public Property SwitchWidth As Integer
        Public Property ButtonWidth As Integer

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(ByVal v As Boolean)
                If v = _value Then Return
                _value = v
                Changed()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim item As New ToolStripMenuItem(Text & " [" & If(_value, OnText, OffText) & "]", Image) With {.Checked = _value}
            AddHandler item.Click, Sub(s, e)
                                       Value = Not _value
                                       RaiseClick()
                                   End Sub
            Return item
        End Function
    End Class

    ''' <summary>Text box in a menu; ControlText is its content.</summary>
    Public Class TextBoxItem
        Inherits BaseItem
        Public Event KeyDown As KeyEventHandler
        Public Property ControlText As String = ""
        Public Property MaxLength As Integer = 32767
        Public Property WatermarkColor As Color

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim box As New ToolStripTextBox() With {.Text = ControlText, .MaxLength = Math.Max(1, MaxLength)}
            AddHandler box.TextChanged, Sub(s, e) ControlText = box.Text
            AddHandler box.KeyDown, Sub(s, e) RaiseEvent KeyDown(Me, e)
            Return box
        End Function
    End Class

    ''' <summary>Item shown by a ComboBox; the box displays its Text.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>The system box of a tab strip (menu and close boxes). Stored only.</summary>
    Public Class TabControlBox
        Inherits BaseItem
        Public ReadOnly Property MenuBox As New BaseItem()
        Public ReadOnly Property CloseBox As New BaseItem()
    End Class

    ''' <summary>
    ''' Holds the items of context menus. It is not shown itself; SetContextMenuEx gives a control a
    ''' context menu built from the sub items of one of the bar's items each time it opens.
    ''' </summary>
    Public Class ContextMenuBar
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _items As New SubItemsCollection(Me)

        Public Sub New()
            Visible = False
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public Property AntiAlias As Boolean
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle
        Public Property DockSide As eDockSide

        Public Sub SetContextMenuEx(ByVal control As Control, ByVal menu As BaseItem)
            If control Is Nothing Then Return
            If menu Is Nothing Then
                control.ContextMenuStrip = Nothing
                Return
            End If
            Dim strip As New ContextMenuStrip()
            AddHandler strip.Opening, Sub(s, e)
                                          strip.Font = Font
                                          strip.Items.Clear()
                                          BaseItem.FillMenu(strip.Items, menu.SubItems)
                                          e.Cancel = strip.Items.Count = 0
                                      End Sub
            control.ContextMenuStrip = strip
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
