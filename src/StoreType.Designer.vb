<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StoreType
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
        Me.components = New System.ComponentModel.Container()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Label_Decrease = New DevComponents.DotNetBar.LabelX()
        Me.Label_Increase = New DevComponents.DotNetBar.LabelX()
        Me.Label_Count = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.Increase_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Decrease_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.Label_Decrease)
        Me.MainPanel.Controls.Add(Me.Label_Increase)
        Me.MainPanel.Controls.Add(Me.Label_Count)
        Me.MainPanel.Controls.Add(Me.PictureBox)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(125, 80)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Stretch
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 1
        '
        'Label_Decrease
        '
        Me.Label_Decrease.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Decrease.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Decrease.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Decrease.Font = New System.Drawing.Font("Times New Roman", 19.25!)
        Me.Label_Decrease.ImageTextSpacing = 1
        Me.Label_Decrease.Location = New System.Drawing.Point(26, 48)
        Me.Label_Decrease.Name = "Label_Decrease"
        Me.Label_Decrease.Size = New System.Drawing.Size(18, 18)
        Me.Label_Decrease.TabIndex = 10
        Me.Label_Decrease.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label_Increase
        '
        Me.Label_Increase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Increase.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Increase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Increase.Font = New System.Drawing.Font("Times New Roman", 15.25!)
        Me.Label_Increase.ImageTextSpacing = 1
        Me.Label_Increase.Location = New System.Drawing.Point(46, 9)
        Me.Label_Increase.Name = "Label_Increase"
        Me.Label_Increase.Size = New System.Drawing.Size(54, 22)
        Me.Label_Increase.TabIndex = 9
        Me.Label_Increase.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label_Count
        '
        Me.Label_Count.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Count.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label_Count.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Count.Font = New System.Drawing.Font("Times New Roman", 29.0!)
        Me.Label_Count.ImageTextSpacing = 1
        Me.Label_Count.Location = New System.Drawing.Point(39, 31)
        Me.Label_Count.Name = "Label_Count"
        Me.Label_Count.Size = New System.Drawing.Size(75, 54)
        Me.Label_Count.TabIndex = 7
        Me.Label_Count.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PictureBox
        '
        Me.PictureBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox.Location = New System.Drawing.Point(3, 36)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox.TabIndex = 12
        Me.PictureBox.TabStop = False
        '
        'Increase_Timer
        '
        Me.Increase_Timer.Interval = 50
        '
        'Decrease_Timer
        '
        Me.Decrease_Timer.Interval = 50
        '
        'SuperTooltip
        '
        Me.SuperTooltip.CheckOnScreenPosition = False
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.PositionBelowControl = False
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'StoreType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.MainPanel)
        Me.MaximumSize = New System.Drawing.Size(125, 80)
        Me.MinimumSize = New System.Drawing.Size(125, 80)
        Me.Name = "StoreType"
        Me.Size = New System.Drawing.Size(125, 80)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox As PictureBox
    Friend WithEvents Label_Decrease As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_Increase As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_Count As DevComponents.DotNetBar.LabelX
    Friend WithEvents Increase_Timer As Timer
    Friend WithEvents Decrease_Timer As Timer
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
