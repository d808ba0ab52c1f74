<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolboxStream
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ToolboxStream))
        Me.PictureBox_Slider = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        CType(Me.PictureBox_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox_Slider
        '
        Me.PictureBox_Slider.BackgroundImage = CType(resources.GetObject("PictureBox_Slider.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox_Slider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Slider.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox_Slider.Location = New System.Drawing.Point(250, 14)
        Me.PictureBox_Slider.Name = "PictureBox_Slider"
        Me.PictureBox_Slider.Size = New System.Drawing.Size(224, 31)
        Me.PictureBox_Slider.TabIndex = 0
        Me.PictureBox_Slider.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.CheckTooltipPosition = False
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'ToolboxStream
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PictureBox_Slider)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximumSize = New System.Drawing.Size(588, 59)
        Me.MinimumSize = New System.Drawing.Size(588, 59)
        Me.Name = "ToolboxStream"
        Me.Size = New System.Drawing.Size(588, 59)
        CType(Me.PictureBox_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox_Slider As System.Windows.Forms.PictureBox
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
