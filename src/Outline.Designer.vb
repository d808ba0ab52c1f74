<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Outline
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Outline))
        Me.DataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.OptionsButton = New DevComponents.DotNetBar.ButtonItem()
        Me.MaxButton = New DevComponents.DotNetBar.ButtonItem()
        Me.ResetButton = New DevComponents.DotNetBar.ButtonItem()
        Me.SwitchButtonItem1 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.SendToGameButton = New DevComponents.DotNetBar.ButtonItem()
        Me.CharacterComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.JohnMarstonComboItem = New DevComponents.Editors.ComboItem()
        Me.ArthurMorganComboItem = New DevComponents.Editors.ComboItem()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.MPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.MinMaxWarningBox = New DevComponents.DotNetBar.Controls.WarningBox()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.MPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToResizeColumns = False
        Me.DataGridView.AllowUserToResizeRows = False
        Me.DataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameColumn, Me.StatTypeColumn, Me.ValueColumn})
        Me.ContextMenuBar1.SetContextMenuEx(Me.DataGridView, Me.OptionsButton)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.EnableHeadersVisualStyles = False
        Me.DataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.DataGridView.Location = New System.Drawing.Point(9, 3)
        Me.DataGridView.Name = "DataGridView"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.Size = New System.Drawing.Size(533, 422)
        Me.DataGridView.TabIndex = 0
        '
        'NameColumn
        '
        Me.NameColumn.FillWeight = 50.0!
        Me.NameColumn.Frozen = True
        Me.NameColumn.HeaderText = "Name"
        Me.NameColumn.MinimumWidth = 100
        Me.NameColumn.Name = "NameColumn"
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.NameColumn.Width = 300
        '
        'StatTypeColumn
        '
        Me.StatTypeColumn.FillWeight = 50.0!
        Me.StatTypeColumn.Frozen = True
        Me.StatTypeColumn.HeaderText = "Stat Type"
        Me.StatTypeColumn.MinimumWidth = 50
        Me.StatTypeColumn.Name = "StatTypeColumn"
        Me.StatTypeColumn.ReadOnly = True
        Me.StatTypeColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StatTypeColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.StatTypeColumn.Width = 125
        '
        'ValueColumn
        '
        Me.ValueColumn.FillWeight = 50.0!
        Me.ValueColumn.Frozen = True
        Me.ValueColumn.HeaderText = "Stat Value"
        Me.ValueColumn.MinimumWidth = 50
        Me.ValueColumn.Name = "ValueColumn"
        Me.ValueColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ValueColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ValueColumn.Width = 150
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OptionsButton})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(0, 194)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(727, 30)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 5
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'OptionsButton
        '
        Me.OptionsButton.AutoExpandOnClick = True
        Me.OptionsButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OptionsButton.ForeColor = System.Drawing.Color.White
        Me.OptionsButton.Name = "OptionsButton"
        Me.OptionsButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MaxButton, Me.ResetButton, Me.SwitchButtonItem1, Me.SendToGameButton})
        Me.OptionsButton.Text = "Options"
        '
        'MaxButton
        '
        Me.MaxButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.MaxButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaxButton.ForeColor = System.Drawing.Color.Black
        Me.MaxButton.HoverImage = CType(resources.GetObject("MaxButton.HoverImage"), System.Drawing.Image)
        Me.MaxButton.Image = CType(resources.GetObject("MaxButton.Image"), System.Drawing.Image)
        Me.MaxButton.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.MaxButton.Name = "MaxButton"
        Me.MaxButton.Text = "Presets"
        Me.MaxButton.Tooltip = "Apply preset values to the stats"
        '
        'ResetButton
        '
        Me.ResetButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ResetButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ResetButton.ForeColor = System.Drawing.Color.Black
        Me.ResetButton.Image = CType(resources.GetObject("ResetButton.Image"), System.Drawing.Image)
        Me.ResetButton.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Text = "Reset"
        Me.ResetButton.Tooltip = "Reset the stats to their loaded values"
        '
        'SwitchButtonItem1
        '
        Me.SwitchButtonItem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SwitchButtonItem1.Name = "SwitchButtonItem1"
        Me.SwitchButtonItem1.OffBackColor = System.Drawing.Color.White
        Me.SwitchButtonItem1.OffText = "OFF"
        Me.SwitchButtonItem1.OffTextColor = System.Drawing.Color.Black
        Me.SwitchButtonItem1.OnBackColor = System.Drawing.Color.Black
        Me.SwitchButtonItem1.OnText = "ON"
        Me.SwitchButtonItem1.OnTextColor = System.Drawing.Color.White
        Me.SwitchButtonItem1.SwitchWidth = 40
        Me.SwitchButtonItem1.Text = "Show Stat Types"
        Me.SwitchButtonItem1.TextColor = System.Drawing.Color.Black
        '
        'SendToGameButton
        '
        Me.SendToGameButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.SendToGameButton.ForeColor = System.Drawing.Color.Black
        Me.SendToGameButton.Name = "SendToGameButton"
        Me.SendToGameButton.Text = "Send To Game"
        '
        'CharacterComboBox
        '
        Me.CharacterComboBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CharacterComboBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.CharacterComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CharacterComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CharacterComboBox.ForeColor = System.Drawing.Color.Black
        Me.CharacterComboBox.FormattingEnabled = True
        Me.CharacterComboBox.ItemHeight = 14
        Me.CharacterComboBox.Items.AddRange(New Object() {Me.JohnMarstonComboItem, Me.ArthurMorganComboItem})
        Me.CharacterComboBox.Location = New System.Drawing.Point(777, 450)
        Me.CharacterComboBox.Name = "CharacterComboBox"
        Me.CharacterComboBox.PreventEnterBeep = True
        Me.CharacterComboBox.Size = New System.Drawing.Size(225, 20)
        Me.CharacterComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CharacterComboBox.TabIndex = 6
        Me.CharacterComboBox.WatermarkText = "Select a character"
        '
        'JohnMarstonComboItem
        '
        Me.JohnMarstonComboItem.ForeColor = System.Drawing.Color.Black
        Me.JohnMarstonComboItem.Text = "John Marston"
        '
        'ArthurMorganComboItem
        '
        Me.ArthurMorganComboItem.ForeColor = System.Drawing.Color.Black
        Me.ArthurMorganComboItem.Text = "Arthur Morgan"
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MainPanel.Controls.Add(Me.DataGridView)
        Me.MainPanel.Controls.Add(Me.MPanel)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Enabled = False
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(727, 225)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 8
        '
        'MPanel
        '
        Me.MPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MPanel.Controls.Add(Me.Line1)
        Me.MPanel.Controls.Add(Me.CharacterComboBox)
        Me.MPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MPanel.Location = New System.Drawing.Point(0, 0)
        Me.MPanel.Name = "MPanel"
        Me.MPanel.Size = New System.Drawing.Size(727, 196)
        Me.MPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.MPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.MPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MPanel.Style.GradientAngle = 90
        Me.MPanel.TabIndex = 10
        '
        'Line1
        '
        Me.Line1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line1.Location = New System.Drawing.Point(0, 146)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(727, 50)
        Me.Line1.TabIndex = 11
        Me.Line1.Text = "Line1"
        '
        'MinMaxWarningBox
        '
        Me.MinMaxWarningBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MinMaxWarningBox.BackColor = System.Drawing.Color.White
        Me.MinMaxWarningBox.CloseButtonTooltip = "Close"
        Me.MinMaxWarningBox.ForeColor = System.Drawing.Color.Black
        Me.MinMaxWarningBox.Image = CType(resources.GetObject("MinMaxWarningBox.Image"), System.Drawing.Image)
        Me.MinMaxWarningBox.Location = New System.Drawing.Point(0, 0)
        Me.MinMaxWarningBox.Name = "MinMaxWarningBox"
        Me.MinMaxWarningBox.OptionsButtonText = "Show Stat Types"
        Me.MinMaxWarningBox.Size = New System.Drawing.Size(727, 196)
        Me.MinMaxWarningBox.TabIndex = 12
        Me.MinMaxWarningBox.Text = "Values outside the allowed minimum or maximum may damage the save."
        '
        'Outline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.MinMaxWarningBox)
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "Outline"
        Me.Size = New System.Drawing.Size(727, 225)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.MPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents OptionsButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MaxButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ResetButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CharacterComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents JohnMarstonComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents ArthurMorganComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents MPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinMaxWarningBox As DevComponents.DotNetBar.Controls.WarningBox
    Friend WithEvents SwitchButtonItem1 As DevComponents.DotNetBar.SwitchButtonItem
    Friend WithEvents SendToGameButton As DevComponents.DotNetBar.ButtonItem
End Class
