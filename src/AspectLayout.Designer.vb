<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AspectLayout
    Inherits System.Windows.Forms.UserControl

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Me.components IsNot Nothing Then
                Me.components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox_Image = New System.Windows.Forms.PictureBox()
        Me.Label_Name = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox_Selected = New System.Windows.Forms.PictureBox()
        Me.SwitchButton_Pomade = New DevComponents.DotNetBar.Controls.SwitchButton()
        CType(Me.PictureBox_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Selected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox_Image
        '
        Me.PictureBox_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Image.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_Image.Name = "PictureBox_Image"
        Me.PictureBox_Image.Size = New System.Drawing.Size(128, 72)
        Me.PictureBox_Image.TabIndex = 0
        Me.PictureBox_Image.TabStop = False
        '
        'Label_Name
        '
        Me.Label_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Name.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Name.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label_Name.Location = New System.Drawing.Point(0, 72)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(128, 23)
        Me.Label_Name.TabIndex = 1
        '
        'PictureBox_Selected
        '
        Me.PictureBox_Selected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_Selected.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Selected.Location = New System.Drawing.Point(104, 0)
        Me.PictureBox_Selected.Name = "PictureBox_Selected"
        Me.PictureBox_Selected.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Selected.TabIndex = 2
        Me.PictureBox_Selected.TabStop = False
        '
        'SwitchButton_Pomade
        '
        '
        '
        '
        Me.SwitchButton_Pomade.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SwitchButton_Pomade.BackgroundStyle.BorderBottomColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.SwitchButton_Pomade.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.SwitchButton_Pomade.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SwitchButton_Pomade.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SwitchButton_Pomade.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SwitchButton_Pomade.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton_Pomade.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.SwitchButton_Pomade.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.SwitchButton_Pomade.Location = New System.Drawing.Point(0, 0)
        Me.SwitchButton_Pomade.Name = "SwitchButton_Pomade"
        Me.SwitchButton_Pomade.OffBackColor = System.Drawing.Color.FromArgb(96, 96, 96)
        Me.SwitchButton_Pomade.OffText = "OFF"
        Me.SwitchButton_Pomade.OffTextColor = System.Drawing.Color.White
        Me.SwitchButton_Pomade.OnBackColor = System.Drawing.Color.FromArgb(160, 32, 32)
        Me.SwitchButton_Pomade.OnText = "ON"
        Me.SwitchButton_Pomade.OnTextColor = System.Drawing.Color.White
        Me.SwitchButton_Pomade.Size = New System.Drawing.Size(66, 22)
        Me.SwitchButton_Pomade.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton_Pomade.SwitchBackColor = System.Drawing.Color.FromArgb(220, 220, 220)
        Me.SwitchButton_Pomade.SwitchBorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.SwitchButton_Pomade.SwitchWidth = 20
        Me.SwitchButton_Pomade.TabIndex = 3
        Me.SwitchButton_Pomade.Visible = False
        '
        'AspectLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(45, 45, 48)
        Me.Controls.Add(Me.SwitchButton_Pomade)
        Me.Controls.Add(Me.PictureBox_Selected)
        Me.Controls.Add(Me.Label_Name)
        Me.Controls.Add(Me.PictureBox_Image)
        Me.ForeColor = System.Drawing.Color.White
        Me.MinimumSize = New System.Drawing.Size(128, 96)
        Me.Name = "AspectLayout"
        Me.Size = New System.Drawing.Size(128, 96)
        CType(Me.PictureBox_Image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Selected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PictureBox_Image As System.Windows.Forms.PictureBox

    Friend WithEvents Label_Name As DevComponents.DotNetBar.LabelX

    Friend WithEvents PictureBox_Selected As System.Windows.Forms.PictureBox

    Friend WithEvents SwitchButton_Pomade As DevComponents.DotNetBar.Controls.SwitchButton
End Class
