<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogScope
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
        Me.ProfileNameTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ProfileLabel = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        'MainPanel
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MainPanel.Controls.Add(Me.ProfileNameTextBox)
        Me.MainPanel.Controls.Add(Me.ProfileLabel)
        Me.MainPanel.Controls.Add(Me.LabelX1)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(524, 200)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(45, 45, 48)
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 2
        'ProfileNameTextBox
        Me.ProfileNameTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProfileNameTextBox.BackColor = System.Drawing.Color.White
        Me.ProfileNameTextBox.Border.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.ProfileNameTextBox.Border.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ProfileNameTextBox.Border.Class = "TextBoxBorder"
        Me.ProfileNameTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProfileNameTextBox.DisabledBackColor = System.Drawing.Color.White
        Me.ProfileNameTextBox.ForeColor = System.Drawing.Color.Black
        Me.ProfileNameTextBox.Location = New System.Drawing.Point(121, 29)
        Me.ProfileNameTextBox.MaxLength = 16
        Me.ProfileNameTextBox.Name = "ProfileNameTextBox"
        Me.ProfileNameTextBox.Size = New System.Drawing.Size(304, 23)
        Me.ProfileNameTextBox.TabIndex = 12
        'ProfileLabel
        Me.ProfileLabel.BackColor = System.Drawing.Color.Transparent
        Me.ProfileLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProfileLabel.ForeColor = System.Drawing.Color.Black
        Me.ProfileLabel.Location = New System.Drawing.Point(14, 26)
        Me.ProfileLabel.Name = "ProfileLabel"
        Me.ProfileLabel.PaddingLeft = 2
        Me.ProfileLabel.Size = New System.Drawing.Size(101, 28)
        Me.ProfileLabel.TabIndex = 11
        Me.ProfileLabel.Text = "Profile Name :"
        'LabelX1
        Me.LabelX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(14, 65)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.PaddingLeft = 2
        Me.LabelX1.Size = New System.Drawing.Size(101, 28)
        Me.LabelX1.TabIndex = 11
        'DialogScope
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 200)
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogScope"
        Me.Text = "Profile Name"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TitleText = "Edit Profile Name"
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProfileLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProfileNameTextBox As DevComponents.DotNetBar.Controls.TextBoxX
End Class
