' Stand-in for DevComponents DotNetBar, written from the program's callers: the AdvTree control with its own node, cell and column model.

Imports System.Collections.ObjectModel

Namespace DevComponents.AdvTree

    Public Enum eView
        Tree
        Tile
    End Enum

    Public Enum eTreeAction
        Code
        Mouse
    End Enum

    Public Enum eCellEditorType
        NumericInteger = 1
    End Enum

    Public Enum eExpandButtonType
        None
    End Enum

    Public Enum eSelectionStyle
        FullRowSelect
    End Enum

    Public Delegate Sub AdvTreeCellBeforeCheckEventHandler(ByVal sender As Object, ByVal e As AdvTreeCellBeforeCheckEventArgs)

    Public Class AdvTreeCellBeforeCheckEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal cell As Cell, ByVal newCheckState As CheckState)
            Me.Cell = cell
            Me.NewCheckState = newCheckState
        End Sub
        Public ReadOnly Property Cell As Cell
        Public ReadOnly Property NewCheckState As CheckState
    End Class

    Public Class AdvTreeCellEventArgs
        Inherits EventArgs
        Public Sub New(ByVal cell As Cell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As Cell
    End Class

    Public Class CellEditEventArgs
        Inherits EventArgs
        Public Sub New(ByVal cell As Cell, ByVal newText As String)
            Me.Cell = cell
            Me.NewText = newText
        End Sub
        Public ReadOnly Property Cell As Cell
        Public Property NewText As String
        Public Property Cancel As Boolean
    End Class

    Public Class TreeNodeMouseEventArgs
        Inherits MouseEventArgs
        Public Sub New(ByVal node As Node, ByVal button As MouseButtons, ByVal clicks As Integer, ByVal x As Integer, ByVal y As Integer)
            MyBase.New(button, clicks, x, y, 0)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As Node
    End Class

    Public Class NodeConnector
        Inherits Component
        Public Property LineColor As Color
        Public Property LineWidth As Integer = 1
    End Class

    Public Class ColumnWidth
        Friend Column As ColumnHeader
        Private _absolute As Integer = 100
        Public Property Absolute As Integer
            Get
                Return _absolute
            End Get
            Set(ByVal value As Integer)
                _absolute = value
                If Column.Tree IsNot Nothing Then Column.Tree.StructureChanged()
            End Set
        End Property
    End Class

    Public Class ColumnHeader
        Inherits Component
        Friend Tree As AdvTree
        Private ReadOnly _width As New ColumnWidth()

        Public Sub New()
            _width.Column = Me
        End Sub

        Public Property Name As String
        Public Property Text As String
        Public Property SortingEnabled As Boolean = True
        Public Property EditorType As eCellEditorType

        Public ReadOnly Property Width As ColumnWidth
            Get
                Return _width
            End Get
        End Property

        ''' <summary>Sorts the tree's nodes by the text of this column's cells.</summary>
        Public Sub Sort(Optional ByVal descending As Boolean = False)
            If Tree IsNot Nothing Then Tree.SortNodes(Tree.Columns.IndexOf(Me), descending)
        End Sub
    End Class

    Public Class ColumnHeaderCollection
        Inherits Collection(Of ColumnHeader)
        Private ReadOnly _tree As AdvTree

        Friend Sub New(ByVal tree As AdvTree)
            _tree = tree
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ColumnHeader)
            MyBase.InsertItem(index, item)
            item.Tree = _tree
            _tree.StructureChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            _tree.StructureChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _tree.StructureChanged()
        End Sub
    End Class

    Public Class Cell
        Inherits Component
        Private _text As String = ""
        Friend ParentNode As Node

        Public Property Tag As Object
        Public Property Editable As Boolean = True
        Public Property EditorType As eCellEditorType
        Private _checked As Boolean

        ''' <summary>The check state; a node's check box is its first cell's.</summary>
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                If ParentNode IsNot Nothing Then ParentNode.Changed(False)
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If ParentNode IsNot Nothing Then ParentNode.Changed(False)
            End Set
        End Property

        Public ReadOnly Property Parent As Node
            Get
                Return ParentNode
            End Get
        End Property
    End Class

    Public Class CellCollection
        Inherits Collection(Of Cell)
        Private ReadOnly _node As Node

        Friend Sub New(ByVal node As Node)
            _node = node
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Cell)
            MyBase.InsertItem(index, item)
            item.ParentNode = _node
            _node.Changed(False)
        End Sub
    End Class

    Public Class Node
        Inherits Component

        Private ReadOnly _cells As CellCollection
        Private ReadOnly _nodes As NodeCollection
        Private _hosted As Control
        Private _image As Image
        Private _expanded, _checkBoxVisible As Boolean
        Friend Collection As NodeCollection
        Friend ParentNode As Node
        Friend RootTree As AdvTree
        Friend TileLabel As Label

        Public Sub New()
            _cells = New CellCollection(Me)
            _cells.Add(New Cell())
            _nodes = New NodeCollection(Nothing, Me)
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public Property DataKey As Object
        Public Property Editable As Boolean = True
        Public Property DragDropEnabled As Boolean = True

        Public Property Text As String
            Get
                Return _cells(0).Text
            End Get
            Set(ByVal value As String)
                _cells(0).Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                Changed(False)
            End Set
        End Property

        ''' <summary>The control shown for this node in tile view.</summary>
        Public Property HostedControl As Control
            Get
                Return _hosted
            End Get
            Set(ByVal value As Control)
                _hosted = value
                Changed(True)
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(ByVal value As Boolean)
                _expanded = value
                Changed(True)
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _cells(0).Checked
            End Get
            Set(ByVal value As Boolean)
                _cells(0).Checked = value
            End Set
        End Property

        Public Property CheckBoxVisible As Boolean
            Get
                Return _checkBoxVisible
            End Get
            Set(ByVal value As Boolean)
                _checkBoxVisible = value
                Changed(False)
            End Set
        End Property

        Public ReadOnly Property Cells As CellCollection
            Get
                Return _cells
            End Get
        End Property

        Public ReadOnly Property Nodes As NodeCollection
            Get
                Return _nodes
            End Get
        End Property

        Public ReadOnly Property HasChildNodes As Boolean
            Get
                Return _nodes.Count > 0
            End Get
        End Property

        Public ReadOnly Property Parent As Node
            Get
                Return ParentNode
            End Get
        End Property

        Public ReadOnly Property TreeControl As AdvTree
            Get
                Dim n As Node = Me
                While n.ParentNode IsNot Nothing
                    n = n.ParentNode
                End While
                Return n.RootTree
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property

        Public Sub Expand()
            Expanded = True
        End Sub

        Public Sub Remove()
            If Collection IsNot Nothing Then Collection.Remove(Me)
        End Sub

        Public Sub EnsureVisible()
            Dim tree As AdvTree = TreeControl
            If tree IsNot Nothing Then tree.EnsureNodeVisible(Me)
        End Sub

        Friend ReadOnly Property Level As Integer
            Get
                Dim l As Integer = 0
                Dim n As Node = ParentNode
                While n IsNot Nothing
                    l += 1
                    n = n.ParentNode
                End While
                Return l
            End Get
        End Property

        Friend Sub Changed(ByVal layout As Boolean)
            Dim tree As AdvTree = TreeControl
            If tree Is Nothing Then Return
            If layout Then tree.StructureChanged() Else tree.NodeChanged(Me)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso TileLabel IsNot Nothing Then TileLabel.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Child nodes of a tree or a node; adding a node takes it out of its previous collection.</summary>
    Public Class NodeCollection
        Inherits Collection(Of Node)
        Private ReadOnly _tree As AdvTree
        Private ReadOnly _node As Node
        Private _bulk As Boolean

        Friend Sub New(ByVal tree As AdvTree, ByVal node As Node)
            _tree = tree
            _node = node
        End Sub

        Private ReadOnly Property Owned As Boolean
            Get
                Return _tree IsNot Nothing OrElse _node IsNot Nothing
            End Get
        End Property

        Public Shadows Function Add(ByVal node As Node) As Integer
            MyBase.Add(node)
            Return IndexOf(node)
        End Function

        Public Sub AddRange(ByVal nodes As Node())
            _bulk = True
            Try
                For Each n As Node In nodes
                    Add(n)
                Next
            Finally
                _bulk = False
            End Try
            Notify()
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Node)
            If Owned AndAlso item.Collection IsNot Nothing Then
                If item.Collection Is Me Then index = Math.Min(index, Count - 1)
                item.Collection.Remove(item)
            End If
            MyBase.InsertItem(index, item)
            If Owned Then Attach(item)
            Notify()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As Node)
            If Owned Then Detach(Me(index))
            MyBase.SetItem(index, item)
            If Owned Then Attach(item)
            Notify()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim item As Node = Me(index)
            Dim tree As AdvTree = OwnerTree()
            MyBase.RemoveItem(index)
            If Owned Then Detach(item)
            Notify(tree)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim tree As AdvTree = OwnerTree()
            If Owned Then
                For Each n As Node In Me
                    Detach(n)
                Next
            End If
            MyBase.ClearItems()
            Notify(tree)
        End Sub

        Private Sub Attach(ByVal n As Node)
            n.Collection = Me
            n.ParentNode = _node
            n.RootTree = _tree
        End Sub

        Private Shared Sub Detach(ByVal n As Node)
            n.Collection = Nothing
            n.ParentNode = Nothing
            n.RootTree = Nothing
        End Sub

        Private Function OwnerTree() As AdvTree
            Return If(_tree, If(_node Is Nothing, Nothing, _node.TreeControl))
        End Function

        Private Sub Notify(Optional ByVal tree As AdvTree = Nothing)
            If _bulk Then Return
            tree = If(tree, OwnerTree())
            If tree IsNot Nothing Then tree.StructureChanged()
        End Sub

        Friend Sub Reorder(ByVal order As List(Of Node))
            Items.Clear()
            For Each n As Node In order
                Items.Add(n)
            Next
        End Sub
    End Class

    ''' <summary>Owner-drawn rows of the tree view; the tree does the work.</summary>
    Friend NotInheritable Class TreePane
        Inherits Panel
        Private ReadOnly _tree As AdvTree

        Friend Sub New(ByVal tree As AdvTree)
            _tree = tree
            Dock = DockStyle.Fill
            AutoScroll = True
            TabStop = True
            SetStyle(ControlStyles.Selectable Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            _tree.PaintStyleBackground(e.Graphics, ClientRectangle)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            _tree.PaintRows(e.Graphics)
        End Sub

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            _tree.EndEdit(True)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
            _tree.RowsMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            _tree.RowsDoubleClick(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            _tree.RowsKeyDown(e)
        End Sub
    End Class

    ''' <summary>Flowing tiles of the tile view: hosted controls or text tiles.</summary>
    Friend NotInheritable Class TilePane
        Inherits FlowLayoutPanel
        Private ReadOnly _tree As AdvTree

        Friend Sub New(ByVal tree As AdvTree)
            _tree = tree
            Dock = DockStyle.Fill
            AutoScroll = True
            Visible = False
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            _tree.PaintStyleBackground(e.Graphics, ClientRectangle)
        End Sub

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' Tree with columns and editable cells (drawn rows), or tile view that lays out each node's
    ''' hosted control (or a text tile). Changes to the nodes are applied once the caller's work
    ''' is done, or at once on Refresh.
    ''' </summary>
    Public Class AdvTree
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _nodes As NodeCollection
        Private ReadOnly _columns As ColumnHeaderCollection
        Private ReadOnly _treePane As TreePane
        Private ReadOnly _tilePane As TilePane
        Private ReadOnly _selected As New List(Of Node)
        Private ReadOnly _rows As New List(Of Node)
        Private _view As eView = eView.Tree
        Private _dirty, _flushQueued, _initializing As Boolean
        Private _tileSize As New Size(150, 40)
        Private _editBox As TextBox
        Private _editCell As Cell
        Private _sortColumn As Integer = -1
        Private _sortDescending As Boolean

        Public Event AfterCellEdit As EventHandler(Of CellEditEventArgs)
        Public Event NodeClick As EventHandler(Of TreeNodeMouseEventArgs)
        Public Event BeforeCheck As AdvTreeCellBeforeCheckEventHandler

        Public Sub New()
            _nodes = New NodeCollection(Me, Nothing)
            _columns = New ColumnHeaderCollection(Me)
            _treePane = New TreePane(Me)
            _tilePane = New TilePane(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = SystemColors.Window
            Controls.Add(_treePane)
            Controls.Add(_tilePane)
        End Sub

        Public ReadOnly Property Nodes As NodeCollection
            Get
                Return _nodes
            End Get
        End Property

        Public ReadOnly Property Columns As ColumnHeaderCollection
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property Styles As New DotNetBar.ElementStyleCollection()
        Public Property BackgroundStyle As New DotNetBar.ElementStyle()
        Public Property NodeStyle As DotNetBar.ElementStyle
        Public Property NodesConnector As NodeConnector
        Public Property PathSeparator As String = "\"
        Public Property MultiSelect As Boolean
        Public Property CellEdit As Boolean
        Public Property LabelEdit As Boolean
        Public Property ColumnsVisible As Boolean = True
        Public Property Indent As Integer = 16
        Public Property DragDropEnabled As Boolean
        Public Property DragDropNodeCopyEnabled As Boolean
        Public Property AllowExternalDrop As Boolean
        Public Property MultiNodeDragDropAllowed As Boolean
        Public Property MultiNodeDragCountVisible As Boolean
        Public Property AllowUserToResizeColumns As Boolean
        Public Property AllowUserToReorderColumns As Boolean
        Public Property HotTracking As Boolean
        Public Property SelectionBox As Boolean
        Public Property SelectionBoxStyle As eSelectionStyle
        Public Property NodeSpacing As Integer
        Public Property NodeHorizontalSpacing As Integer
        Public Property CellHorizontalSpacing As Integer
        Public Property CheckBoxImageChecked As Image
        Public Property ExpandButtonSize As Size
        Public Property ExpandButtonType As eExpandButtonType
        Public Property ExpandWidth As Integer
        Public Property GridColumnLines As Boolean

        Public Property View As eView
            Get
                Return _view
            End Get
            Set(ByVal value As eView)
                EndEdit(True)
                _view = value
                _treePane.Visible = value = eView.Tree
                _tilePane.Visible = value = eView.Tile
                StructureChanged()
            End Set
        End Property

        Public Property TileSize As Size
            Get
                Return _tileSize
            End Get
            Set(ByVal value As Size)
                _tileSize = value
                StructureChanged()
            End Set
        End Property

        Public Property AutoScroll As Boolean
            Get
                Return _tilePane.AutoScroll
            End Get
            Set(ByVal value As Boolean)
                _tilePane.AutoScroll = value
            End Set
        End Property

        Public Property SelectedNode As Node
            Get
                Return If(_selected.Count = 0, Nothing, _selected(_selected.Count - 1))
            End Get
            Set(ByVal value As Node)
                SelectNode(value, eTreeAction.Code)
            End Set
        End Property

        ''' <summary>A snapshot of the selection, in the order the nodes were selected.</summary>
        Public ReadOnly Property SelectedNodes As NodeCollection
            Get
                Dim list As New NodeCollection(Nothing, Nothing)
                For Each n As Node In _selected
                    list.Add(n)
                Next
                Return list
            End Get
        End Property

        Public Sub SelectNode(ByVal node As Node, ByVal action As eTreeAction)
            _selected.Clear()
            If node IsNot Nothing AndAlso node.TreeControl Is Me Then
                _selected.Add(node)
                EnsureNodeVisible(node)
            End If
            SelectionChanged()
        End Sub

        Public Sub RecalcLayout()
            Flush()
        End Sub

        Public Overrides Sub Refresh()
            Flush()
            MyBase.Refresh()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Flush()
        End Sub

        '---- change tracking ----

        Friend Sub StructureChanged()
            _dirty = True
            If _initializing OrElse _flushQueued OrElse Not IsHandleCreated Then Return
            _flushQueued = True
            BeginInvoke(New MethodInvoker(AddressOf QueuedFlush))
        End Sub

        Friend Sub NodeChanged(ByVal node As Node)
            If node.TileLabel IsNot Nothing Then UpdateTile(node)
            _treePane.Invalidate()
        End Sub

        Private Sub QueuedFlush()
            _flushQueued = False
            If Not IsDisposed Then Flush()
        End Sub

        Private Sub Flush()
            If Not _dirty Then Return
            _dirty = False
            _selected.RemoveAll(Function(n) n.TreeControl IsNot Me)
            If _editCell IsNot Nothing AndAlso (_editCell.Parent Is Nothing OrElse _editCell.Parent.TreeControl IsNot Me) Then EndEdit(False)
            BuildRows()
            If _view = eView.Tile Then SyncTiles()
            _treePane.Invalidate()
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            _dirty = True
            Flush()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If _view = eView.Tree Then _treePane.Focus()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            _treePane.ContextMenuStrip = ContextMenuStrip
            _tilePane.ContextMenuStrip = ContextMenuStrip
        End Sub

        Protected Overrides Sub OnBackgroundImageChanged(ByVal e As EventArgs)
            MyBase.OnBackgroundImageChanged(e)
            _treePane.Invalidate()
            _tilePane.Invalidate()
        End Sub

        Private Function AllNodes(ByVal onlyExpanded As Boolean) As List(Of Node)
            Dim result As New List(Of Node)
            Dim walk As Action(Of NodeCollection) = Nothing
            walk = Sub(list)
                       For Each n As Node In list
                           result.Add(n)
                           If n.HasChildNodes AndAlso (n.Expanded OrElse Not onlyExpanded) Then walk(n.Nodes)
                       Next
                   End Sub
            walk(_nodes)
            Return result
        End Function

        Private Sub SelectionChanged()
            For Each n As Node In AllNodes(False)
                If n.TileLabel IsNot Nothing Then UpdateTile(n)
            Next
            _treePane.Invalidate()
        End Sub

        Friend Sub PaintStyleBackground(ByVal g As Graphics, ByVal r As Rectangle)
            If Not BackgroundStyle.BackColor.IsEmpty AndAlso BackgroundStyle.BackColor.A > 0 Then
                Using b As New SolidBrush(BackgroundStyle.BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            If BackgroundImage IsNot Nothing Then
                If BackgroundImageLayout = ImageLayout.Stretch OrElse BackgroundImageLayout = ImageLayout.Zoom Then
                    g.DrawImage(BackgroundImage, r)
                Else
                    g.DrawImage(BackgroundImage, (r.Width - BackgroundImage.Width) \ 2, (r.Height - BackgroundImage.Height) \ 2, BackgroundImage.Width, BackgroundImage.Height)
                End If
            End If
            Dim img As Image = BackgroundStyle.BackgroundImage
            If img IsNot Nothing Then g.DrawImage(img, (r.Width - img.Width) \ 2, (r.Height - img.Height) \ 2, img.Width, img.Height)
        End Sub

        Friend Sub EnsureNodeVisible(ByVal node As Node)
            Dim p As Node = node.ParentNode
            While p IsNot Nothing
                If Not p.Expanded Then p.Expanded = True
                p = p.ParentNode
            End While
            Flush()
            If _view = eView.Tile Then
                Dim c As Control = If(node.HostedControl, node.TileLabel)
                If c IsNot Nothing AndAlso c.Parent Is _tilePane Then _tilePane.ScrollControlIntoView(c)
                Return
            End If
            Dim i As Integer = _rows.IndexOf(node)
            If i < 0 Then Return
            Dim rowH As Integer = RowHeight, view As Integer = _treePane.ClientSize.Height - HeaderHeight
            Dim y As Integer = -_treePane.AutoScrollPosition.Y, top As Integer = i * rowH
            If top < y Then
                y = top
            ElseIf top + rowH > y + view Then
                y = top + rowH - view
            Else
                Return
            End If
            _treePane.AutoScrollPosition = New Point(-_treePane.AutoScrollPosition.X, Math.Max(0, y))
            _treePane.Invalidate()
        End Sub

        '---- sorting ----

        Friend Sub SortNodes(ByVal column As Integer, ByVal descending As Boolean)
            If column < 0 Then Return
            _sortColumn = column
            _sortDescending = descending
            SortList(_nodes, column, descending)
            StructureChanged()
        End Sub

        Private Shared Sub SortList(ByVal list As NodeCollection, ByVal column As Integer, ByVal descending As Boolean)
            Dim order As List(Of Node) = list.ToList()
            Dim keyOf As Func(Of Node, String) = Function(n) If(column < n.Cells.Count, n.Cells(column).Text, "")
            order.Sort(Function(a, b)
                           Dim x As String = keyOf(a), y As String = keyOf(b)
                           Dim dx, dy As Double, tx, ty As Date, r As Integer
                           If Double.TryParse(x, dx) AndAlso Double.TryParse(y, dy) Then
                               r = dx.CompareTo(dy)
                           ElseIf Date.TryParse(x, tx) AndAlso Date.TryParse(y, ty) Then
                               r = tx.CompareTo(ty)
                           Else
                               r = String.Compare(x, y, StringComparison.CurrentCultureIgnoreCase)
                           End If
                           Return If(descending, -r, r)
                       End Function)
            list.Reorder(order)
            For Each n As Node In order
                If n.HasChildNodes Then SortList(n.Nodes, column, descending)
            Next
        End Sub

        '---- tile view ----

        Private Sub SyncTiles()
            Dim want As New List(Of Control)
            For Each n As Node In AllNodes(False)
                Dim c As Control = n.HostedControl
                If c Is Nothing Then c = GetTile(n)
                If Not c.IsDisposed Then want.Add(c)
            Next
            Dim keep As New HashSet(Of Control)(want)
            _tilePane.SuspendLayout()
            For i As Integer = _tilePane.Controls.Count - 1 To 0 Step -1
                If Not keep.Contains(_tilePane.Controls(i)) Then _tilePane.Controls.RemoveAt(i)
            Next
            For i As Integer = 0 To want.Count - 1
                If want(i).Parent IsNot _tilePane Then _tilePane.Controls.Add(want(i))
                If _tilePane.Controls.GetChildIndex(want(i)) <> i Then _tilePane.Controls.SetChildIndex(want(i), i)
            Next
            _tilePane.ResumeLayout()
        End Sub

        Private Function GetTile(ByVal n As Node) As Label
            If n.TileLabel Is Nothing OrElse n.TileLabel.IsDisposed Then
                n.TileLabel = New Label With {.AutoSize = False, .UseMnemonic = False, .AutoEllipsis = True, .TextAlign = ContentAlignment.MiddleLeft, .ImageAlign = ContentAlignment.MiddleLeft}
                AddHandler n.TileLabel.MouseDown, Sub(s, e)
                                                      Dim lbl As Label = DirectCast(s, Label)
                                                      ClickNode(n, e, lbl.Left + e.X, lbl.Top + e.Y)
                                                  End Sub
            End If
            UpdateTile(n)
            Return n.TileLabel
        End Function

        Private Sub UpdateTile(ByVal n As Node)
            Dim lbl As Label = n.TileLabel
            Dim sel As Boolean = _selected.Contains(n)
            lbl.Size = _tileSize
            lbl.Text = n.Text
            lbl.Image = n.Image
            lbl.Padding = New Padding(If(n.Image Is Nothing, 4, n.Image.Width + 8), 0, 4, 0)
            lbl.BackColor = If(sel, SystemColors.Highlight, Color.Transparent)
            lbl.ForeColor = If(sel, SystemColors.HighlightText, ForeColor)
        End Sub

        '---- tree view rows ----

        Private ReadOnly Property RowHeight As Integer
            Get
                Return Math.Max(Font.Height + 6, 18)
            End Get
        End Property

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return If(_columns.Count > 0 AndAlso ColumnsVisible, Font.Height + 8, 0)
            End Get
        End Property

        ''' <summary>Column x positions; without columns the node text fills the width.</summary>
        Private Function ColumnBounds() As List(Of Rectangle)
            Dim result As New List(Of Rectangle)
            Dim x As Integer = 0
            If _columns.Count = 0 Then
                result.Add(New Rectangle(0, 0, Math.Max(_treePane.ClientSize.Width, 1), 0))
            Else
                For Each c As ColumnHeader In _columns
                    result.Add(New Rectangle(x, 0, c.Width.Absolute, 0))
                    x += c.Width.Absolute
                Next
            End If
            Return result
        End Function

        Private Sub BuildRows()
            _rows.Clear()
            If _view = eView.Tree Then _rows.AddRange(AllNodes(True))
            Dim cols As List(Of Rectangle) = ColumnBounds()
            Dim w As Integer = If(_columns.Count = 0, 0, cols(cols.Count - 1).Right)
            _treePane.AutoScrollMinSize = New Size(w, HeaderHeight + _rows.Count * RowHeight)
        End Sub

        Private ReadOnly Property HasLevels As Boolean
            Get
                Return _nodes.Any(Function(n) n.HasChildNodes)
            End Get
        End Property

        ''' <summary>Where the parts of a row's first column start: glyph, check box, image, text.</summary>
        Private Sub FirstColumnParts(ByVal n As Node, ByRef glyphX As Integer, ByRef checkX As Integer, ByRef textX As Integer)
            glyphX = n.Level * Indent
            checkX = glyphX + If(HasLevels, 16, 0)
            textX = checkX + If(n.CheckBoxVisible, 18, 0) + If(n.Image Is Nothing, 2, RowHeight)
        End Sub

        Friend Sub PaintRows(ByVal g As Graphics)
            If _dirty Then Flush()
            Dim rowH As Integer = RowHeight, headH As Integer = HeaderHeight
            Dim ox As Integer = _treePane.AutoScrollPosition.X, oy As Integer = _treePane.AutoScrollPosition.Y + headH
            Dim cols As List(Of Rectangle) = ColumnBounds()
            Dim clientH As Integer = _treePane.ClientSize.Height
            Dim first As Integer = Math.Max(0, -(_treePane.AutoScrollPosition.Y) \ rowH)
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine
            For i As Integer = first To _rows.Count - 1
                Dim y As Integer = oy + i * rowH
                If y > clientH Then Exit For
                Dim n As Node = _rows(i)
                Dim sel As Boolean = _selected.Contains(n)
                Dim fore As Color = If(sel, SystemColors.HighlightText, If(NodeStyle IsNot Nothing AndAlso Not NodeStyle.TextColor.IsEmpty, NodeStyle.TextColor, ForeColor))
                If sel Then g.FillRectangle(SystemBrushes.Highlight, ox, y, Math.Max(_treePane.AutoScrollMinSize.Width, _treePane.ClientSize.Width), rowH)
                For c As Integer = 0 To Math.Min(cols.Count, n.Cells.Count) - 1
                    Dim x As Integer = cols(c).X + ox, w As Integer = cols(c).Width
                    If c = 0 Then
                        Dim gx, cx, tx As Integer
                        FirstColumnParts(n, gx, cx, tx)
                        If n.HasChildNodes Then
                            Dim m As Integer = y + rowH \ 2, gl As Integer = x + gx + 4
                            Using p As New Pen(fore)
                                g.DrawRectangle(p, gl, m - 4, 8, 8)
                                g.DrawLine(p, gl + 2, m, gl + 6, m)
                                If Not n.Expanded Then g.DrawLine(p, gl + 4, m - 2, gl + 4, m + 2)
                            End Using
                        End If
                        If n.CheckBoxVisible Then ControlPaint.DrawCheckBox(g, x + cx + 1, y + (rowH - 14) \ 2, 14, 14, If(n.Checked, ButtonState.Checked, ButtonState.Normal))
                        If n.Image IsNot Nothing Then g.DrawImage(n.Image, x + tx - rowH + 1, y + 1, rowH - 2, rowH - 2)
                        x += tx
                        w -= tx
                    End If
                    If w > 4 Then TextRenderer.DrawText(g, n.Cells(c).Text, Font, New Rectangle(x + 2, y, w - 4, rowH), fore, flags)
                Next
            Next
            If headH > 0 Then
                g.FillRectangle(SystemBrushes.Control, 0, 0, _treePane.ClientSize.Width, headH)
                For c As Integer = 0 To _columns.Count - 1
                    Dim r As New Rectangle(cols(c).X + ox, 0, cols(c).Width, headH)
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.Etched, Border3DSide.Right Or Border3DSide.Bottom)
                    Dim caption As String = _columns(c).Text
                    If c = _sortColumn Then caption &= " " & If(_sortDescending, ChrW(&H25BC), ChrW(&H25B2))
                    TextRenderer.DrawText(g, caption, Font, New Rectangle(r.X + 4, 0, r.Width - 8, headH), SystemColors.ControlText, flags)
                Next
            End If
        End Sub

        Private Function HitTest(ByVal p As Point, ByRef column As Integer) As Node
            If _dirty Then Flush()
            column = -1
            Dim cx As Integer = p.X - _treePane.AutoScrollPosition.X
            Dim cols As List(Of Rectangle) = ColumnBounds()
            For c As Integer = 0 To cols.Count - 1
                If cx >= cols(c).X AndAlso cx < cols(c).Right Then column = c
            Next
            If p.Y < HeaderHeight Then Return Nothing
            Dim i As Integer = (p.Y - HeaderHeight - _treePane.AutoScrollPosition.Y) \ RowHeight
            Return If(i >= 0 AndAlso i < _rows.Count, _rows(i), Nothing)
        End Function

        Friend Sub RowsMouseDown(ByVal e As MouseEventArgs)
            EndEdit(True)
            Dim column As Integer
            If e.Y < HeaderHeight Then
                HitTest(e.Location, column)
                If e.Button = MouseButtons.Left AndAlso column >= 0 AndAlso _columns(column).SortingEnabled Then
                    SortNodes(column, column = _sortColumn AndAlso Not _sortDescending)
                End If
                Return
            End If
            Dim n As Node = HitTest(e.Location, column)
            If n Is Nothing Then Return
            If column = 0 AndAlso e.Button = MouseButtons.Left Then
                Dim gx, chx, tx As Integer
                FirstColumnParts(n, gx, chx, tx)
                Dim x As Integer = e.X - _treePane.AutoScrollPosition.X
                If n.HasChildNodes AndAlso x >= gx AndAlso x < gx + 16 Then
                    n.Expanded = Not n.Expanded
                    Return
                End If
                If n.CheckBoxVisible AndAlso x >= chx AndAlso x < chx + 18 Then
                    ToggleCheck(n)
                    Return
                End If
            End If
            ClickNode(n, e, e.X, e.Y)
        End Sub

        ''' <summary>Selects on click (Ctrl adds, Shift extends when MultiSelect) and raises NodeClick.</summary>
        Private Sub ClickNode(ByVal n As Node, ByVal e As MouseEventArgs, ByVal x As Integer, ByVal y As Integer)
            If e.Button = MouseButtons.Right AndAlso _selected.Contains(n) Then
                ' keep the selection for the context menu
            ElseIf MultiSelect AndAlso (ModifierKeys And Keys.Control) = Keys.Control Then
                If Not _selected.Remove(n) Then _selected.Add(n)
            ElseIf MultiSelect AndAlso (ModifierKeys And Keys.Shift) = Keys.Shift AndAlso _selected.Count > 0 Then
                Dim list As List(Of Node) = If(_view = eView.Tree, _rows, AllNodes(False))
                Dim a As Integer = list.IndexOf(SelectedNode), b As Integer = list.IndexOf(n)
                If a >= 0 AndAlso b >= 0 Then
                    _selected.Clear()
                    For i As Integer = Math.Min(a, b) To Math.Max(a, b)
                        If list(i) IsNot n Then _selected.Add(list(i))
                    Next
                End If
                _selected.Add(n)
            Else
                _selected.Clear()
                _selected.Add(n)
            End If
            SelectionChanged()
            RaiseEvent NodeClick(Me, New TreeNodeMouseEventArgs(n, e.Button, e.Clicks, x, y))
        End Sub

        Private Sub ToggleCheck(ByVal n As Node)
            Dim args As New AdvTreeCellBeforeCheckEventArgs(n.Cells(0), If(n.Checked, CheckState.Unchecked, CheckState.Checked))
            RaiseEvent BeforeCheck(Me, args)
            If Not args.Cancel Then n.Checked = args.NewCheckState = CheckState.Checked
        End Sub

        Friend Sub RowsDoubleClick(ByVal e As MouseEventArgs)
            Dim column As Integer
            Dim n As Node = HitTest(e.Location, column)
            If n Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            If n.HasChildNodes AndAlso Not CanEdit(n, column) Then
                n.Expanded = Not n.Expanded
            Else
                BeginEdit(n, Math.Max(0, column))
            End If
        End Sub

        Friend Sub RowsKeyDown(ByVal e As KeyEventArgs)
            Dim n As Node = SelectedNode
            Dim i As Integer = If(n Is Nothing, -1, _rows.IndexOf(n))
            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.Home, Keys.End
                    If _rows.Count = 0 Then Return
                    Dim j As Integer = If(e.KeyCode = Keys.Up, i - 1, If(e.KeyCode = Keys.Down, i + 1, If(e.KeyCode = Keys.Home, 0, _rows.Count - 1)))
                    SelectNode(_rows(Math.Max(0, Math.Min(_rows.Count - 1, j))), eTreeAction.Code)
                Case Keys.Left, Keys.Right
                    If n IsNot Nothing AndAlso n.HasChildNodes Then n.Expanded = e.KeyCode = Keys.Right
                Case Keys.Space
                    If n IsNot Nothing AndAlso n.CheckBoxVisible Then ToggleCheck(n)
                Case Keys.F2
                    If n Is Nothing Then Return
                    For c As Integer = 0 To n.Cells.Count - 1
                        If CanEdit(n, c) Then
                            BeginEdit(n, c)
                            Return
                        End If
                    Next
                Case Else
                    Return
            End Select
            e.Handled = True
        End Sub

        '---- cell editing ----

        Private Function CanEdit(ByVal n As Node, ByVal column As Integer) As Boolean
            If Not CellEdit OrElse column < 0 OrElse column >= n.Cells.Count Then Return False
            If _columns.Count > 0 AndAlso column >= _columns.Count Then Return False
            If _columns.Count = 0 AndAlso column > 0 Then Return False
            Return n.Cells(column).Editable AndAlso (column > 0 OrElse n.Editable)
        End Function

        Private Function IsNumericCell(ByVal n As Node, ByVal column As Integer) As Boolean
            If n.Cells(column).EditorType = eCellEditorType.NumericInteger Then Return True
            Return column < _columns.Count AndAlso _columns(column).EditorType = eCellEditorType.NumericInteger
        End Function

        Private Sub BeginEdit(ByVal n As Node, ByVal column As Integer)
            If Not CanEdit(n, column) Then Return
            EndEdit(True)
            SelectNode(n, eTreeAction.Code)
            Dim i As Integer = _rows.IndexOf(n)
            If i < 0 Then Return
            Dim cols As List(Of Rectangle) = ColumnBounds()
            Dim x As Integer = cols(column).X, w As Integer = cols(column).Width
            If column = 0 Then
                Dim gx, cx, tx As Integer
                FirstColumnParts(n, gx, cx, tx)
                x += tx
                w -= tx
            End If
            Dim numeric As Boolean = IsNumericCell(n, column)
            _editCell = n.Cells(column)
            _editBox = New TextBox With {.Text = _editCell.Text, .Font = Font, .BorderStyle = BorderStyle.FixedSingle,
                .Bounds = New Rectangle(x + _treePane.AutoScrollPosition.X, HeaderHeight + i * RowHeight + _treePane.AutoScrollPosition.Y, Math.Max(w, 40), RowHeight)}
            Dim box As TextBox = _editBox
            AddHandler box.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then
                                            e.SuppressKeyPress = True
                                            Dim commit As Boolean = e.KeyCode = Keys.Enter
                                            BeginInvoke(New MethodInvoker(Sub() If _editBox Is box Then EndEdit(commit)))
                                        End If
                                    End Sub
            AddHandler box.KeyPress, Sub(s, e)
                                         If numeric AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "-"c Then e.Handled = True
                                     End Sub
            AddHandler box.LostFocus, Sub(s, e) BeginInvoke(New MethodInvoker(Sub() If _editBox Is box Then EndEdit(True)))
            _treePane.Controls.Add(box)
            box.Focus()
            box.SelectAll()
        End Sub

        ''' <summary>Ends an edit; a committed change is offered to AfterCellEdit, which may cancel it or change NewText.</summary>
        Friend Sub EndEdit(ByVal commit As Boolean)
            If _editBox Is Nothing Then Return
            Dim box As TextBox = _editBox, cell As Cell = _editCell
            _editBox = Nothing
            _editCell = Nothing
            Dim newText As String = box.Text
            Dim hadFocus As Boolean = box.Focused
            box.Parent.Controls.Remove(box)
            box.Dispose()
            If hadFocus Then _treePane.Focus()
            If Not commit OrElse newText = cell.Text Then Return
            Dim n As Node = cell.Parent
            If n IsNot Nothing AndAlso IsNumericCell(n, n.Cells.IndexOf(cell)) Then
                Dim v As Integer
                If Not Integer.TryParse(newText, v) Then Return
            End If
            Dim args As New CellEditEventArgs(cell, newText)
            RaiseEvent AfterCellEdit(Me, args)
            If Not args.Cancel Then cell.Text = args.NewText
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _editBox = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
