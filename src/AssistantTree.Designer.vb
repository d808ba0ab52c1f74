<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssistantTree
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox_Slider = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        CType(Me.PictureBox_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox_Slider
        '
        Me.PictureBox_Slider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_Slider.Location = New System.Drawing.Point(77, 3)
        Me.PictureBox_Slider.Name = "PictureBox_Slider"
        Me.PictureBox_Slider.Size = New System.Drawing.Size(114, 18)
        Me.PictureBox_Slider.TabIndex = 0
        Me.PictureBox_Slider.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.CheckTooltipPosition = False
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.PositionBelowMouse = False
        '
        'AssistantTree
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PictureBox_Slider)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MinimumSize = New System.Drawing.Size(54, 18)
        Me.Name = "AssistantTree"
        Me.Size = New System.Drawing.Size(194, 24)
        CType(Me.PictureBox_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox_Slider As PictureBox
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
