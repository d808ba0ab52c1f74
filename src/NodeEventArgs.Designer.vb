<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NodeEventArgs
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

    '注意:  以下过程是 Windows 窗体设计器所必需的

    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NodeEventArgs))
        Me.PictureBox_WeaponCurrent = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.Panel_Current = New DevComponents.DotNetBar.PanelEx()
        Me.Label_CurrentWeapon = New DevComponents.DotNetBar.LabelX()
        Me.Panel_CurrentHeader = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ComboBox_WeaponNew = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox_WeaponNew = New System.Windows.Forms.PictureBox()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.FlagsButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.FlagsButton = New DevComponents.DotNetBar.ButtonX()
        CType(Me.PictureBox_WeaponCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Current.SuspendLayout()
        Me.Panel_CurrentHeader.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.PictureBox_WeaponNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        Me.FlagsButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox_WeaponCurrent
        '
        Me.PictureBox_WeaponCurrent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_WeaponCurrent.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_WeaponCurrent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_WeaponCurrent.Location = New System.Drawing.Point(0, 20)
        Me.PictureBox_WeaponCurrent.Name = "PictureBox_WeaponCurrent"
        Me.PictureBox_WeaponCurrent.Size = New System.Drawing.Size(183, 71)
        Me.PictureBox_WeaponCurrent.TabIndex = 2
        Me.PictureBox_WeaponCurrent.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'Panel_Current
        '
        Me.Panel_Current.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Current.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Current.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Current.Controls.Add(Me.Label_CurrentWeapon)
        Me.Panel_Current.Controls.Add(Me.Panel_CurrentHeader)
        Me.Panel_Current.Controls.Add(Me.PictureBox_WeaponCurrent)
        Me.Panel_Current.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Current.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Current.Name = "Panel_Current"
        Me.Panel_Current.Size = New System.Drawing.Size(183, 111)
        Me.Panel_Current.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Current.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.Panel_Current.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.Panel_Current.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.Panel_Current.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Current.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Panel_Current.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Current.Style.GradientAngle = 90
        Me.Panel_Current.TabIndex = 0
        '
        'Label_CurrentWeapon
        '
        Me.Label_CurrentWeapon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_CurrentWeapon.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label_CurrentWeapon.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label_CurrentWeapon.Location = New System.Drawing.Point(0, 91)
        Me.Label_CurrentWeapon.Name = "Label_CurrentWeapon"
        Me.Label_CurrentWeapon.Size = New System.Drawing.Size(183, 20)
        Me.Label_CurrentWeapon.TabIndex = 9
        Me.Label_CurrentWeapon.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel_CurrentHeader
        '
        Me.Panel_CurrentHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_CurrentHeader.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_CurrentHeader.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_CurrentHeader.Controls.Add(Me.LabelX1)
        Me.Panel_CurrentHeader.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_CurrentHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_CurrentHeader.Location = New System.Drawing.Point(0, 0)
        Me.Panel_CurrentHeader.Name = "Panel_CurrentHeader"
        Me.Panel_CurrentHeader.Size = New System.Drawing.Size(183, 20)
        Me.Panel_CurrentHeader.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_CurrentHeader.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.Panel_CurrentHeader.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.Panel_CurrentHeader.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.Panel_CurrentHeader.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_CurrentHeader.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Panel_CurrentHeader.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_CurrentHeader.Style.GradientAngle = 90
        Me.Panel_CurrentHeader.TabIndex = 14
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.LabelX1.Location = New System.Drawing.Point(0, 0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(183, 20)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx1
        '
        Me.PanelEx1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.FlagsButtonPanel)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx1.Location = New System.Drawing.Point(376, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(135, 111)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 12
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.LabelX2.Location = New System.Drawing.Point(0, 0)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(135, 20)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx2
        '
        Me.PanelEx2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.ComboBox_WeaponNew)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.PictureBox_WeaponNew)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(189, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(181, 111)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'ComboBox_WeaponNew
        '
        Me.ComboBox_WeaponNew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_WeaponNew.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_WeaponNew.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_WeaponNew.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox_WeaponNew.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_WeaponNew.FormattingEnabled = True
        Me.ComboBox_WeaponNew.ItemHeight = 15
        Me.ComboBox_WeaponNew.Location = New System.Drawing.Point(0, 90)
        Me.ComboBox_WeaponNew.Name = "ComboBox_WeaponNew"
        Me.ComboBox_WeaponNew.Size = New System.Drawing.Size(181, 21)
        Me.ComboBox_WeaponNew.Sorted = True
        Me.ComboBox_WeaponNew.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboBox_WeaponNew.TabIndex = 0
        '
        'PanelEx3
        '
        Me.PanelEx3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.LabelX3)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(181, 20)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 12
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.LabelX3.Location = New System.Drawing.Point(0, 0)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(181, 20)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PictureBox_WeaponNew
        '
        Me.PictureBox_WeaponNew.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_WeaponNew.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_WeaponNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_WeaponNew.Location = New System.Drawing.Point(0, 20)
        Me.PictureBox_WeaponNew.Name = "PictureBox_WeaponNew"
        Me.PictureBox_WeaponNew.Size = New System.Drawing.Size(181, 70)
        Me.PictureBox_WeaponNew.TabIndex = 3
        Me.PictureBox_WeaponNew.TabStop = False
        '
        'PanelEx4
        '
        Me.PanelEx4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.PanelEx2)
        Me.PanelEx4.Controls.Add(Me.PanelEx1)
        Me.PanelEx4.Controls.Add(Me.Panel_Current)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(511, 111)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx4.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 13
        '
        'FlagsButtonPanel
        '
        Me.FlagsButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.FlagsButtonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.FlagsButtonPanel.Controls.Add(Me.FlagsButton)
        Me.FlagsButtonPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.FlagsButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlagsButtonPanel.Location = New System.Drawing.Point(0, 20)
        Me.FlagsButtonPanel.Name = "FlagsButtonPanel"
        Me.FlagsButtonPanel.Size = New System.Drawing.Size(135, 91)
        Me.FlagsButtonPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.FlagsButtonPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.FlagsButtonPanel.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.FlagsButtonPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.FlagsButtonPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.FlagsButtonPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.FlagsButtonPanel.Style.GradientAngle = 90
        Me.FlagsButtonPanel.TabIndex = 12
        '
        'FlagsButton
        '
        Me.FlagsButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.FlagsButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.FlagsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FlagsButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlagsButton.Image = CType(resources.GetObject("FlagsButton.Image"), System.Drawing.Image)
        Me.FlagsButton.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.FlagsButton.Location = New System.Drawing.Point(0, 0)
        Me.FlagsButton.Name = "FlagsButton"
        Me.FlagsButton.Size = New System.Drawing.Size(135, 91)
        Me.FlagsButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.FlagsButton, New DevComponents.DotNetBar.SuperTooltipInfo("", "View flags", "", Nothing, CType(resources.GetObject("FlagsButton.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.FlagsButton.TabIndex = 0
        Me.FlagsButton.TextColor = System.Drawing.Color.Black
        '
        'NodeEventArgs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PanelEx4)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximumSize = New System.Drawing.Size(511, 111)
        Me.MinimumSize = New System.Drawing.Size(511, 111)
        Me.Name = "NodeEventArgs"
        Me.Size = New System.Drawing.Size(511, 111)
        CType(Me.PictureBox_WeaponCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Current.ResumeLayout(False)
        Me.Panel_CurrentHeader.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.PictureBox_WeaponNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.FlagsButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox_WeaponCurrent As PictureBox
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Panel_Current As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_CurrentHeader As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ComboBox_WeaponNew As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox_WeaponNew As PictureBox
    Friend WithEvents Label_CurrentWeapon As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlagsButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlagsButton As DevComponents.DotNetBar.ButtonX
End Class
