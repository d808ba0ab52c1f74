<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DirectoryManager
    Inherits System.Windows.Forms.UserControl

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CardTree = New DevComponents.AdvTree.AdvTree()
        CType(Me.CardTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CardTree
        '
        Me.CardTree.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.CardTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CardTree.Location = New System.Drawing.Point(0, 0)
        Me.CardTree.Name = "CardTree"
        Me.CardTree.Size = New System.Drawing.Size(780, 440)
        Me.CardTree.TabIndex = 0
        Me.CardTree.TileSize = New System.Drawing.Size(753, 406)
        Me.CardTree.View = DevComponents.AdvTree.eView.Tile
        '
        'DirectoryManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CardTree)
        Me.Name = "DirectoryManager"
        Me.Size = New System.Drawing.Size(780, 440)
        CType(Me.CardTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CardTree As DevComponents.AdvTree.AdvTree
End Class
