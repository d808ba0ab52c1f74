<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientDesigner
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.AdvTree_Items = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        CType(Me.AdvTree_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AdvTree_Items
        '
        Me.AdvTree_Items.AccessibleRole = System.Windows.Forms.AccessibleRole.OutlineItem
        Me.AdvTree_Items.AllowDrop = True
        Me.AdvTree_Items.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.AdvTree_Items.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.AdvTree_Items.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.AdvTree_Items.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree_Items.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree_Items.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Items.Location = New System.Drawing.Point(0, 0)
        Me.AdvTree_Items.Name = "AdvTree_Items"
        Me.AdvTree_Items.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Items.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Items.PathSeparator = ";"
        Me.AdvTree_Items.Size = New System.Drawing.Size(150, 150)
        Me.AdvTree_Items.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Items.TabIndex = 0
        Me.AdvTree_Items.TileSize = New System.Drawing.Size(100, 40)
        Me.AdvTree_Items.View = DevComponents.AdvTree.eView.Tree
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
        'ClientDesigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.AdvTree_Items)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "ClientDesigner"
        Me.Size = New System.Drawing.Size(150, 150)
        CType(Me.AdvTree_Items, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AdvTree_Items As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
End Class
