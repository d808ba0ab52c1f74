<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActivatorEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.Label_CardCollected = New DevComponents.DotNetBar.LabelX()
        Me.Label_CardDescipt = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox_Card = New System.Windows.Forms.PictureBox()
        Me.Label_CardTitle = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel.SuspendLayout()
        CType(Me.PictureBox_Card, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MainPanel.Controls.Add(Me.Label_CardCollected)
        Me.MainPanel.Controls.Add(Me.Label_CardDescipt)
        Me.MainPanel.Controls.Add(Me.PictureBox_Card)
        Me.MainPanel.Controls.Add(Me.Label_CardTitle)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(522, 421)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 0
        '
        'Label_CardCollected
        '
        Me.Label_CardCollected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_CardCollected.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_CardCollected.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label_CardCollected.Location = New System.Drawing.Point(2, 9)
        Me.Label_CardCollected.Name = "Label_CardCollected"
        Me.Label_CardCollected.Size = New System.Drawing.Size(107, 26)
        Me.Label_CardCollected.TabIndex = 1
        '
        'Label_CardDescipt
        '
        Me.Label_CardDescipt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_CardDescipt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_CardDescipt.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label_CardDescipt.Location = New System.Drawing.Point(1, 308)
        Me.Label_CardDescipt.Name = "Label_CardDescipt"
        Me.Label_CardDescipt.Size = New System.Drawing.Size(519, 111)
        Me.Label_CardDescipt.TabIndex = 1
        Me.Label_CardDescipt.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.Label_CardDescipt.WordWrap = True
        '
        'PictureBox_Card
        '
        Me.PictureBox_Card.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Card.Location = New System.Drawing.Point(1, 43)
        Me.PictureBox_Card.Name = "PictureBox_Card"
        Me.PictureBox_Card.Size = New System.Drawing.Size(519, 260)
        Me.PictureBox_Card.TabIndex = 0
        Me.PictureBox_Card.TabStop = False
        '
        'Label_CardTitle
        '
        Me.Label_CardTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_CardTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_CardTitle.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label_CardTitle.Location = New System.Drawing.Point(115, 9)
        Me.Label_CardTitle.Name = "Label_CardTitle"
        Me.Label_CardTitle.Size = New System.Drawing.Size(306, 26)
        Me.Label_CardTitle.TabIndex = 0
        '
        'SuperTooltip
        '
        Me.SuperTooltip.AntiAlias = False
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.PositionBelowMouse = False
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'ActivatorEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MainPanel)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Name = "ActivatorEditor"
        Me.Size = New System.Drawing.Size(522, 421)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.PictureBox_Card, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_CardCollected As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_CardDescipt As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox_Card As System.Windows.Forms.PictureBox
    Friend WithEvents Label_CardTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip

End Class
