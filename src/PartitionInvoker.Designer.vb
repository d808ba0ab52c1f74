<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartitionInvoker
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.TextBox_Name = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Submit = New DevComponents.DotNetBar.ButtonX()
        Me.MainPanel.SuspendLayout()
        Me.TabPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.MainPanel.Controls.Add(Me.TextBox_Name)
        Me.MainPanel.Controls.Add(Me.TabPanel)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(12, 60)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(260, 159)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 1
        '
        'TextBox_Name
        '
        Me.TextBox_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Name.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox_Name.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Name.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.TextBox_Name.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Name.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Name.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Name.Border.Class = "TextBoxBorder"
        Me.TextBox_Name.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Name.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_Name.Font = New System.Drawing.Font("黑体", 14.25!)
        Me.TextBox_Name.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Name.Location = New System.Drawing.Point(39, 96)
        Me.TextBox_Name.MaxLength = 32
        Me.TextBox_Name.Name = "TextBox_Name"
        Me.TextBox_Name.PreventEnterBeep = True
        Me.TextBox_Name.Size = New System.Drawing.Size(205, 25)
        Me.TextBox_Name.TabIndex = 6
        '
        'TabPanel
        '
        Me.TabPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.TabPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.TabPanel.Controls.Add(Me.Button_Submit)
        Me.TabPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanel.Location = New System.Drawing.Point(268, 60)
        Me.TabPanel.Name = "TabPanel"
        Me.TabPanel.Size = New System.Drawing.Size(4, 31)
        Me.TabPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TabPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.TabPanel.Style.Border = DevComponents.DotNetBar.eBorderType.None
        Me.TabPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.TabPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TabPanel.Style.GradientAngle = 90
        Me.TabPanel.TabIndex = 2
        '
        'Button_Submit
        '
        Me.Button_Submit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Submit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Button_Submit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Submit.Font = New System.Drawing.Font("黑体", 14.0!)
        Me.Button_Submit.Location = New System.Drawing.Point(39, 138)
        Me.Button_Submit.Name = "Button_Submit"
        Me.Button_Submit.Size = New System.Drawing.Size(205, 27)
        Me.Button_Submit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button_Submit.TabIndex = 6
        Me.Button_Submit.Text = "确定"
        '
        'PartitionInvoker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 231)
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("滥好人体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PartitionInvoker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PartitionInvoker"
        Me.MainPanel.ResumeLayout(False)
        Me.TabPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBox_Name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_Submit As DevComponents.DotNetBar.ButtonX
End Class
