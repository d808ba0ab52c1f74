<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ControlOptions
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
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox_Card = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel.SuspendLayout()
        CType(Me.PictureBox_Card, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MainPanel.Controls.Add(Me.PictureBox_Card)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(64, 64)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 0
        '
        'PictureBox_Card
        '
        Me.PictureBox_Card.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_Card.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Card.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_Card.Name = "PictureBox_Card"
        Me.PictureBox_Card.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox_Card.TabIndex = 0
        Me.PictureBox_Card.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.CheckTooltipPosition = False
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.PositionBelowMouse = False
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'ControlOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MainPanel)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Name = "ControlOptions"
        Me.Size = New System.Drawing.Size(64, 64)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.PictureBox_Card, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox_Card As System.Windows.Forms.PictureBox
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
