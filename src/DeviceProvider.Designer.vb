<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceProvider
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeviceProvider))
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PCAdvTree = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.NoSavesFoundLabel = New DevComponents.DotNetBar.LabelX()
        Me.MainPanel.SuspendLayout()
        CType(Me.PCAdvTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.MainPanel.Controls.Add(Me.PCAdvTree)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(448, 657)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 0
        '
        'PCAdvTree
        '
        Me.PCAdvTree.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.PCAdvTree.AllowDrop = True
        Me.PCAdvTree.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.PCAdvTree.BackgroundStyle.Class = "TreeBorderKey"
        Me.PCAdvTree.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PCAdvTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PCAdvTree.DragDropEnabled = False
        Me.PCAdvTree.LabelEdit = True
        Me.PCAdvTree.Location = New System.Drawing.Point(0, 0)
        Me.PCAdvTree.Name = "PCAdvTree"
        Me.PCAdvTree.NodesConnector = Me.NodeConnector1
        Me.PCAdvTree.NodeStyle = Me.ElementStyle1
        Me.PCAdvTree.PathSeparator = ";"
        Me.PCAdvTree.Size = New System.Drawing.Size(448, 657)
        Me.PCAdvTree.Styles.Add(Me.ElementStyle1)
        Me.PCAdvTree.TabIndex = 0
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'NoSavesFoundLabel
        '
        '
        '
        '
        Me.NoSavesFoundLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NoSavesFoundLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NoSavesFoundLabel.Location = New System.Drawing.Point(0, 0)
        Me.NoSavesFoundLabel.Name = "NoSavesFoundLabel"
        Me.NoSavesFoundLabel.Size = New System.Drawing.Size(448, 657)
        Me.NoSavesFoundLabel.TabIndex = 1
        Me.NoSavesFoundLabel.Text = "No Saves Found"
        Me.NoSavesFoundLabel.TextAlignment = System.Drawing.StringAlignment.Center
        Me.NoSavesFoundLabel.Visible = False
        '
        'DeviceProvider
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 657)
        Me.Controls.Add(Me.NoSavesFoundLabel)
        Me.Controls.Add(Me.MainPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeviceProvider"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Root | PC Saves"
        Me.MainPanel.ResumeLayout(False)
        CType(Me.PCAdvTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PCAdvTree As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents NoSavesFoundLabel As DevComponents.DotNetBar.LabelX
End Class
