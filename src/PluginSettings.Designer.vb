<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PluginSettings
    Inherits DevComponents.DotNetBar.Metro.MetroForm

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.TextBox_Hash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.SubmitButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.SubmitButton = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBox_LOCATION = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.TextBox_CurrentItem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBox_NEWITEM = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.MainPanel.SuspendLayout()
        Me.SubmitButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.MainPanel.Controls.Add(Me.TextBox_Hash)
        Me.MainPanel.Controls.Add(Me.LabelX1)
        Me.MainPanel.Controls.Add(Me.SubmitButtonPanel)
        Me.MainPanel.Controls.Add(Me.LabelX23)
        Me.MainPanel.Controls.Add(Me.LabelX2)
        Me.MainPanel.Controls.Add(Me.LabelX24)
        Me.MainPanel.Controls.Add(Me.LabelX26)
        Me.MainPanel.Controls.Add(Me.LabelX27)
        Me.MainPanel.Controls.Add(Me.ComboBox_LOCATION)
        Me.MainPanel.Controls.Add(Me.LabelX3)
        Me.MainPanel.Controls.Add(Me.TextBoxX1)
        Me.MainPanel.Controls.Add(Me.LabelX4)
        Me.MainPanel.Controls.Add(Me.LabelX5)
        Me.MainPanel.Controls.Add(Me.LabelX6)
        Me.MainPanel.Controls.Add(Me.TextBox_CurrentItem)
        Me.MainPanel.Controls.Add(Me.LabelX7)
        Me.MainPanel.Controls.Add(Me.LabelX8)
        Me.MainPanel.Controls.Add(Me.ComboBox_NEWITEM)
        Me.MainPanel.Controls.Add(Me.LabelX9)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 85)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(639, 304)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 9
        '
        'TextBox_Hash
        '
        Me.TextBox_Hash.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Hash.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox_Hash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Hash.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.TextBox_Hash.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBox_Hash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBox_Hash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBox_Hash.Border.Class = "TextBoxBorder"
        Me.TextBox_Hash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Hash.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox_Hash.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_Hash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBox_Hash.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Hash.Location = New System.Drawing.Point(8, 238)
        Me.TextBox_Hash.MaxLength = 8
        Me.TextBox_Hash.Name = "TextBox_Hash"
        Me.TextBox_Hash.PreventEnterBeep = True
        Me.TextBox_Hash.Size = New System.Drawing.Size(616, 80)
        Me.TextBox_Hash.TabIndex = 33
        Me.TextBox_Hash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelX1.Location = New System.Drawing.Point(268, 135)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(100, 15)
        Me.LabelX1.TabIndex = 32
        Me.LabelX1.Text = "Game Data"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SubmitButtonPanel
        '
        Me.SubmitButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubmitButtonPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SubmitButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.SubmitButtonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.SubmitButtonPanel.Controls.Add(Me.SubmitButton)
        Me.SubmitButtonPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.SubmitButtonPanel.Location = New System.Drawing.Point(0, 565)
        Me.SubmitButtonPanel.Name = "SubmitButtonPanel"
        Me.SubmitButtonPanel.Size = New System.Drawing.Size(639, 41)
        Me.SubmitButtonPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SubmitButtonPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.SubmitButtonPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.SubmitButtonPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.SubmitButtonPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.SubmitButtonPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.SubmitButtonPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.SubmitButtonPanel.Style.GradientAngle = 90
        Me.SubmitButtonPanel.TabIndex = 10
        '
        'SubmitButton
        '
        Me.SubmitButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SubmitButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.SubmitButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SubmitButton.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.SubmitButton.Location = New System.Drawing.Point(0, 0)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(639, 41)
        Me.SubmitButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.SubmitButton.TabIndex = 7
        Me.SubmitButton.Text = "GET HASH"
        Me.SubmitButton.TextColor = System.Drawing.Color.Black
        '
        'LabelX23
        '
        '
        '
        '
        Me.LabelX23.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX23.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(21, 89)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(130, 14)
        Me.LabelX23.TabIndex = 27
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelX2.Location = New System.Drawing.Point(21, 135)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 15)
        Me.LabelX2.TabIndex = 30
        Me.LabelX2.Text = "Local Data"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX24
        '
        '
        '
        '
        Me.LabelX24.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX24.BackgroundStyle.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX24.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Location = New System.Drawing.Point(178, 89)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(218, 14)
        Me.LabelX24.TabIndex = 28
        '
        'LabelX26
        '
        '
        '
        '
        Me.LabelX26.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX26.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(404, 89)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(215, 14)
        Me.LabelX26.TabIndex = 29
        '
        'LabelX27
        '
        '
        '
        '
        Me.LabelX27.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX27.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New System.Drawing.Point(268, 6)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(115, 14)
        Me.LabelX27.TabIndex = 26
        '
        'ComboBox_LOCATION
        '
        Me.ComboBox_LOCATION.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_LOCATION.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ComboBox_LOCATION.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_LOCATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox_LOCATION.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_LOCATION.FormattingEnabled = True
        Me.ComboBox_LOCATION.ItemHeight = 16
        Me.ComboBox_LOCATION.Items.AddRange(New Object() {Me.ComboItem4, Me.ComboItem5, Me.ComboItem6})
        Me.ComboBox_LOCATION.Location = New System.Drawing.Point(8, 22)
        Me.ComboBox_LOCATION.Name = "ComboBox_LOCATION"
        Me.ComboBox_LOCATION.PreventEnterBeep = True
        Me.ComboBox_LOCATION.Size = New System.Drawing.Size(254, 21)
        Me.ComboBox_LOCATION.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.ComboBox_LOCATION.TabIndex = 42
        '
        'ComboItem4
        '
        Me.ComboItem4.ForeColor = System.Drawing.Color.Black
        Me.ComboItem4.Text = ""
        '
        'ComboItem5
        '
        Me.ComboItem5.ForeColor = System.Drawing.Color.Black
        Me.ComboItem5.Text = "MnDM"
        '
        'ComboItem6
        '
        Me.ComboItem6.ForeColor = System.Drawing.Color.Black
        Me.ComboItem6.Text = "Arancino"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelX3.Location = New System.Drawing.Point(21, 219)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(114, 13)
        Me.LabelX3.TabIndex = 12
        Me.LabelX3.Text = "Modified Local Data"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX1.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX1.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.TextBoxX1.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBoxX1.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBoxX1.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxX1.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxX1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX1.Location = New System.Drawing.Point(8, 235)
        Me.TextBoxX1.MaxLength = 8
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.PreventEnterBeep = True
        Me.TextBoxX1.Size = New System.Drawing.Size(616, 325)
        Me.TextBoxX1.TabIndex = 44
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX4.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(21, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 14)
        Me.LabelX4.TabIndex = 36
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(122, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 14)
        Me.LabelX5.TabIndex = 37
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX6.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(21, 196)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(152, 14)
        Me.LabelX6.TabIndex = 39
        '
        'TextBox_CurrentItem
        '
        Me.TextBox_CurrentItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_CurrentItem.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox_CurrentItem.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_CurrentItem.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.TextBox_CurrentItem.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBox_CurrentItem.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBox_CurrentItem.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.TextBox_CurrentItem.Border.Class = "TextBoxBorder"
        Me.TextBox_CurrentItem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_CurrentItem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox_CurrentItem.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_CurrentItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBox_CurrentItem.ForeColor = System.Drawing.Color.Black
        Me.TextBox_CurrentItem.Location = New System.Drawing.Point(8, 151)
        Me.TextBox_CurrentItem.MaxLength = 8
        Me.TextBox_CurrentItem.Name = "TextBox_CurrentItem"
        Me.TextBox_CurrentItem.PreventEnterBeep = True
        Me.TextBox_CurrentItem.ReadOnly = True
        Me.TextBox_CurrentItem.Size = New System.Drawing.Size(616, 42)
        Me.TextBox_CurrentItem.TabIndex = 31
        Me.TextBox_CurrentItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX7.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(268, 89)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(130, 14)
        Me.LabelX7.TabIndex = 40
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelX8.Location = New System.Drawing.Point(352, 135)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(100, 15)
        Me.LabelX8.TabIndex = 35
        Me.LabelX8.Text = "User Bookmarks"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox_NEWITEM
        '
        Me.ComboBox_NEWITEM.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_NEWITEM.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ComboBox_NEWITEM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_NEWITEM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox_NEWITEM.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_NEWITEM.FormattingEnabled = True
        Me.ComboBox_NEWITEM.ItemHeight = 16
        Me.ComboBox_NEWITEM.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3})
        Me.ComboBox_NEWITEM.Location = New System.Drawing.Point(268, 22)
        Me.ComboBox_NEWITEM.Name = "ComboBox_NEWITEM"
        Me.ComboBox_NEWITEM.PreventEnterBeep = True
        Me.ComboBox_NEWITEM.Size = New System.Drawing.Size(355, 21)
        Me.ComboBox_NEWITEM.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.ComboBox_NEWITEM.TabIndex = 25
        '
        'ComboItem1
        '
        Me.ComboItem1.ForeColor = System.Drawing.Color.Black
        Me.ComboItem1.Text = ""
        '
        'ComboItem2
        '
        Me.ComboItem2.ForeColor = System.Drawing.Color.Black
        Me.ComboItem2.Text = "MnDM"
        '
        'ComboItem3
        '
        Me.ComboItem3.ForeColor = System.Drawing.Color.Black
        Me.ComboItem3.Text = "Arancino"
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelX9.Location = New System.Drawing.Point(21, 118)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(580, 14)
        Me.LabelX9.TabIndex = 45
        Me.LabelX9.Text = "Autograph"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PluginSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 606)
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PluginSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Item"
        Me.MainPanel.ResumeLayout(False)
        Me.SubmitButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SubmitButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SubmitButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBox_Hash As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBox_CurrentItem As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboBox_NEWITEM As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboBox_LOCATION As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
End Class
