<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageService
    Inherits System.Windows.Forms.UserControl

    'UserControl重写Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox_Main = New System.Windows.Forms.PictureBox()
        Me.TextBox_Description = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_TITLE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.AdvTree_Settings = New DevComponents.AdvTree.AdvTree()
        Me.ColumnHeader1 = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.MainPanel.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.PictureBox_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvTree_Settings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MainPanel.Controls.Add(Me.PanelEx1)
        Me.MainPanel.Controls.Add(Me.AdvTree_Settings)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1096, 778)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 1
        '
        'PanelEx1
        '
        Me.PanelEx1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.TextBox_Description)
        Me.PanelEx1.Controls.Add(Me.TextBox_TITLE)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(200, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(896, 778)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 2
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.PictureBox_Main)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(243, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(648, 768)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'PictureBox_Main
        '
        Me.PictureBox_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Main.Location = New System.Drawing.Point(3, 0)
        Me.PictureBox_Main.Name = "PictureBox_Main"
        Me.PictureBox_Main.Size = New System.Drawing.Size(640, 768)
        Me.PictureBox_Main.TabIndex = 3
        Me.PictureBox_Main.TabStop = False
        '
        'TextBox_Description
        '
        Me.TextBox_Description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Description.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox_Description.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox_Description.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.TextBox_Description.Border.Class = "TextBoxBorder"
        Me.TextBox_Description.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Description.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_Description.Font = New System.Drawing.Font("Microsoft YaHei UI", 10.5!)
        Me.TextBox_Description.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox_Description.Location = New System.Drawing.Point(4, 39)
        Me.TextBox_Description.MaxLength = 256
        Me.TextBox_Description.Name = "TextBox_Description"
        Me.TextBox_Description.PreventEnterBeep = True
        Me.TextBox_Description.Size = New System.Drawing.Size(234, 729)
        Me.TextBox_Description.TabIndex = 2
        Me.TextBox_Description.Text = "除非您以当前状态启动游戏否则将损坏任何已有的存档！请在使用前进行完整的逆向分析,文档中"
        '
        'TextBox_TITLE
        '
        Me.TextBox_TITLE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_TITLE.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox_TITLE.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox_TITLE.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.TextBox_TITLE.Border.Class = "TextBoxBorder"
        Me.TextBox_TITLE.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_TITLE.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_TITLE.Font = New System.Drawing.Font("Microsoft YaHei UI", 10.5!)
        Me.TextBox_TITLE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox_TITLE.Location = New System.Drawing.Point(5, 5)
        Me.TextBox_TITLE.MaxLength = 64
        Me.TextBox_TITLE.Name = "TextBox_TITLE"
        Me.TextBox_TITLE.PreventEnterBeep = True
        Me.TextBox_TITLE.Size = New System.Drawing.Size(233, 26)
        Me.TextBox_TITLE.TabIndex = 0
        Me.TextBox_TITLE.Text = "服务"
        '
        'AdvTree_Settings
        '
        Me.AdvTree_Settings.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree_Settings.AllowDrop = True
        Me.AdvTree_Settings.AllowUserToResizeColumns = False
        Me.AdvTree_Settings.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.AdvTree_Settings.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AdvTree_Settings.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.AdvTree_Settings.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree_Settings.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Settings.CellEdit = True
        Me.AdvTree_Settings.Columns.Add(Me.ColumnHeader1)
        Me.AdvTree_Settings.Dock = System.Windows.Forms.DockStyle.Left
        Me.AdvTree_Settings.DragDropEnabled = False
        Me.AdvTree_Settings.GridColumnLines = False
        Me.AdvTree_Settings.Location = New System.Drawing.Point(0, 0)
        Me.AdvTree_Settings.MultiNodeDragDropAllowed = False
        Me.AdvTree_Settings.Name = "AdvTree_Settings"
        Me.AdvTree_Settings.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Settings.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Settings.PathSeparator = ";"
        Me.AdvTree_Settings.Size = New System.Drawing.Size(200, 778)
        Me.AdvTree_Settings.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Settings.TabIndex = 2
        Me.AdvTree_Settings.TileSize = New System.Drawing.Size(190, 40)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Name = "ColumnHeader1"
        Me.ColumnHeader1.SortingEnabled = True
        Me.ColumnHeader1.Text = "Column"
        Me.ColumnHeader1.Width.Absolute = 150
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
        'PageService
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "PageService"
        Me.Size = New System.Drawing.Size(1096, 778)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.PictureBox_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvTree_Settings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBox_Description As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_TITLE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox_Main As System.Windows.Forms.PictureBox
    Friend WithEvents AdvTree_Settings As DevComponents.AdvTree.AdvTree
    Friend WithEvents ColumnHeader1 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
End Class
