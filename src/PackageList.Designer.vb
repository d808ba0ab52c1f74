<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PackageList
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PackageList))
        Me.DataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.OptionsButton = New DevComponents.DotNetBar.ButtonItem()
        Me.MaxButton = New DevComponents.DotNetBar.ButtonItem()
        Me.ResetButton = New DevComponents.DotNetBar.ButtonItem()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.MPanel = New DevComponents.DotNetBar.PanelEx()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToResizeColumns = False
        Me.DataGridView.AllowUserToResizeRows = False
        Me.DataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Mongolian Text", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameColumn, Me.StatTypeColumn, Me.ValueColumn})
        Me.ContextMenuBar1.SetContextMenuEx(Me.DataGridView, Me.OptionsButton)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Mongolian Text", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.EnableHeadersVisualStyles = False
        Me.DataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridView.Location = New System.Drawing.Point(0, 30)
        Me.DataGridView.Name = "DataGridView"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Mongolian Text", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.DataGridView.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView.Size = New System.Drawing.Size(1013, 538)
        Me.DataGridView.TabIndex = 74
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Mongolian Text", 9.0!)
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OptionsButton})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(734, -69)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(123, 29)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 73
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'OptionsButton
        '
        Me.OptionsButton.AutoExpandOnClick = True
        Me.OptionsButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OptionsButton.HotForeColor = System.Drawing.Color.White
        Me.OptionsButton.Name = "OptionsButton"
        Me.OptionsButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MaxButton, Me.ResetButton})
        Me.OptionsButton.Text = "Options"
        '
        'MaxButton
        '
        Me.MaxButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.MaxButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.MaxButton.HotForeColor = System.Drawing.Color.Black
        Me.MaxButton.HoverImage = CType(resources.GetObject("MaxButton.HoverImage"), System.Drawing.Image)
        Me.MaxButton.Image = CType(resources.GetObject("MaxButton.Image"), System.Drawing.Image)
        Me.MaxButton.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.MaxButton.Name = "MaxButton"
        Me.MaxButton.Text = "&Print"
        Me.MaxButton.Tooltip = "Set the selected values to the maximum"
        '
        'ResetButton
        '
        Me.ResetButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ResetButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ResetButton.HotForeColor = System.Drawing.Color.Black
        Me.ResetButton.Image = CType(resources.GetObject("ResetButton.Image"), System.Drawing.Image)
        Me.ResetButton.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Text = "&Detach"
        Me.ResetButton.Tooltip = "Restore the original values of the selected rows"
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MainPanel.Controls.Add(Me.DataGridView)
        Me.MainPanel.Controls.Add(Me.MPanel)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1013, 568)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 74
        '
        'MPanel
        '
        Me.MPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010Black
        Me.MPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MPanel.Location = New System.Drawing.Point(0, 0)
        Me.MPanel.Name = "MPanel"
        Me.MPanel.Size = New System.Drawing.Size(1013, 30)
        Me.MPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.MPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.MPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MPanel.Style.GradientAngle = 90
        Me.MPanel.TabIndex = 76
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
        Me.NameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NameColumn.Width = 250
        '
        'StatTypeColumn
        '
        Me.StatTypeColumn.FillWeight = 25.0!
        Me.StatTypeColumn.Frozen = True
        Me.StatTypeColumn.HeaderText = "ID"
        Me.StatTypeColumn.MinimumWidth = 80
        Me.StatTypeColumn.Name = "StatTypeColumn"
        Me.StatTypeColumn.ReadOnly = True
        Me.StatTypeColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StatTypeColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StatTypeColumn.Width = 200
        '
        'ValueColumn
        '
        Me.ValueColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ValueColumn.FillWeight = 25.0!
        Me.ValueColumn.HeaderText = "Size"
        Me.ValueColumn.MinimumWidth = 80
        Me.ValueColumn.Name = "ValueColumn"
        Me.ValueColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ValueColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PackageList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "PackageList"
        Me.Size = New System.Drawing.Size(1013, 568)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents OptionsButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MaxButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ResetButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents MPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
