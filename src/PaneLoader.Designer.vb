<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PaneLoader
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaneLoader))
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox_Progress = New System.Windows.Forms.PictureBox()
        Me.PictureBox_ProgressBack = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Item = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel.SuspendLayout()
        CType(Me.PictureBox_Progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ProgressBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Item, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.PictureBox_Progress)
        Me.MainPanel.Controls.Add(Me.PictureBox_ProgressBack)
        Me.MainPanel.Controls.Add(Me.PictureBox_Item)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(250, 48)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackgroundImage = CType(resources.GetObject("MainPanel.Style.BackgroundImage"), System.Drawing.Image)
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Stretch
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 0
        '
        'PictureBox_Progress
        '
        Me.PictureBox_Progress.BackgroundImage = CType(resources.GetObject("PictureBox_Progress.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox_Progress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_Progress.CausesValidation = False
        Me.PictureBox_Progress.Location = New System.Drawing.Point(52, 36)
        Me.PictureBox_Progress.MaximumSize = New System.Drawing.Size(194, 6)
        Me.PictureBox_Progress.MinimumSize = New System.Drawing.Size(0, 6)
        Me.PictureBox_Progress.Name = "PictureBox_Progress"
        Me.PictureBox_Progress.Size = New System.Drawing.Size(194, 6)
        Me.PictureBox_Progress.TabIndex = 2
        Me.PictureBox_Progress.TabStop = False
        '
        'PictureBox_ProgressBack
        '
        Me.PictureBox_ProgressBack.BackgroundImage = CType(resources.GetObject("PictureBox_ProgressBack.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox_ProgressBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_ProgressBack.CausesValidation = False
        Me.PictureBox_ProgressBack.Location = New System.Drawing.Point(52, 36)
        Me.PictureBox_ProgressBack.MaximumSize = New System.Drawing.Size(194, 6)
        Me.PictureBox_ProgressBack.MinimumSize = New System.Drawing.Size(194, 6)
        Me.PictureBox_ProgressBack.Name = "PictureBox_ProgressBack"
        Me.PictureBox_ProgressBack.Size = New System.Drawing.Size(194, 6)
        Me.PictureBox_ProgressBack.TabIndex = 1
        Me.PictureBox_ProgressBack.TabStop = False
        '
        'PictureBox_Item
        '
        Me.PictureBox_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Item.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox_Item.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_Item.MinimumSize = New System.Drawing.Size(48, 48)
        Me.PictureBox_Item.Name = "PictureBox_Item"
        Me.PictureBox_Item.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox_Item.TabIndex = 0
        Me.PictureBox_Item.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultFont = False
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.PositionBelowMouse = False
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'PaneLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MainPanel)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximumSize = New System.Drawing.Size(250, 48)
        Me.MinimumSize = New System.Drawing.Size(250, 48)
        Me.Name = "PaneLoader"
        Me.Size = New System.Drawing.Size(250, 48)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.PictureBox_Progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ProgressBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Item, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox_Item As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_ProgressBack As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Progress As System.Windows.Forms.PictureBox
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
