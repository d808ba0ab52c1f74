<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditorOptions
    Inherits UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditorOptions))
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.Control_Hash = New System.Windows.Forms.NumericUpDown()
        Me.Control_Double = New DevComponents.Editors.DoubleInput()
        Me.Control_Bool = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.Label_Name = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label_0x = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.Control_Hash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Control_Double, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.Label_0x)
        Me.PanelEx4.Controls.Add(Me.PanelEx1)
        Me.PanelEx4.Controls.Add(Me.Control_Double)
        Me.PanelEx4.Controls.Add(Me.Control_Bool)
        Me.PanelEx4.Controls.Add(Me.Label_Name)
        Me.PanelEx4.Controls.Add(Me.PictureBox1)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(533, 44)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 0
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.LabelX26)
        Me.PanelEx1.Controls.Add(Me.LabelX19)
        Me.PanelEx1.Controls.Add(Me.LabelX10)
        Me.PanelEx1.Controls.Add(Me.LabelX20)
        Me.PanelEx1.Controls.Add(Me.Control_Hash)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(323, 6)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(205, 32)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        Me.PanelEx1.Visible = False
        '
        'LabelX26
        '
        Me.LabelX26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX26.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.LabelX26.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(204, 0)
        Me.LabelX26.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(1, 32)
        Me.LabelX26.TabIndex = 4
        '
        'LabelX19
        '
        Me.LabelX19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX19.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.LabelX19.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Location = New System.Drawing.Point(0, 0)
        Me.LabelX19.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(1, 32)
        Me.LabelX19.TabIndex = 3
        '
        'LabelX10
        '
        Me.LabelX10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.LabelX10.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(0, 31)
        Me.LabelX10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(205, 1)
        Me.LabelX10.TabIndex = 2
        '
        'LabelX20
        '
        Me.LabelX20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX20.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX20.BackgroundStyle.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.LabelX20.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Location = New System.Drawing.Point(0, 0)
        Me.LabelX20.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(205, 1)
        Me.LabelX20.TabIndex = 1
        '
        'Control_Hash
        '
        Me.Control_Hash.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Control_Hash.BackColor = System.Drawing.Color.White
        Me.Control_Hash.ForeColor = System.Drawing.Color.Black
        Me.Control_Hash.Location = New System.Drawing.Point(4, 4)
        Me.Control_Hash.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Control_Hash.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.Control_Hash.Name = "Control_Hash"
        Me.Control_Hash.Size = New System.Drawing.Size(197, 24)
        Me.Control_Hash.TabIndex = 0
        '
        'Control_Double
        '
        Me.Control_Double.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Control_Double.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.Control_Double.BackgroundStyle.BackColor2 = System.Drawing.Color.White
        Me.Control_Double.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Control_Double.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Control_Double.BackgroundStyle.Class = "DateTimeInputBackgroundStyle"
        Me.Control_Double.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Control_Double.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Control_Double.Increment = 1.0R
        Me.Control_Double.Location = New System.Drawing.Point(323, 8)
        Me.Control_Double.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Control_Double.MaxValue = 999999999.0R
        Me.Control_Double.MinValue = -999999999.0R
        Me.Control_Double.Name = "Control_Double"
        Me.Control_Double.ShowUpDown = True
        Me.Control_Double.Size = New System.Drawing.Size(205, 28)
        Me.Control_Double.TabIndex = 2
        Me.Control_Double.Visible = False
        Me.Control_Double.WatermarkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'Control_Bool
        '
        Me.Control_Bool.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Control_Bool.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Control_Bool.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Control_Bool.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Control_Bool.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Control_Bool.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Control_Bool.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Control_Bool.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Control_Bool.BorderColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Control_Bool.Location = New System.Drawing.Point(423, 7)
        Me.Control_Bool.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Control_Bool.Name = "Control_Bool"
        Me.Control_Bool.OffBackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Control_Bool.OffTextColor = System.Drawing.Color.Black
        Me.Control_Bool.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Control_Bool.OnTextColor = System.Drawing.Color.Black
        Me.Control_Bool.Size = New System.Drawing.Size(105, 30)
        Me.Control_Bool.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Control_Bool.SwitchBackColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Control_Bool.SwitchBorderColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Control_Bool.SwitchWidth = 30
        Me.Control_Bool.TabIndex = 3
        Me.Control_Bool.Visible = False
        '
        'Label_Name
        '
        Me.Label_Name.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Name.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Name.Location = New System.Drawing.Point(48, 4)
        Me.Label_Name.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(271, 36)
        Me.Label_Name.TabIndex = 4
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label_0x
        '
        Me.Label_0x.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_0x.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_0x.Location = New System.Drawing.Point(298, 4)
        Me.Label_0x.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_0x.Name = "Label_0x"
        Me.Label_0x.Size = New System.Drawing.Size(21, 36)
        Me.Label_0x.TabIndex = 6
        Me.Label_0x.Text = "0x"
        Me.Label_0x.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Label_0x.Visible = False
        '
        'EditorOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PanelEx4)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "EditorOptions"
        Me.Size = New System.Drawing.Size(533, 44)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.Control_Hash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Control_Double, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_Name As DevComponents.DotNetBar.LabelX
    Friend WithEvents Control_Bool As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents Control_Double As DevComponents.Editors.DoubleInput
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Control_Hash As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_0x As DevComponents.DotNetBar.LabelX
End Class
