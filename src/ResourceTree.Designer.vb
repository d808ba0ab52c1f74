<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResourceTree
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
        Me.MoreLabel = New DevComponents.DotNetBar.LabelX()
        Me.NameLabel = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.SuspendLayout()
        '
        'MoreLabel
        '
        Me.MoreLabel.BackColor = System.Drawing.Color.Transparent
        Me.MoreLabel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MoreLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MoreLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.MoreLabel.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MoreLabel.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MoreLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MoreLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.MoreLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MoreLabel.BackgroundStyle.BorderRightWidth = 1
        Me.MoreLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MoreLabel.BackgroundStyle.BorderTopWidth = 1
        Me.MoreLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MoreLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MoreLabel.Dock = System.Windows.Forms.DockStyle.Right
        Me.MoreLabel.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MoreLabel.ForeColor = System.Drawing.Color.Black
        Me.MoreLabel.ImageTextSpacing = 2
        Me.MoreLabel.Location = New System.Drawing.Point(96, 0)
        Me.MoreLabel.Name = "MoreLabel"
        Me.MoreLabel.Size = New System.Drawing.Size(24, 32)
        Me.MoreLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MoreLabel.TabIndex = 1
        Me.MoreLabel.TextAlignment = System.Drawing.StringAlignment.Center
        Me.MoreLabel.Visible = False
        Me.MoreLabel.WordWrap = True
        '
        'NameLabel
        '
        Me.NameLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.NameLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.NameLabel.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NameLabel.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NameLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.NameLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.NameLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.NameLabel.BackgroundStyle.BorderRightWidth = 1
        Me.NameLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.NameLabel.BackgroundStyle.BorderTopWidth = 1
        Me.NameLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NameLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NameLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NameLabel.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular)
        Me.NameLabel.ForeColor = System.Drawing.Color.Black
        Me.NameLabel.Location = New System.Drawing.Point(0, 0)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(96, 32)
        Me.NameLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.TextAlignment = System.Drawing.StringAlignment.Center
        Me.NameLabel.WordWrap = True
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'ResourceTree
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MoreLabel)
        Me.Controls.Add(Me.NameLabel)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MinimumSize = New System.Drawing.Size(120, 32)
        Me.Name = "ResourceTree"
        Me.Size = New System.Drawing.Size(120, 32)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MoreLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents NameLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
