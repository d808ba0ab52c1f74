<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StreamStream
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.TextBox_Hash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Submit = New DevComponents.DotNetBar.ButtonX()
        Me.MainPanel.SuspendLayout()
        Me.TabPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MainPanel.Controls.Add(Me.TextBox_Hash)
        Me.MainPanel.Controls.Add(Me.TabPanel)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 32)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(586, 268)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 6
        '
        'TextBox_Hash
        '
        Me.TextBox_Hash.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Hash.BackColor = System.Drawing.Color.White
        Me.TextBox_Hash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Hash.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.TextBox_Hash.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Hash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Hash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox_Hash.Border.Class = "TextBoxBorder"
        Me.TextBox_Hash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Hash.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox_Hash.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Hash.Location = New System.Drawing.Point(6, 133)
        Me.TextBox_Hash.MaxLength = 8
        Me.TextBox_Hash.Name = "TextBox_Hash"
        Me.TextBox_Hash.PreventEnterBeep = True
        Me.TextBox_Hash.Size = New System.Drawing.Size(572, 78)
        Me.TextBox_Hash.TabIndex = 8
        '
        'TabPanel
        '
        Me.TabPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TabPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.TabPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.TabPanel.Controls.Add(Me.Button_Submit)
        Me.TabPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanel.Location = New System.Drawing.Point(218, 226)
        Me.TabPanel.Name = "TabPanel"
        Me.TabPanel.Size = New System.Drawing.Size(150, 31)
        Me.TabPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TabPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.TabPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.TabPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TabPanel.Style.GradientAngle = 90
        Me.TabPanel.TabIndex = 6
        '
        'Button_Submit
        '
        Me.Button_Submit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Submit.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.Button_Submit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Submit.Location = New System.Drawing.Point(0, 0)
        Me.Button_Submit.Name = "Button_Submit"
        Me.Button_Submit.Size = New System.Drawing.Size(150, 31)
        Me.Button_Submit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button_Submit.TabIndex = 7
        Me.Button_Submit.Text = "Stream Stream"
        '
        'StreamStream
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 300)
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.Name = "StreamStream"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hash"
        Me.MainPanel.ResumeLayout(False)
        Me.TabPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_Submit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBox_Hash As DevComponents.DotNetBar.Controls.TextBoxX
End Class
