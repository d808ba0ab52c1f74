<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuilderLoader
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BuilderLoader))
        Me.Label_Name = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox_Owned = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.PictureBox_Weapon = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_Owned, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Weapon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Name
        '
        Me.Label_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Name.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Name.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label_Name.Location = New System.Drawing.Point(0, 35)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(91, 17)
        Me.Label_Name.TabIndex = 0
        '
        'PictureBox_Owned
        '
        Me.PictureBox_Owned.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_Owned.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Owned.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Owned.Location = New System.Drawing.Point(3, 17)
        Me.PictureBox_Owned.Name = "PictureBox_Owned"
        Me.PictureBox_Owned.Size = New System.Drawing.Size(17, 15)
        Me.PictureBox_Owned.TabIndex = 1
        Me.PictureBox_Owned.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(91, 52)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2010Orange)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'PictureBox_Weapon
        '
        Me.PictureBox_Weapon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_Weapon.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Weapon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Weapon.Location = New System.Drawing.Point(2, 0)
        Me.PictureBox_Weapon.Name = "PictureBox_Weapon"
        Me.PictureBox_Weapon.Size = New System.Drawing.Size(45, 45)
        Me.PictureBox_Weapon.TabIndex = 3
        Me.PictureBox_Weapon.TabStop = False
        '
        'BuilderLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PictureBox_Weapon)
        Me.Controls.Add(Me.Label_Name)
        Me.Controls.Add(Me.PictureBox_Owned)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Name = "BuilderLoader"
        Me.Size = New System.Drawing.Size(91, 52)
        CType(Me.PictureBox_Owned, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Weapon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_Name As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox_Owned As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents PictureBox_Weapon As PictureBox
End Class
