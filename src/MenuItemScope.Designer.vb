<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MenuItemScope
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuItemScope))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.OptionsButton = New DevComponents.DotNetBar.ButtonItem()
        Me.DeleteButton = New DevComponents.DotNetBar.ButtonItem()
        Me.AddCurrentLocationButton = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.LocationsDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.LocationNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocationXColumn = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.LocationYColumn = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.Column1 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.Column2 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.MainPanel.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MainPanel.Controls.Add(Me.ContextMenuBar1)
        Me.MainPanel.Controls.Add(Me.LocationsDataGridView)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1244, 511)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 29
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font(AspectResolver.ProcessProject(1328), 9.0!)
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OptionsButton})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(0, 0)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(75, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuBar1.TabIndex = 9
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'OptionsButton
        '
        Me.OptionsButton.AutoExpandOnClick = True
        Me.OptionsButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OptionsButton.ForeColor = System.Drawing.Color.White
        Me.OptionsButton.Name = "OptionsButton"
        Me.OptionsButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.AddCurrentLocationButton, Me.DeleteButton})
        Me.OptionsButton.Text = AspectResolver.ProcessProject(17217)
        '
        'ButtonItem1
        '
        Me.ButtonItem1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem1.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem1.Image = CType(resources.GetObject(AspectResolver.ProcessProject(17232)), System.Drawing.Image)
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = AspectResolver.ProcessProject(17290)
        Me.ButtonItem1.Tooltip = AspectResolver.ProcessProject(17301)
        '
        'AddCurrentLocationButton
        '
        Me.AddCurrentLocationButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.AddCurrentLocationButton.ForeColor = System.Drawing.Color.Black
        Me.AddCurrentLocationButton.Image = CType(resources.GetObject(AspectResolver.ProcessProject(17348)), System.Drawing.Image)
        Me.AddCurrentLocationButton.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.AddCurrentLocationButton.Name = "AddCurrentLocationButton"
        Me.AddCurrentLocationButton.Text = AspectResolver.ProcessProject(17458)
        '
        'DeleteButton
        '
        Me.DeleteButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.DeleteButton.ForeColor = System.Drawing.Color.Black
        Me.DeleteButton.Image = CType(resources.GetObject(AspectResolver.ProcessProject(17499)), System.Drawing.Image)
        Me.DeleteButton.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Text = AspectResolver.ProcessProject(17561)
        '
        'LocationsDataGridView
        '
        Me.LocationsDataGridView.AllowUserToAddRows = False
        Me.LocationsDataGridView.AllowUserToDeleteRows = False
        Me.LocationsDataGridView.AllowUserToResizeRows = False
        Me.LocationsDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font(AspectResolver.ProcessProject(8807), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationsDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.LocationsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.LocationsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LocationNameColumn, Me.LocationXColumn, Me.LocationYColumn, Me.Column1, Me.Column2})
        Me.ContextMenuBar1.SetContextMenuEx(Me.LocationsDataGridView, Me.OptionsButton)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font(AspectResolver.ProcessProject(8807), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LocationsDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.LocationsDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LocationsDataGridView.EnableHeadersVisualStyles = False
        Me.LocationsDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LocationsDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.LocationsDataGridView.Name = "LocationsDataGridView"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font(AspectResolver.ProcessProject(8807), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationsDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.LocationsDataGridView.RowHeadersVisible = False
        Me.LocationsDataGridView.SelectAllSignVisible = False
        Me.LocationsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LocationsDataGridView.Size = New System.Drawing.Size(1244, 511)
        Me.LocationsDataGridView.TabIndex = 35
        '
        'LocationNameColumn
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.LocationNameColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.LocationNameColumn.FillWeight = 200.0!
        Me.LocationNameColumn.HeaderText = AspectResolver.ProcessProject(17653)
        Me.LocationNameColumn.MaxInputLength = 100
        Me.LocationNameColumn.MinimumWidth = 150
        Me.LocationNameColumn.Name = "LocationNameColumn"
        Me.LocationNameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationNameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LocationNameColumn.Width = 250
        '
        'LocationXColumn
        '
        '
        '
        '
        Me.LocationXColumn.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.LocationXColumn.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.LocationXColumn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LocationXColumn.BackgroundStyle.TextColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.LocationXColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.LocationXColumn.FillWeight = 100.0!
        Me.LocationXColumn.HeaderText = "X"
        Me.LocationXColumn.Increment = 1.0R
        Me.LocationXColumn.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.LocationXColumn.MinimumWidth = 100
        Me.LocationXColumn.Name = "LocationXColumn"
        Me.LocationXColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationXColumn.ShowUpDown = True
        Me.LocationXColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LocationXColumn.Width = 150
        '
        'LocationYColumn
        '
        '
        '
        '
        Me.LocationYColumn.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.LocationYColumn.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.LocationYColumn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LocationYColumn.BackgroundStyle.TextColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.LocationYColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.LocationYColumn.FillWeight = 100.0!
        Me.LocationYColumn.HeaderText = "Y"
        Me.LocationYColumn.Increment = 1.0R
        Me.LocationYColumn.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.LocationYColumn.MinimumWidth = 100
        Me.LocationYColumn.Name = "LocationYColumn"
        Me.LocationYColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationYColumn.ShowUpDown = True
        Me.LocationYColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LocationYColumn.Width = 150
        '
        'Column1
        '
        '
        '
        '
        Me.Column1.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.Column1.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.Column1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Column1.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.Column1.HeaderText = "Z"
        Me.Column1.Increment = 1.0R
        Me.Column1.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        '
        '
        '
        Me.Column2.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.Column2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.Column2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Column2.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.Column2.HeaderText = "Heading"
        Me.Column2.Increment = 1.0R
        Me.Column2.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.Column2.Name = "Column2"
        '
        'MenuItemScope
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = AspectResolver.ProcessProject(17884)
        Me.Size = New System.Drawing.Size(1244, 511)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LocationsDataGridView As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents OptionsButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AddCurrentLocationButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LocationNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationXColumn As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents LocationYColumn As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents Column1 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents Column2 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
End Class
