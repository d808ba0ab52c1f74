<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaneTable
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaneTable))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Owned = New System.Windows.Forms.PictureBox()
        Me.Label_Name = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        DirectCast(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.PictureBox_Owned, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(260, 80)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox_Owned
        '
        Me.PictureBox_Owned.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox_Owned.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Owned.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Owned.Location = New System.Drawing.Point(10, 14)
        Me.PictureBox_Owned.Name = "PictureBox_Owned"
        Me.PictureBox_Owned.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox_Owned.TabIndex = 1
        Me.PictureBox_Owned.TabStop = False
        '
        'Label_Name
        '
        Me.Label_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Name.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.Label_Name.Location = New System.Drawing.Point(68, 14)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(182, 52)
        Me.Label_Name.TabIndex = 2
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("开始菜单提示", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'PaneTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Label_Name)
        Me.Controls.Add(Me.PictureBox_Owned)
        Me.Controls.Add(Me.PictureBox1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "PaneTable"
        Me.Size = New System.Drawing.Size(260, 80)
        DirectCast(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.PictureBox_Owned, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Owned As Windows.Forms.PictureBox
    Friend WithEvents Label_Name As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
