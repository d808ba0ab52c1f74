<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SolutionResolver
    Inherits System.Windows.Forms.UserControl

    'Component overrides dispose to clean up the component list.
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
        Me.MainHost = New DevComponents.DotNetBar.PanelEx()
        Me.AdvTree_Compendium = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.MainHost.SuspendLayout()
        CType(Me.AdvTree_Compendium, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainHost
        '
        Me.MainHost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainHost.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainHost.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MainHost.Controls.Add(Me.AdvTree_Compendium)
        Me.MainHost.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainHost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainHost.Location = New System.Drawing.Point(0, 0)
        Me.MainHost.Name = "MainHost"
        Me.MainHost.Size = New System.Drawing.Size(158, 288)
        Me.MainHost.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainHost.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.MainHost.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.MainHost.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainHost.Style.Border = DevComponents.DotNetBar.eBorderType.DoubleLine
        Me.MainHost.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.MainHost.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainHost.Style.GradientAngle = 90
        Me.MainHost.TabIndex = 2
        '
        'AdvTree_Compendium
        '
        Me.AdvTree_Compendium.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree_Compendium.AllowDrop = True
        Me.AdvTree_Compendium.AllowExternalDrop = True
        Me.AdvTree_Compendium.AutoScroll = True
        Me.AdvTree_Compendium.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.AdvTree_Compendium.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.Tile
        Me.AdvTree_Compendium.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.AdvTree_Compendium.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.AdvTree_Compendium.BackgroundStyle.Class = ""
        Me.AdvTree_Compendium.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Compendium.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Compendium.DragDropEnabled = True
        Me.AdvTree_Compendium.DragDropNodeCopyEnabled = False
        Me.AdvTree_Compendium.HotTracking = True
        Me.AdvTree_Compendium.Location = New System.Drawing.Point(24, 24)
        Me.AdvTree_Compendium.MultiNodeDragDropAllowed = False
        Me.AdvTree_Compendium.MultiSelect = False
        Me.AdvTree_Compendium.Name = "AdvTree_Compendium"
        Me.AdvTree_Compendium.NodeHorizontalSpacing = 3
        Me.AdvTree_Compendium.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Compendium.NodeSpacing = 3
        Me.AdvTree_Compendium.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Compendium.PathSeparator = ""
        Me.AdvTree_Compendium.SelectionBox = False
        Me.AdvTree_Compendium.Size = New System.Drawing.Size(110, 238)
        Me.AdvTree_Compendium.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Compendium.TabIndex = 0
        Me.AdvTree_Compendium.TileSize = New System.Drawing.Size(150, 40)
        Me.AdvTree_Compendium.View = DevComponents.AdvTree.eView.Tile
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ElementStyle1.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'SolutionResolver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MainHost)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SolutionResolver"
        Me.Size = New System.Drawing.Size(158, 288)
        Me.MainHost.ResumeLayout(False)
        CType(Me.AdvTree_Compendium, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainHost As DevComponents.DotNetBar.PanelEx
    Friend WithEvents AdvTree_Compendium As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
End Class
