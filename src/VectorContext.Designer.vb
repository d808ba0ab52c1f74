<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VectorContext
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VectorContext))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Button_CustomPed = New DevComponents.DotNetBar.ButtonX()
        Me.SidePanel = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox_Honor = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Health = New System.Windows.Forms.PictureBox()
        Me.PictureBox_DeadEye = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Stamina = New System.Windows.Forms.PictureBox()
        Me.Switch_Systems = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.MoneyInput = New DevComponents.Editors.DoubleInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.TabPanel = New DevComponents.DotNetBar.PanelEx()
        Me.TabStrip = New DevComponents.DotNetBar.SuperTabStrip()
        Me.TabItem_General = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_CustomOutfits = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_Unlocks = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_Bounties = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_ModelEditor = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.PanelEx1.SuspendLayout()
        Me.SidePanel.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.PictureBox_Honor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Health, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_DeadEye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Stamina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MoneyInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        CType(Me.TabStrip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.Button_CustomPed)
        Me.PanelEx1.Controls.Add(Me.SidePanel)
        Me.PanelEx1.Controls.Add(Me.MainPanel)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1076, 404)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 11
        '
        'Button_CustomPed
        '
        Me.Button_CustomPed.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_CustomPed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_CustomPed.AutoExpandOnClick = True
        Me.Button_CustomPed.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button_CustomPed.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Button_CustomPed.Image = CType(resources.GetObject("Button_CustomPed.Image"), System.Drawing.Image)
        Me.Button_CustomPed.Location = New System.Drawing.Point(9, 366)
        Me.Button_CustomPed.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_CustomPed.Name = "Button_CustomPed"
        Me.Button_CustomPed.Size = New System.Drawing.Size(114, 30)
        Me.Button_CustomPed.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip.SetSuperTooltip(Me.Button_CustomPed, New DevComponents.DotNetBar.SuperTooltipInfo("Custom Ped", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Button_CustomPed.TabIndex = 402
        Me.Button_CustomPed.TextColor = System.Drawing.Color.White
        '
        'SidePanel
        '
        Me.SidePanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SidePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SidePanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.SidePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SidePanel.Controls.Add(Me.PanelEx2)
        Me.SidePanel.Controls.Add(Me.MoneyInput)
        Me.SidePanel.Controls.Add(Me.LabelX1)
        Me.SidePanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.SidePanel.Location = New System.Drawing.Point(0, 0)
        Me.SidePanel.Margin = New System.Windows.Forms.Padding(0)
        Me.SidePanel.Name = "SidePanel"
        Me.SidePanel.Size = New System.Drawing.Size(230, 360)
        Me.SidePanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SidePanel.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.SidePanel.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.SidePanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.SidePanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SidePanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.SidePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.SidePanel.Style.GradientAngle = 90
        Me.SidePanel.TabIndex = 269
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.PictureBox_Honor)
        Me.PanelEx2.Controls.Add(Me.PictureBox_Health)
        Me.PanelEx2.Controls.Add(Me.PictureBox_DeadEye)
        Me.PanelEx2.Controls.Add(Me.PictureBox_Stamina)
        Me.PanelEx2.Controls.Add(Me.Switch_Systems)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(3, 47)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(224, 310)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx2.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 269
        '
        'PictureBox_Honor
        '
        Me.PictureBox_Honor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_Honor.Location = New System.Drawing.Point(176, 6)
        Me.PictureBox_Honor.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox_Honor.Name = "PictureBox_Honor"
        Me.PictureBox_Honor.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_Honor.TabIndex = 418
        Me.PictureBox_Honor.TabStop = False
        '
        'PictureBox_Health
        '
        Me.PictureBox_Health.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_Health.Location = New System.Drawing.Point(176, 52)
        Me.PictureBox_Health.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox_Health.Name = "PictureBox_Health"
        Me.PictureBox_Health.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_Health.TabIndex = 421
        Me.PictureBox_Health.TabStop = False
        '
        'PictureBox_DeadEye
        '
        Me.PictureBox_DeadEye.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_DeadEye.Location = New System.Drawing.Point(176, 98)
        Me.PictureBox_DeadEye.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox_DeadEye.Name = "PictureBox_DeadEye"
        Me.PictureBox_DeadEye.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_DeadEye.TabIndex = 433
        Me.PictureBox_DeadEye.TabStop = False
        '
        'PictureBox_Stamina
        '
        Me.PictureBox_Stamina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_Stamina.Location = New System.Drawing.Point(176, 144)
        Me.PictureBox_Stamina.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox_Stamina.Name = "PictureBox_Stamina"
        Me.PictureBox_Stamina.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_Stamina.TabIndex = 434
        Me.PictureBox_Stamina.TabStop = False
        '
        'Switch_Systems
        '
        '
        '
        '
        Me.Switch_Systems.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Switch_Systems.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Switch_Systems.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Switch_Systems.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Switch_Systems.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Switch_Systems.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Switch_Systems.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Switch_Systems.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Switch_Systems.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Switch_Systems.Location = New System.Drawing.Point(6, 280)
        Me.Switch_Systems.Margin = New System.Windows.Forms.Padding(0)
        Me.Switch_Systems.Name = "Switch_Systems"
        Me.Switch_Systems.OffBackColor = System.Drawing.Color.White
        Me.Switch_Systems.OffText = "PC"
        Me.Switch_Systems.OffTextColor = System.Drawing.Color.Black
        Me.Switch_Systems.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_Systems.OnText = "PS3"
        Me.Switch_Systems.OnTextColor = System.Drawing.Color.White
        Me.Switch_Systems.Size = New System.Drawing.Size(100, 22)
        Me.Switch_Systems.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Switch_Systems.SwitchBackColor = System.Drawing.Color.White
        Me.Switch_Systems.SwitchBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Switch_Systems.TabIndex = 401
        '
        'MoneyInput
        '
        '
        '
        '
        Me.MoneyInput.BackgroundStyle.BackColor = System.Drawing.Color.Black
        Me.MoneyInput.BackgroundStyle.BackColor2 = System.Drawing.Color.Black
        Me.MoneyInput.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.MoneyInput.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.MoneyInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.MoneyInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MoneyInput.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.MoneyInput.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.MoneyInput.Increment = 1000.0R
        Me.MoneyInput.Location = New System.Drawing.Point(30, 12)
        Me.MoneyInput.Margin = New System.Windows.Forms.Padding(0)
        Me.MoneyInput.MaxValue = 1000000000.0R
        Me.MoneyInput.MinValue = 0.0R
        Me.MoneyInput.Name = "MoneyInput"
        Me.MoneyInput.ShowUpDown = True
        Me.MoneyInput.Size = New System.Drawing.Size(194, 29)
        Me.MoneyInput.TabIndex = 276
        Me.MoneyInput.WatermarkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MoneyInput.WatermarkText = "Amount"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.LabelX1.Location = New System.Drawing.Point(6, 15)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(20, 23)
        Me.LabelX1.TabIndex = 173
        Me.LabelX1.Text = "$"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MainPanel.Controls.Add(Me.TabPanel)
        Me.MainPanel.Controls.Add(Me.TabStrip)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Location = New System.Drawing.Point(233, 0)
        Me.MainPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(843, 404)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 270
        '
        'TabPanel
        '
        Me.TabPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.TabPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.TabPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanel.Location = New System.Drawing.Point(0, 32)
        Me.TabPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPanel.Name = "TabPanel"
        Me.TabPanel.Size = New System.Drawing.Size(843, 372)
        Me.TabPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TabPanel.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.TabPanel.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.TabPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.TabPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.TabPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TabPanel.Style.GradientAngle = 90
        Me.TabPanel.TabIndex = 1
        '
        'TabStrip
        '
        Me.TabStrip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabStrip.AutoSelectAttachedControl = False
        Me.TabStrip.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.TabStrip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TabStrip.CloseButtonOnTabsVisible = True
        '
        '
        '
        '
        '
        '
        Me.TabStrip.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.TabStrip.ControlBox.MenuBox.Name = ""
        Me.TabStrip.ControlBox.Name = ""
        Me.TabStrip.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabStrip.ControlBox.MenuBox, Me.TabStrip.ControlBox.CloseBox})
        Me.TabStrip.ForeColor = System.Drawing.Color.White
        Me.TabStrip.Location = New System.Drawing.Point(0, 0)
        Me.TabStrip.Margin = New System.Windows.Forms.Padding(0)
        Me.TabStrip.Name = "TabStrip"
        Me.TabStrip.ReorderTabsEnabled = True
        Me.TabStrip.SelectedTabFont = New System.Drawing.Font("Segoe UI", 10.25!, System.Drawing.FontStyle.Bold)
        Me.TabStrip.SelectedTabIndex = 0
        Me.TabStrip.Size = New System.Drawing.Size(843, 32)
        Me.TabStrip.TabCloseButtonHot = Nothing
        Me.TabStrip.TabFont = New System.Drawing.Font("Segoe UI", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabStrip.TabIndex = 283
        Me.TabStrip.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItem_General, Me.TabItem_CustomOutfits, Me.TabItem_Unlocks, Me.TabItem_Bounties, Me.TabItem_ModelEditor})
        Me.TabStrip.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'TabItem_General
        '
        Me.TabItem_General.GlobalItem = False
        Me.TabItem_General.Name = "TabItem_General"
        Me.TabItem_General.Text = "Weapon Bundles"
        '
        'TabItem_CustomOutfits
        '
        Me.TabItem_CustomOutfits.GlobalItem = False
        Me.TabItem_CustomOutfits.Name = "TabItem_CustomOutfits"
        Me.TabItem_CustomOutfits.Text = "Custom Outfits"
        '
        'TabItem_Unlocks
        '
        Me.TabItem_Unlocks.GlobalItem = False
        Me.TabItem_Unlocks.Name = "TabItem_Unlocks"
        Me.TabItem_Unlocks.Text = "Unlocks"
        '
        'TabItem_Bounties
        '
        Me.TabItem_Bounties.GlobalItem = False
        Me.TabItem_Bounties.Name = "TabItem_Bounties"
        Me.TabItem_Bounties.Text = "Bounties"
        '
        'TabItem_ModelEditor
        '
        Me.TabItem_ModelEditor.GlobalItem = False
        Me.TabItem_ModelEditor.Name = "TabItem_ModelEditor"
        Me.TabItem_ModelEditor.Text = "Model Editor"
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'VectorContext
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.PanelEx1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "VectorContext"
        Me.Size = New System.Drawing.Size(1076, 404)
        Me.PanelEx1.ResumeLayout(False)
        Me.SidePanel.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.PictureBox_Honor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Health, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_DeadEye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Stamina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MoneyInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        CType(Me.TabStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SidePanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents MoneyInput As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabStrip As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents TabItem_CustomOutfits As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Switch_Systems As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents PictureBox_Honor As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Health As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_DeadEye As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Stamina As System.Windows.Forms.PictureBox
    Friend WithEvents TabItem_Unlocks As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabItem_General As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents TabItem_Bounties As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabItem_ModelEditor As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Button_CustomPed As DevComponents.DotNetBar.ButtonX
End Class
