<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutlineDictionary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutlineDictionary))
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Back = New DevComponents.DotNetBar.ButtonX()
        Me.Label_Length = New DevComponents.DotNetBar.LabelX()
        Me.AdvTree_Items = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.Label_Selection = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel.SuspendLayout()
        CType(Me.AdvTree_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.Button_Back)
        Me.MainPanel.Controls.Add(Me.Label_Length)
        Me.MainPanel.Controls.Add(Me.AdvTree_Items)
        Me.MainPanel.Controls.Add(Me.Label_Selection)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(857, 555)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 53
        '
        'Button_Back
        '
        Me.Button_Back.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button_Back.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Button_Back.Image = CType(resources.GetObject("Button_Back.Image"), System.Drawing.Image)
        Me.Button_Back.ImageFixedSize = New System.Drawing.Size(32, 32)
        Me.Button_Back.Location = New System.Drawing.Point(717, 458)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(91, 72)
        Me.Button_Back.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.Button_Back, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.Button_Back.TabIndex = 37
        Me.Button_Back.Visible = False
        '
        'Label_Length
        '
        Me.Label_Length.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_Length.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label_Length.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Length.Location = New System.Drawing.Point(21, 458)
        Me.Label_Length.Name = "Label_Length"
        Me.Label_Length.Size = New System.Drawing.Size(310, 72)
        Me.Label_Length.TabIndex = 41
        '
        'AdvTree_Items
        '
        Me.AdvTree_Items.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree_Items.AllowDrop = True
        Me.AdvTree_Items.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvTree_Items.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.AdvTree_Items.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.AdvTree_Items.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.AdvTree_Items.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree_Items.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Items.Location = New System.Drawing.Point(21, 83)
        Me.AdvTree_Items.Name = "AdvTree_Items"
        Me.AdvTree_Items.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Items.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Items.PathSeparator = ";"
        Me.AdvTree_Items.SelectionBox = False
        Me.AdvTree_Items.Size = New System.Drawing.Size(787, 350)
        Me.AdvTree_Items.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Items.TabIndex = 33
        Me.AdvTree_Items.TileSize = New System.Drawing.Size(200, 60)
        Me.AdvTree_Items.View = DevComponents.AdvTree.eView.Tile
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'Label_Selection
        '
        Me.Label_Selection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Selection.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Selection.Font = New System.Drawing.Font("Calibri", 16.0!)
        Me.Label_Selection.Location = New System.Drawing.Point(21, 5)
        Me.Label_Selection.Name = "Label_Selection"
        Me.Label_Selection.Size = New System.Drawing.Size(310, 72)
        Me.Label_Selection.TabIndex = 40
        Me.Label_Selection.Text = "[Unknown]"
        Me.Label_Selection.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'SuperTooltip
        '
        Me.SuperTooltip.AntiAlias = False
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.PositionBelowMouse = True
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'OutlineDictionary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "OutlineDictionary"
        Me.Size = New System.Drawing.Size(857, 555)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.AdvTree_Items, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_Selection As DevComponents.DotNetBar.LabelX
    Friend WithEvents AdvTree_Items As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents Label_Length As DevComponents.DotNetBar.LabelX
    Friend WithEvents Button_Back As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
