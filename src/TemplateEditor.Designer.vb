<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TemplateEditor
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
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.MenuTree = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.MainPanel.SuspendLayout()
        CType(Me.MenuTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.MenuTree)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(838, 453)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 4
        '
        'MenuTree
        '
        Me.MenuTree.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.MenuTree.AllowDrop = True
        Me.MenuTree.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.MenuTree.BackgroundStyle.BackColor = System.Drawing.Color.Black
        Me.MenuTree.BackgroundStyle.BackColor2 = System.Drawing.Color.Black
        Me.MenuTree.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.Center
        Me.MenuTree.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.MenuTree.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.MenuTree.BackgroundStyle.Class = "TreeBorderKey"
        Me.MenuTree.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MenuTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuTree.DragDropEnabled = False
        Me.MenuTree.DragDropNodeCopyEnabled = False
        Me.MenuTree.ExpandWidth = 4
        Me.MenuTree.ExpandButtonSize = New System.Drawing.Size(8, 8)
        Me.MenuTree.ExpandButtonType = DevComponents.AdvTree.eExpandButtonType.None
        Me.MenuTree.Indent = 0
        Me.MenuTree.CellHorizontalSpacing = 5
        Me.MenuTree.Location = New System.Drawing.Point(0, 0)
        Me.MenuTree.MultiNodeDragCountVisible = False
        Me.MenuTree.MultiNodeDragDropAllowed = False
        Me.MenuTree.Name = "MenuTree"
        Me.MenuTree.NodeSpacing = 3
        Me.MenuTree.NodesConnector = Me.NodeConnector1
        Me.MenuTree.NodeStyle = Me.ElementStyle1
        Me.MenuTree.PathSeparator = ";"
        Me.MenuTree.SelectionBox = False
        Me.MenuTree.Size = New System.Drawing.Size(218, 453)
        Me.MenuTree.Styles.Add(Me.ElementStyle1)
        Me.MenuTree.TabIndex = 18
        Me.MenuTree.TileSize = New System.Drawing.Size(152, 56)
        Me.MenuTree.View = DevComponents.AdvTree.eView.Tile
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        Me.NodeConnector1.LineWidth = 1
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'TemplateEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainPanel)
        Me.Name = "TemplateEditor"
        Me.Size = New System.Drawing.Size(838, 453)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.MenuTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents MenuTree As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
End Class
