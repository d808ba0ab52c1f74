<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeploymentDictionary
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeploymentDictionary))
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Button_Add = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Button_MaxAll = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Add = New DevComponents.DotNetBar.ButtonX()
        Me.TextBox_Search = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label_Panel_Empty = New DevComponents.DotNetBar.LabelX()
        Me.Switch_Character = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.LoadingPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Button_MaxAll = New DevComponents.DotNetBar.ButtonX()
        Me.AdvTree_Inventory = New DevComponents.AdvTree.AdvTree()
        Me.Node2 = New DevComponents.AdvTree.Node()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.SearchTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.LoadingPanelTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.Panel_Button_Add.SuspendLayout()
        Me.Panel_Button_MaxAll.SuspendLayout()
        CType(Me.AdvTree_Inventory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MainPanel.Controls.Add(Me.LoadingPanel)
        Me.MainPanel.Controls.Add(Me.Panel_Button_Add)
        Me.MainPanel.Controls.Add(Me.TextBox_Search)
        Me.MainPanel.Controls.Add(Me.Label_Panel_Empty)
        Me.MainPanel.Controls.Add(Me.Switch_Character)
        Me.MainPanel.Controls.Add(Me.Panel_Button_MaxAll)
        Me.MainPanel.Controls.Add(Me.AdvTree_Inventory)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1053, 568)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Center
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 5
        '
        'LoadingPanel
        '
        Me.LoadingPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LoadingPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LoadingPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.LoadingPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.LoadingPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.LoadingPanel.Location = New System.Drawing.Point(514, 257)
        Me.LoadingPanel.Name = "LoadingPanel"
        Me.LoadingPanel.Size = New System.Drawing.Size(38, 38)
        Me.LoadingPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.LoadingPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.LoadingPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.LoadingPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Center
        Me.LoadingPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.LoadingPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.LoadingPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.LoadingPanel.Style.GradientAngle = 90
        Me.LoadingPanel.TabIndex = 37
        Me.LoadingPanel.Visible = False
        '
        'Panel_Button_Add
        '
        Me.Panel_Button_Add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel_Button_Add.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Button_Add.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Panel_Button_Add.Controls.Add(Me.Button_Add)
        Me.Panel_Button_Add.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Button_Add.Location = New System.Drawing.Point(10, 8)
        Me.Panel_Button_Add.Name = "Panel_Button_Add"
        Me.Panel_Button_Add.Size = New System.Drawing.Size(110, 26)
        Me.Panel_Button_Add.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Button_Add.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel_Button_Add.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel_Button_Add.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Button_Add.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Panel_Button_Add.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Button_Add.Style.GradientAngle = 90
        Me.Panel_Button_Add.TabIndex = 35
        '
        'Button_Add
        '
        Me.Button_Add.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Add.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.Button_Add.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Add.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.Button_Add.Image = CType(resources.GetObject("Button_Add.Image"), System.Drawing.Image)
        Me.Button_Add.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.Button_Add.Location = New System.Drawing.Point(0, 0)
        Me.Button_Add.Name = "Button_Add"
        Me.Button_Add.Size = New System.Drawing.Size(110, 26)
        Me.Button_Add.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip.SetSuperTooltip(Me.Button_Add, New DevComponents.DotNetBar.SuperTooltipInfo("Add items", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Button_Add.TabIndex = 3
        '
        'TextBox_Search
        '
        Me.TextBox_Search.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Search.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox_Search.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TextBox_Search.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.TextBox_Search.Border.Class = "TextBoxBorder"
        Me.TextBox_Search.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox_Search.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_Search.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.TextBox_Search.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Search.Location = New System.Drawing.Point(813, 11)
        Me.TextBox_Search.Name = "TextBox_Search"
        Me.TextBox_Search.PreventEnterBeep = True
        Me.TextBox_Search.Size = New System.Drawing.Size(221, 22)
        Me.SuperTooltip.SetSuperTooltip(Me.TextBox_Search, New DevComponents.DotNetBar.SuperTooltipInfo("Search", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.TextBox_Search.TabIndex = 29
        Me.TextBox_Search.WatermarkText = "Search..."
        '
        'Label_Panel_Empty
        '
        Me.Label_Panel_Empty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Panel_Empty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Panel_Empty.Font = New System.Drawing.Font("Calibri", 23.0!)
        Me.Label_Panel_Empty.Location = New System.Drawing.Point(10, 36)
        Me.Label_Panel_Empty.Name = "Label_Panel_Empty"
        Me.Label_Panel_Empty.Size = New System.Drawing.Size(1033, 522)
        Me.Label_Panel_Empty.TabIndex = 36
        Me.Label_Panel_Empty.TextAlignment = System.Drawing.StringAlignment.Center
        Me.Label_Panel_Empty.Visible = False
        '
        'Switch_Character
        '
        '
        '
        '
        Me.Switch_Character.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Switch_Character.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Switch_Character.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Switch_Character.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.Switch_Character.Location = New System.Drawing.Point(250, 10)
        Me.Switch_Character.Name = "Switch_Character"
        Me.Switch_Character.OffBackColor = System.Drawing.Color.Black
        Me.Switch_Character.OffText = "CHARACTER"
        Me.Switch_Character.OffTextColor = System.Drawing.Color.White
        Me.Switch_Character.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Switch_Character.OnText = "STATS"
        Me.Switch_Character.OnTextColor = System.Drawing.Color.Black
        Me.Switch_Character.Size = New System.Drawing.Size(115, 23)
        Me.Switch_Character.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip.SetSuperTooltip(Me.Switch_Character, New DevComponents.DotNetBar.SuperTooltipInfo("Switch view", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Switch_Character.SwitchBackColor = System.Drawing.Color.White
        Me.Switch_Character.SwitchBorderColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Switch_Character.TabIndex = 34
        Me.Switch_Character.Visible = False
        '
        'Panel_Button_MaxAll
        '
        Me.Panel_Button_MaxAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel_Button_MaxAll.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Button_MaxAll.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Panel_Button_MaxAll.Controls.Add(Me.Button_MaxAll)
        Me.Panel_Button_MaxAll.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Button_MaxAll.Location = New System.Drawing.Point(125, 8)
        Me.Panel_Button_MaxAll.Name = "Panel_Button_MaxAll"
        Me.Panel_Button_MaxAll.Size = New System.Drawing.Size(110, 26)
        Me.Panel_Button_MaxAll.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Button_MaxAll.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel_Button_MaxAll.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel_Button_MaxAll.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Button_MaxAll.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Panel_Button_MaxAll.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Button_MaxAll.Style.GradientAngle = 90
        Me.Panel_Button_MaxAll.TabIndex = 33
        '
        'Button_MaxAll
        '
        Me.Button_MaxAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_MaxAll.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.Button_MaxAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_MaxAll.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.Button_MaxAll.Location = New System.Drawing.Point(0, 0)
        Me.Button_MaxAll.Name = "Button_MaxAll"
        Me.Button_MaxAll.Size = New System.Drawing.Size(110, 26)
        Me.Button_MaxAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip.SetSuperTooltip(Me.Button_MaxAll, New DevComponents.DotNetBar.SuperTooltipInfo("Set all items to their maximum", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Button_MaxAll.TabIndex = 3
        Me.Button_MaxAll.Text = "Max All"
        '
        'AdvTree_Inventory
        '
        Me.AdvTree_Inventory.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree_Inventory.AllowDrop = True
        Me.AdvTree_Inventory.AllowExternalDrop = False
        Me.AdvTree_Inventory.AllowUserToResizeColumns = False
        Me.AdvTree_Inventory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvTree_Inventory.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.AdvTree_Inventory.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.AdvTree_Inventory.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.AdvTree_Inventory.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree_Inventory.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Inventory.Location = New System.Drawing.Point(10, 36)
        Me.AdvTree_Inventory.Name = "AdvTree_Inventory"
        Me.AdvTree_Inventory.NodeHorizontalSpacing = 5
        Me.AdvTree_Inventory.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Inventory.NodeSpacing = 5
        Me.AdvTree_Inventory.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Inventory.PathSeparator = ";"
        Me.AdvTree_Inventory.Size = New System.Drawing.Size(1033, 522)
        Me.AdvTree_Inventory.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Inventory.TabIndex = 0
        Me.AdvTree_Inventory.TileSize = New System.Drawing.Size(250, 40)
        Me.AdvTree_Inventory.View = DevComponents.AdvTree.eView.Tile
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ElementStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'Node2
        '
        Me.Node2.Expanded = True
        Me.Node2.Name = "Node2"
        Me.Node2.Text = "Node"
        '
        'SearchTimer
        '
        Me.SearchTimer.Interval = 100
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'LoadingPanelTimer
        '
        Me.LoadingPanelTimer.Interval = 50
        '
        'DeploymentDictionary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainPanel)
        Me.Name = "DeploymentDictionary"
        Me.Size = New System.Drawing.Size(1053, 568)
        Me.MainPanel.ResumeLayout(False)
        Me.Panel_Button_Add.ResumeLayout(False)
        Me.Panel_Button_MaxAll.ResumeLayout(False)
        CType(Me.AdvTree_Inventory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents AdvTree_Inventory As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents Node2 As DevComponents.AdvTree.Node
    Friend WithEvents TextBox_Search As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel_Button_MaxAll As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_MaxAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SearchTimer As System.Windows.Forms.Timer
    Friend WithEvents Switch_Character As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Label_Panel_Empty As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel_Button_Add As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_Add As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LoadingPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LoadingPanelTimer As System.Windows.Forms.Timer
End Class
