<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LineAttribute
	Inherits DevComponents.DotNetBar.Metro.MetroForm

	'Form overrides dispose to clean up the component list.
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

	'NOTE: The following procedure Is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
		Me.AdvTree1 = New DevComponents.AdvTree.AdvTree()
		Me.ColumnHeader2 = New DevComponents.AdvTree.ColumnHeader()
		Me.ColumnHeader1 = New DevComponents.AdvTree.ColumnHeader()
		Me.ColumnHeader3 = New DevComponents.AdvTree.ColumnHeader()
		Me.ColumnHeader4 = New DevComponents.AdvTree.ColumnHeader()
		Me.ColumnHeader5 = New DevComponents.AdvTree.ColumnHeader()
		Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
		Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
		Me.MenuPanel = New DevComponents.DotNetBar.PanelEx()
		Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
		Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
		Me.Panel = New DevComponents.DotNetBar.PanelEx()
		Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
		Me.MainPanel.SuspendLayout()
		CType(Me.AdvTree1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MenuPanel.SuspendLayout()
		Me.PanelEx1.SuspendLayout()
		Me.Panel.SuspendLayout()
		Me.SuspendLayout()
		'
		'MainPanel
		'
		Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
		Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
		Me.MainPanel.Controls.Add(Me.AdvTree1)
		Me.MainPanel.Controls.Add(Me.MenuPanel)
		Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
		Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.MainPanel.Location = New System.Drawing.Point(1, 25)
		Me.MainPanel.Name = "MainPanel"
		Me.MainPanel.Size = New System.Drawing.Size(566, 450)
		Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
		Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Black
		Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Black
		Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
		Me.MainPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
		Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
		Me.MainPanel.Style.GradientAngle = 90
		Me.MainPanel.TabIndex = 66
		'
		'AdvTree1
		'
		Me.AdvTree1.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
		Me.AdvTree1.AllowDrop = True
		Me.AdvTree1.AllowUserToResizeColumns = False
		Me.AdvTree1.BackColor = System.Drawing.Color.White
		Me.AdvTree1.BackgroundStyle.Class = "TreeBorderKey"
		Me.AdvTree1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
		Me.AdvTree1.Columns.Add(Me.ColumnHeader2)
		Me.AdvTree1.Columns.Add(Me.ColumnHeader1)
		Me.AdvTree1.Columns.Add(Me.ColumnHeader3)
		Me.AdvTree1.Columns.Add(Me.ColumnHeader4)
		Me.AdvTree1.Columns.Add(Me.ColumnHeader5)
		Me.AdvTree1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.AdvTree1.DragDropEnabled = False
		Me.AdvTree1.DragDropNodeCopyEnabled = False
		Me.AdvTree1.ForeColor = System.Drawing.Color.Black
		Me.AdvTree1.Indent = 0
		Me.AdvTree1.Location = New System.Drawing.Point(0, 0)
		Me.AdvTree1.MultiNodeDragCountVisible = False
		Me.AdvTree1.MultiNodeDragDropAllowed = False
		Me.AdvTree1.MultiSelect = True
		Me.AdvTree1.Name = "AdvTree1"
		Me.AdvTree1.NodesConnector = Me.NodeConnector1
		Me.AdvTree1.NodeStyle = Me.ElementStyle1
		Me.AdvTree1.PathSeparator = ";"
		Me.AdvTree1.Size = New System.Drawing.Size(566, 400)
		Me.AdvTree1.Styles.Add(Me.ElementStyle1)
		Me.AdvTree1.TabIndex = 18
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Name = "ColumnHeader2"
		Me.ColumnHeader2.Text = "Line Attribute ID"
		Me.ColumnHeader2.Width.Absolute = 200
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Name = "ColumnHeader1"
		Me.ColumnHeader1.Text = "Wrapper Map"
		Me.ColumnHeader1.Width.Absolute = 200
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Name = "ColumnHeader3"
		Me.ColumnHeader3.Text = "First Generator"
		Me.ColumnHeader3.Width.Absolute = 200
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Name = "ColumnHeader4"
		Me.ColumnHeader4.Text = "First Generator Output"
		Me.ColumnHeader4.Width.Absolute = 200
		'
		'ColumnHeader5
		'
		Me.ColumnHeader5.Name = "ColumnHeader5"
		Me.ColumnHeader5.SortingEnabled = False
		Me.ColumnHeader5.Text = "PropStore Available?"
		Me.ColumnHeader5.Width.Absolute = 200
		'
		'NodeConnector1
		'
		Me.NodeConnector1.LineColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(220, Byte), Integer))
		'
		'ElementStyle1
		'
		Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
		Me.ElementStyle1.Name = "ElementStyle1"
		Me.ElementStyle1.TextColor = System.Drawing.Color.Black
		'
		'MenuPanel
		'
		Me.MenuPanel.CanvasColor = System.Drawing.SystemColors.Control
		Me.MenuPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
		Me.MenuPanel.Controls.Add(Me.PanelEx1)
		Me.MenuPanel.Controls.Add(Me.Panel)
		Me.MenuPanel.DisabledBackColor = System.Drawing.Color.Empty
		Me.MenuPanel.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.MenuPanel.Location = New System.Drawing.Point(0, 400)
		Me.MenuPanel.Name = "MenuPanel"
		Me.MenuPanel.Size = New System.Drawing.Size(566, 50)
		Me.MenuPanel.Style.Alignment = System.Drawing.StringAlignment.Center
		Me.MenuPanel.Style.BackColor1.Color = System.Drawing.Color.White
		Me.MenuPanel.Style.BackColor2.Color = System.Drawing.Color.White
		Me.MenuPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
		Me.MenuPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.MenuPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
		Me.MenuPanel.Style.GradientAngle = 90
		Me.MenuPanel.TabIndex = 66
		'
		'PanelEx1
		'
		Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
		Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
		Me.PanelEx1.Controls.Add(Me.ButtonX2)
		Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
		Me.PanelEx1.Location = New System.Drawing.Point(378, 11)
		Me.PanelEx1.Name = "PanelEx1"
		Me.PanelEx1.Size = New System.Drawing.Size(135, 29)
		Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
		Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
		Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
		Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
		Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
		Me.PanelEx1.Style.GradientAngle = 90
		Me.PanelEx1.TabIndex = 67
		'
		'ButtonX2
		'
		Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.ButtonX2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ButtonX2.Location = New System.Drawing.Point(0, 0)
		Me.ButtonX2.Name = "ButtonX2"
		Me.ButtonX2.Size = New System.Drawing.Size(135, 29)
		Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
		Me.ButtonX2.TabIndex = 71
		Me.ButtonX2.Text = "View Attribute"
		'
		'Panel
		'
		Me.Panel.CanvasColor = System.Drawing.SystemColors.Control
		Me.Panel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
		Me.Panel.Controls.Add(Me.ButtonX1)
		Me.Panel.DisabledBackColor = System.Drawing.Color.Empty
		Me.Panel.Location = New System.Drawing.Point(51, 11)
		Me.Panel.Name = "Panel"
		Me.Panel.Size = New System.Drawing.Size(135, 29)
		Me.Panel.Style.Alignment = System.Drawing.StringAlignment.Center
		Me.Panel.Style.BackColor1.Color = System.Drawing.Color.White
		Me.Panel.Style.BackColor2.Color = System.Drawing.Color.White
		Me.Panel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
		Me.Panel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.Panel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
		Me.Panel.Style.GradientAngle = 90
		Me.Panel.TabIndex = 66
		'
		'ButtonX1
		'
		Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.ButtonX1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ButtonX1.Location = New System.Drawing.Point(0, 0)
		Me.ButtonX1.Name = "ButtonX1"
		Me.ButtonX1.Size = New System.Drawing.Size(135, 29)
		Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
		Me.ButtonX1.TabIndex = 70
		Me.ButtonX1.Text = "Add Attribute"
		'
		'LineAttribute
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(568, 476)
		Me.Controls.Add(Me.MainPanel)
		Me.DoubleBuffered = True
		Me.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.Black
		Me.MaximizeBox = False
		Me.MinimumSize = New System.Drawing.Size(584, 515)
		Me.Name = "LineAttribute"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Line Attributes"
		Me.MainPanel.ResumeLayout(False)
		CType(Me.AdvTree1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MenuPanel.ResumeLayout(False)
		Me.PanelEx1.ResumeLayout(False)
		Me.Panel.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
	Friend WithEvents AdvTree1 As DevComponents.AdvTree.AdvTree
	Friend WithEvents ColumnHeader2 As DevComponents.AdvTree.ColumnHeader
	Friend WithEvents ColumnHeader3 As DevComponents.AdvTree.ColumnHeader
	Friend WithEvents ColumnHeader4 As DevComponents.AdvTree.ColumnHeader
	Friend WithEvents ColumnHeader5 As DevComponents.AdvTree.ColumnHeader
	Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
	Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
	Friend WithEvents MenuPanel As DevComponents.DotNetBar.PanelEx
	Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
	Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents Panel As DevComponents.DotNetBar.PanelEx
	Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents ColumnHeader1 As DevComponents.AdvTree.ColumnHeader
End Class
