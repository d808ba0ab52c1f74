<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DockingPaneInfo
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

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.AdvTree_Weapons = New DevComponents.AdvTree.AdvTree()
        CType(Me.AdvTree_Weapons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ElementStyle1
        '
        Me.ElementStyle1.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ElementStyle1.BackColor2 = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'AdvTree_Weapons
        '
        Me.AdvTree_Weapons.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree_Weapons.AllowDrop = True
        Me.AdvTree_Weapons.AllowExternalDrop = False
        Me.AdvTree_Weapons.AllowUserToReorderColumns = False
        Me.AdvTree_Weapons.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.AdvTree_Weapons.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.AdvTree_Weapons.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.AdvTree_Weapons.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree_Weapons.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Weapons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Weapons.DragDropEnabled = False
        Me.AdvTree_Weapons.DragDropNodeCopyEnabled = False
        Me.AdvTree_Weapons.HotTracking = True
        Me.AdvTree_Weapons.Location = New System.Drawing.Point(0, 0)
        Me.AdvTree_Weapons.MultiNodeDragDropAllowed = False
        Me.AdvTree_Weapons.MultiSelect = True
        Me.AdvTree_Weapons.Name = "AdvTree_Weapons"
        Me.AdvTree_Weapons.NodeHorizontalSpacing = 2
        Me.AdvTree_Weapons.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Weapons.NodeSpacing = 2
        Me.AdvTree_Weapons.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Weapons.PathSeparator = ";"
        Me.AdvTree_Weapons.SelectionBox = False
        Me.AdvTree_Weapons.Size = New System.Drawing.Size(318, 572)
        Me.AdvTree_Weapons.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Weapons.TabIndex = 0
        Me.AdvTree_Weapons.TileSize = New System.Drawing.Size(150, 50)
        Me.AdvTree_Weapons.View = DevComponents.AdvTree.eView.Tile
        '
        'DockingPaneInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.AdvTree_Weapons)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Name = "DockingPaneInfo"
        Me.Size = New System.Drawing.Size(318, 572)
        CType(Me.AdvTree_Weapons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents AdvTree_Weapons As DevComponents.AdvTree.AdvTree
End Class
