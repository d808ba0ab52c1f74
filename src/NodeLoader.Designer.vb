<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NodeLoader
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NodeLoader))
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.AdvTree_Entries = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector()
        Me.Node1 = New DevComponents.AdvTree.Node()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.Label_Panel_Empty = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.AdvTree_Blocks = New DevComponents.AdvTree.AdvTree()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Replace = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Extract = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.TextBox_Search = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ColumnHeader1 = New DevComponents.AdvTree.ColumnHeader()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.SearchTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainPanel.SuspendLayout()
        CType(Me.AdvTree_Entries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.AdvTree_Blocks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MainPanel.Controls.Add(Me.Label_Panel_Empty)
        Me.MainPanel.Controls.Add(Me.AdvTree_Entries)
        Me.MainPanel.Controls.Add(Me.PanelEx2)
        Me.MainPanel.Controls.Add(Me.PanelEx1)
        Me.MainPanel.Controls.Add(Me.AdvTree_Blocks)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(471, 557)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 0
        '
        'Label_Panel_Empty
        '
        Me.Label_Panel_Empty.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Panel_Empty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Panel_Empty.Font = New System.Drawing.Font("", 9.75!)
        Me.Label_Panel_Empty.Location = New System.Drawing.Point(160, 40)
        Me.Label_Panel_Empty.Name = "Label_Panel_Empty"
        Me.Label_Panel_Empty.Size = New System.Drawing.Size(301, 23)
        Me.Label_Panel_Empty.TabIndex = 4
        Me.Label_Panel_Empty.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'AdvTree_Entries
        '
        Me.AdvTree_Entries.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree_Entries.AllowDrop = True
        Me.AdvTree_Entries.AllowExternalDrop = False
        Me.AdvTree_Entries.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.AdvTree_Entries.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.AdvTree_Entries.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AdvTree_Entries.BackgroundStyle.Class = ""
        Me.AdvTree_Entries.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Entries.ColumnsVisible = False
        Me.AdvTree_Entries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Entries.DragDropEnabled = False
        Me.AdvTree_Entries.DragDropNodeCopyEnabled = False
        Me.AdvTree_Entries.Location = New System.Drawing.Point(150, 30)
        Me.AdvTree_Entries.MultiSelect = True
        Me.AdvTree_Entries.Name = "AdvTree_Entries"
        Me.AdvTree_Entries.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.Node1})
        Me.AdvTree_Entries.NodesConnector = Me.NodeConnector2
        Me.AdvTree_Entries.NodeStyle = Me.ElementStyle2
        Me.AdvTree_Entries.PathSeparator = ""
        Me.AdvTree_Entries.Size = New System.Drawing.Size(321, 487)
        Me.AdvTree_Entries.Styles.Add(Me.ElementStyle2)
        Me.AdvTree_Entries.TabIndex = 3
        Me.AdvTree_Entries.TileSize = New System.Drawing.Size(150, 40)
        Me.AdvTree_Entries.View = DevComponents.AdvTree.eView.Tile
        '
        'Node1
        '
        Me.Node1.Expanded = True
        Me.Node1.Image = CType(resources.GetObject("Node1.Image"), System.Drawing.Image)
        Me.Node1.Name = "Node1"
        '
        'NodeConnector2
        '
        Me.NodeConnector2.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle2
        '
        Me.ElementStyle2.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.TextColor = System.Drawing.Color.Black
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx2.Location = New System.Drawing.Point(150, 517)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(321, 40)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 2
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX1.Location = New System.Drawing.Point(0, 0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(121, 40)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx4.Controls.Add(Me.Button_Replace)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx4.Location = New System.Drawing.Point(121, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(100, 40)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 1
        '
        'Button_Replace
        '
        Me.Button_Replace.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Replace.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button_Replace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Replace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Replace.Image = CType(resources.GetObject("Button_Replace.Image"), System.Drawing.Image)
        Me.Button_Replace.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.Button_Replace.Location = New System.Drawing.Point(0, 0)
        Me.Button_Replace.Name = "Button_Replace"
        Me.Button_Replace.Size = New System.Drawing.Size(100, 40)
        Me.Button_Replace.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.Button_Replace.TabIndex = 0
        Me.Button_Replace.Text = "Replace"
        Me.Button_Replace.TextColor = System.Drawing.Color.Black
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.Button_Extract)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx3.Location = New System.Drawing.Point(221, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(100, 40)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 0
        '
        'Button_Extract
        '
        Me.Button_Extract.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Extract.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button_Extract.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Extract.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Extract.Image = CType(resources.GetObject("Button_Extract.Image"), System.Drawing.Image)
        Me.Button_Extract.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.Button_Extract.Location = New System.Drawing.Point(0, 0)
        Me.Button_Extract.Name = "Button_Extract"
        Me.Button_Extract.Size = New System.Drawing.Size(100, 40)
        Me.Button_Extract.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.Button_Extract.TabIndex = 0
        Me.Button_Extract.Text = "Extract"
        Me.Button_Extract.TextColor = System.Drawing.Color.Black
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.TextBox_Search)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(150, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(321, 30)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        '
        'TextBox_Search
        '
        Me.TextBox_Search.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox_Search.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox_Search.Border.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox_Search.Border.Class = "TextBoxBorder"
        Me.TextBox_Search.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Search.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_Search.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Search.Font = New System.Drawing.Font("", 9.75!)
        Me.TextBox_Search.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Search.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_Search.Name = "TextBox_Search"
        Me.TextBox_Search.PreventEnterBeep = True
        Me.TextBox_Search.Size = New System.Drawing.Size(321, 23)
        Me.TextBox_Search.TabIndex = 0
        Me.TextBox_Search.WatermarkText = ""
        '
        'AdvTree_Blocks
        '
        Me.AdvTree_Blocks.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree_Blocks.AllowDrop = True
        Me.AdvTree_Blocks.AllowExternalDrop = False
        Me.AdvTree_Blocks.AllowUserToResizeColumns = False
        Me.AdvTree_Blocks.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.AdvTree_Blocks.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.AdvTree_Blocks.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AdvTree_Blocks.BackgroundStyle.Class = ""
        Me.AdvTree_Blocks.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Blocks.Columns.Add(Me.ColumnHeader1)
        Me.AdvTree_Blocks.Dock = System.Windows.Forms.DockStyle.Left
        Me.AdvTree_Blocks.DragDropEnabled = False
        Me.AdvTree_Blocks.DragDropNodeCopyEnabled = False
        Me.AdvTree_Blocks.Location = New System.Drawing.Point(0, 0)
        Me.AdvTree_Blocks.MultiSelect = False
        Me.AdvTree_Blocks.Name = "AdvTree_Blocks"
        Me.AdvTree_Blocks.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Blocks.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Blocks.PathSeparator = ""
        Me.AdvTree_Blocks.Size = New System.Drawing.Size(150, 557)
        Me.AdvTree_Blocks.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Blocks.TabIndex = 0
        Me.AdvTree_Blocks.TileSize = New System.Drawing.Size(150, 40)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Name = "ColumnHeader1"
        Me.ColumnHeader1.SortingEnabled = False
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width.Absolute = 120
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
        Me.SearchTimer.Interval = 250
        '
        'NodeLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "NodeLoader"
        Me.Size = New System.Drawing.Size(471, 557)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.AdvTree_Entries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.AdvTree_Blocks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents AdvTree_Blocks As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ColumnHeader1 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents AdvTree_Entries As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector2 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBox_Search As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SearchTimer As System.Windows.Forms.Timer
    Friend WithEvents Label_Panel_Empty As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_Replace As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_Extract As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Node1 As DevComponents.AdvTree.Node
End Class
