<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmulatorLayout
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
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.Honor_ButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.INFINITE_Switch = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox
        '
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(293, 249)
        Me.PictureBox.TabIndex = 0
        Me.PictureBox.TabStop = False
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Honor_ButtonItem})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(0, 0)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(613, 104)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 1
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'Honor_ButtonItem
        '
        Me.Honor_ButtonItem.AutoExpandOnClick = True
        Me.Honor_ButtonItem.Name = "Honor_ButtonItem"
        Me.Honor_ButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.INFINITE_Switch})
        Me.Honor_ButtonItem.Text = "Infinite"
        '
        'INFINITE_Switch
        '
        Me.INFINITE_Switch.ButtonWidth = 62
        Me.INFINITE_Switch.Name = "INFINITE_Switch"
        Me.INFINITE_Switch.OffBackColor = System.Drawing.Color.Black
        Me.INFINITE_Switch.OffText = "OFF"
        Me.INFINITE_Switch.OffTextColor = System.Drawing.Color.White
        Me.INFINITE_Switch.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFINITE_Switch.OnText = "ON"
        Me.INFINITE_Switch.OnTextColor = System.Drawing.Color.Black
        Me.INFINITE_Switch.SwitchBackColor = System.Drawing.Color.White
        Me.INFINITE_Switch.SwitchBorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.INFINITE_Switch.SwitchWidth = 28
        Me.INFINITE_Switch.Text = "Infinite"
        Me.INFINITE_Switch.TextPadding.Bottom = 2
        Me.INFINITE_Switch.TextPadding.Left = 4
        Me.INFINITE_Switch.TextPadding.Right = 4
        Me.INFINITE_Switch.TextPadding.Top = 2
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'EmulatorLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.PictureBox)
        Me.Name = "EmulatorLayout"
        Me.Size = New System.Drawing.Size(293, 249)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents Honor_ButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents INFINITE_Switch As DevComponents.DotNetBar.SwitchButtonItem
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip

End Class
