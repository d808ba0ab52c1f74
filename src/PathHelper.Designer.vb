<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class PathHelper
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PictureBox_Image = New System.Windows.Forms.PictureBox()
        Me.SwitchButton_Completed = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Back = New DevComponents.DotNetBar.ButtonX()
        Me.MainPanel.SuspendLayout()
        CType(Me.PictureBox_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.Button_Back)
        Me.MainPanel.Controls.Add(Me.SwitchButton_Completed)
        Me.MainPanel.Controls.Add(Me.PictureBox_Image)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1067, 261)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 2
        '
        'Button_Back
        '
        Me.Button_Back.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Back.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button_Back.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Back.Font = New System.Drawing.Font("", 9.0!)
        Me.Button_Back.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.Button_Back.Location = New System.Drawing.Point(8, 231)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(74, 30)
        Me.Button_Back.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button_Back.TabIndex = 2
        Me.Button_Back.Text = "返回    "
        Me.Button_Back.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Back.Visible = False
        '
        'SwitchButton_Completed
        '
        '
        '
        '
        Me.SwitchButton_Completed.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SwitchButton_Completed.BackgroundStyle.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.SwitchButton_Completed.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.SwitchButton_Completed.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SwitchButton_Completed.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SwitchButton_Completed.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SwitchButton_Completed.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton_Completed.BorderColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.SwitchButton_Completed.Font = New System.Drawing.Font("", 9.0!)
        Me.SwitchButton_Completed.Location = New System.Drawing.Point(1015, 11)
        Me.SwitchButton_Completed.Name = "SwitchButton_Completed"
        Me.SwitchButton_Completed.OffBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SwitchButton_Completed.OffText = "否"
        Me.SwitchButton_Completed.OffTextColor = System.Drawing.Color.Black
        Me.SwitchButton_Completed.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.SwitchButton_Completed.OnText = "是"
        Me.SwitchButton_Completed.OnTextColor = System.Drawing.Color.Black
        Me.SwitchButton_Completed.Size = New System.Drawing.Size(46, 18)
        Me.SwitchButton_Completed.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton_Completed.SwitchBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SwitchButton_Completed.SwitchBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SwitchButton_Completed.TabIndex = 1
        '
        'PictureBox_Image
        '
        Me.PictureBox_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_Image.Location = New System.Drawing.Point(8, 13)
        Me.PictureBox_Image.Name = "PictureBox_Image"
        Me.PictureBox_Image.Size = New System.Drawing.Size(263, 235)
        Me.PictureBox_Image.TabIndex = 0
        Me.PictureBox_Image.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.AntiAlias = False
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.PositionBelowMouse = False
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'FunctionStream
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximumSize = New System.Drawing.Size(0, 261)
        Me.MinimumSize = New System.Drawing.Size(0, 261)
        Me.Name = "FunctionStream"
        Me.Size = New System.Drawing.Size(1067, 261)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.PictureBox_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox_Image As System.Windows.Forms.PictureBox
    Friend WithEvents SwitchButton_Completed As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Button_Back As DevComponents.DotNetBar.ButtonX
End Class
