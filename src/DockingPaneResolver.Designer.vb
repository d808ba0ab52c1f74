<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DockingPaneResolver
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DockingPaneResolver))
        Me.Label_Panel_Empty = New DevComponents.DotNetBar.LabelX()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.TextBox_Search = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.AdvTree_Inventory = New DevComponents.AdvTree.AdvTree()
        Me.ColumnHeader1 = New DevComponents.AdvTree.ColumnHeader()
        Me.ColumnHeader2 = New DevComponents.AdvTree.ColumnHeader()
        Me.ColumnHeader3 = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.SearchTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ButtonItem_Options = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_SetAllSelected = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_Replace = New DevComponents.DotNetBar.ButtonItem()
        Me.MainPanel.SuspendLayout()
        CType(Me.AdvTree_Inventory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Panel_Empty
        '
        Me.Label_Panel_Empty.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        '
        '
        Me.Label_Panel_Empty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Panel_Empty.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Label_Panel_Empty.Location = New System.Drawing.Point(12, 62)
        Me.Label_Panel_Empty.Name = "Label_Panel_Empty"
        Me.Label_Panel_Empty.Size = New System.Drawing.Size(140, 140)
        Me.Label_Panel_Empty.TabIndex = 11
        Me.Label_Panel_Empty.TextAlignment = System.Drawing.StringAlignment.Center
        Me.Label_Panel_Empty.Visible = False
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.TextBox_Search)
        Me.MainPanel.Controls.Add(Me.AdvTree_Inventory)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(300, 423)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 19
        '
        'TextBox_Search
        '
        Me.TextBox_Search.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox_Search.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox_Search.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TextBox_Search.Border.Class = "TextBoxBorder"
        Me.TextBox_Search.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Search.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_Search.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Search.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.TextBox_Search.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Search.Location = New System.Drawing.Point(2, 2)
        Me.TextBox_Search.Name = "TextBox_Search"
        Me.TextBox_Search.PreventEnterBeep = True
        Me.TextBox_Search.Size = New System.Drawing.Size(296, 21)
        Me.TextBox_Search.TabIndex = 18
        Me.TextBox_Search.WatermarkText = "Search"
        '
        'AdvTree_Inventory
        '
        Me.AdvTree_Inventory.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree_Inventory.AllowDrop = True
        Me.AdvTree_Inventory.AllowUserToReorderColumns = False
        Me.AdvTree_Inventory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvTree_Inventory.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.AdvTree_Inventory.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AdvTree_Inventory.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.AdvTree_Inventory.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree_Inventory.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Inventory.CellEdit = True
        Me.AdvTree_Inventory.Columns.Add(Me.ColumnHeader1)
        Me.AdvTree_Inventory.Columns.Add(Me.ColumnHeader2)
        Me.AdvTree_Inventory.Columns.Add(Me.ColumnHeader3)
        Me.ContextMenuBar1.SetContextMenuEx(Me.AdvTree_Inventory, Me.ButtonItem_Options)
        Me.AdvTree_Inventory.DragDropEnabled = False
        Me.AdvTree_Inventory.HotTracking = True
        Me.AdvTree_Inventory.Location = New System.Drawing.Point(2, 25)
        Me.AdvTree_Inventory.MultiSelect = True
        Me.AdvTree_Inventory.Name = "AdvTree_Inventory"
        Me.AdvTree_Inventory.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Inventory.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Inventory.PathSeparator = ";"
        Me.AdvTree_Inventory.Size = New System.Drawing.Size(296, 396)
        Me.AdvTree_Inventory.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Inventory.TabIndex = 9
        Me.AdvTree_Inventory.TileSize = New System.Drawing.Size(152, 40)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Name = "ColumnHeader1"
        Me.ColumnHeader1.SortingEnabled = False
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width.Absolute = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Name = "ColumnHeader2"
        Me.ColumnHeader2.Text = "Generator"
        Me.ColumnHeader2.Width.Absolute = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.EditorType = DevComponents.AdvTree.eCellEditorType.NumericInteger
        Me.ColumnHeader3.Name = "ColumnHeader3"
        Me.ColumnHeader3.Text = "Output"
        Me.ColumnHeader3.Width.Absolute = 60
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.Color.Black
        '
        'SearchTimer
        '
        Me.SearchTimer.Interval = 150
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.Font = New System.Drawing.Font(AspectResolver.ProcessProject(1328), 9.0!)
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_Options})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(96, 180)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(75, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 20
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ButtonItem_Options
        '
        Me.ButtonItem_Options.AutoExpandOnClick = True
        Me.ButtonItem_Options.Name = "ButtonItem_Options"
        Me.ButtonItem_Options.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_SetAllSelected, Me.ButtonItem_Replace})
        Me.ButtonItem_Options.Text = "Options"
        '
        'ButtonItem_SetAllSelected
        '
        Me.ButtonItem_SetAllSelected.Image = CType(resources.GetObject("ButtonItem_SetAllSelected.Image"), System.Drawing.Image)
        Me.ButtonItem_SetAllSelected.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItem_SetAllSelected.Name = "ButtonItem_SetAllSelected"
        Me.ButtonItem_SetAllSelected.Text = "Set all selected nodes to ..."
        '
        'ButtonItem_Replace
        '
        Me.ButtonItem_Replace.Name = "ButtonItem_Replace"
        Me.ButtonItem_Replace.Text = "Substituting all selected values..."
        '
        'DockingPaneResolver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Label_Panel_Empty)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "DockingPaneResolver"
        Me.Size = New System.Drawing.Size(300, 423)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.AdvTree_Inventory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label_Panel_Empty As DevComponents.DotNetBar.LabelX
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBox_Search As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents AdvTree_Inventory As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents SearchTimer As System.Windows.Forms.Timer
    Friend WithEvents ColumnHeader1 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader2 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader3 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ButtonItem_Options As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_SetAllSelected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Replace As DevComponents.DotNetBar.ButtonItem

End Class
