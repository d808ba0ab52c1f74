<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RegistryQueue
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                CloseFile()
                If (Not components Is Nothing) Then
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StatusPanel = New DevComponents.DotNetBar.PanelEx()
        Me.StatusLabel = New DevComponents.DotNetBar.LabelX()
        Me.StatusIconPanel = New DevComponents.DotNetBar.PanelEx()
        Me.MenuPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Pages = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Menu = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Host = New DevComponents.DotNetBar.PanelEx()
        Me.LoadingPanel = New DevComponents.DotNetBar.PanelEx()
        Me.LoadingBar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.StatusPanel.SuspendLayout()
        Me.MenuPanel.SuspendLayout()
        Me.LoadingPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusPanel
        '
        Me.StatusPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.StatusPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StatusPanel.Controls.Add(Me.StatusLabel)
        Me.StatusPanel.Controls.Add(Me.StatusIconPanel)
        Me.StatusPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.StatusPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanel.Location = New System.Drawing.Point(0, 607)
        Me.StatusPanel.Name = "StatusPanel"
        Me.StatusPanel.Size = New System.Drawing.Size(1336, 33)
        Me.StatusPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.StatusPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.StatusPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.StatusPanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.StatusPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(204, 204, 204)
        Me.StatusPanel.Style.GradientAngle = 90
        Me.StatusPanel.TabIndex = 3
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StatusLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusLabel.Location = New System.Drawing.Point(33, 0)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.PaddingLeft = 6
        Me.StatusLabel.Size = New System.Drawing.Size(1303, 33)
        Me.StatusLabel.TabIndex = 1
        '
        'StatusIconPanel
        '
        Me.StatusIconPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.StatusIconPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StatusIconPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.StatusIconPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.StatusIconPanel.Location = New System.Drawing.Point(0, 0)
        Me.StatusIconPanel.Name = "StatusIconPanel"
        Me.StatusIconPanel.Size = New System.Drawing.Size(33, 33)
        Me.StatusIconPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.StatusIconPanel.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.StatusIconPanel.TabIndex = 0
        '
        'MenuPanel
        '
        Me.MenuPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MenuPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuPanel.Controls.Add(Me.Panel_Pages)
        Me.MenuPanel.Controls.Add(Me.Panel_Menu)
        Me.MenuPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MenuPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuPanel.Location = New System.Drawing.Point(0, 0)
        Me.MenuPanel.Name = "MenuPanel"
        Me.MenuPanel.Size = New System.Drawing.Size(240, 778)
        Me.MenuPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MenuPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MenuPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MenuPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(204, 204, 204)
        Me.MenuPanel.Style.GradientAngle = 90
        Me.MenuPanel.TabIndex = 1
        '
        'Panel_Pages
        '
        Me.Panel_Pages.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Pages.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Pages.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Pages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Pages.Location = New System.Drawing.Point(0, 330)
        Me.Panel_Pages.Name = "Panel_Pages"
        Me.Panel_Pages.Size = New System.Drawing.Size(240, 448)
        Me.Panel_Pages.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.Panel_Pages.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.Panel_Pages.TabIndex = 1
        '
        'Panel_Menu
        '
        Me.Panel_Menu.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Menu.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Menu.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Menu.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Menu.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Menu.Name = "Panel_Menu"
        Me.Panel_Menu.Size = New System.Drawing.Size(240, 330)
        Me.Panel_Menu.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.Panel_Menu.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.Panel_Menu.TabIndex = 0
        '
        'Panel_Host
        '
        Me.Panel_Host.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Host.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Host.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Host.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Host.Location = New System.Drawing.Point(240, 0)
        Me.Panel_Host.Name = "Panel_Host"
        Me.Panel_Host.Size = New System.Drawing.Size(1096, 778)
        Me.Panel_Host.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel_Host.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel_Host.Style.GradientAngle = 90
        Me.Panel_Host.TabIndex = 2
        '
        'LoadingPanel
        '
        Me.LoadingPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.LoadingPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LoadingPanel.Controls.Add(Me.LoadingBar)
        Me.LoadingPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.LoadingPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LoadingPanel.Location = New System.Drawing.Point(0, 0)
        Me.LoadingPanel.Name = "LoadingPanel"
        Me.LoadingPanel.Size = New System.Drawing.Size(1336, 778)
        Me.LoadingPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.LoadingPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.LoadingPanel.Style.GradientAngle = 90
        Me.LoadingPanel.TabIndex = 4
        Me.LoadingPanel.Visible = False
        '
        'LoadingBar
        '
        Me.LoadingBar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LoadingBar.Location = New System.Drawing.Point(352, 291)
        Me.LoadingBar.MarqueeAnimationSpeed = 30
        Me.LoadingBar.Name = "LoadingBar"
        Me.LoadingBar.Size = New System.Drawing.Size(300, 24)
        Me.LoadingBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.LoadingBar.TabIndex = 0
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'RegistryQueue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1336, 811)
        Me.Controls.Add(Me.Panel_Host)
        Me.Controls.Add(Me.MenuPanel)
        Me.Controls.Add(Me.LoadingPanel)
        Me.Controls.Add(Me.StatusPanel)
        Me.MinimumSize = New System.Drawing.Size(800, 560)
        Me.Name = "RegistryQueue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusPanel.ResumeLayout(False)
        Me.MenuPanel.ResumeLayout(False)
        Me.LoadingPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StatusPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents StatusIconPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents MenuPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_Pages As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_Menu As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_Host As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LoadingPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LoadingBar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
