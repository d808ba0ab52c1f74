<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeploymentType
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeploymentType))
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.SearchButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.DescriptionCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TitleCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.UsernameCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PlatformCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.SearchTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SearchButton = New DevComponents.DotNetBar.ButtonX()
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.ShareKeyCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.SearchButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.Color.Transparent
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Location = New System.Drawing.Point(12, 161)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(688, 349)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.MainPanel.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ButtonText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 0
        '
        'SearchButtonPanel
        '
        Me.SearchButtonPanel.CanvasColor = System.Drawing.Color.Transparent
        Me.SearchButtonPanel.Controls.Add(Me.SearchButton)
        Me.SearchButtonPanel.Controls.Add(Me.SearchTextBox)
        Me.SearchButtonPanel.Controls.Add(Me.ShareKeyCheckBox)
        Me.SearchButtonPanel.Controls.Add(Me.PlatformCheckBox)
        Me.SearchButtonPanel.Controls.Add(Me.UsernameCheckBox)
        Me.SearchButtonPanel.Controls.Add(Me.TitleCheckBox)
        Me.SearchButtonPanel.Controls.Add(Me.DescriptionCheckBox)
        Me.SearchButtonPanel.Location = New System.Drawing.Point(12, 63)
        Me.SearchButtonPanel.Name = "SearchButtonPanel"
        Me.SearchButtonPanel.Size = New System.Drawing.Size(688, 92)
        Me.SearchButtonPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SearchButtonPanel.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.SearchButtonPanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.SearchButtonPanel.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SearchButtonPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ButtonText
        Me.SearchButtonPanel.Style.GradientAngle = 90
        Me.SearchButtonPanel.TabIndex = 1
        '
        'DescriptionCheckBox
        '
        Me.DescriptionCheckBox.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.DescriptionCheckBox.BackgroundStyle.Class = ""
        Me.DescriptionCheckBox.Checked = True
        Me.DescriptionCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DescriptionCheckBox.CheckValue = "Y"
        Me.DescriptionCheckBox.FocusCuesEnabled = False
        Me.DescriptionCheckBox.Location = New System.Drawing.Point(311, 15)
        Me.DescriptionCheckBox.Name = "DescriptionCheckBox"
        Me.DescriptionCheckBox.Size = New System.Drawing.Size(75, 23)
        Me.DescriptionCheckBox.TabIndex = 2
        Me.DescriptionCheckBox.Text = "Desc"
        '
        'TitleCheckBox
        '
        Me.TitleCheckBox.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.TitleCheckBox.BackgroundStyle.Class = ""
        Me.TitleCheckBox.Checked = True
        Me.TitleCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TitleCheckBox.CheckValue = "Y"
        Me.TitleCheckBox.FocusCuesEnabled = False
        Me.TitleCheckBox.Location = New System.Drawing.Point(230, 15)
        Me.TitleCheckBox.Name = "TitleCheckBox"
        Me.TitleCheckBox.Size = New System.Drawing.Size(75, 23)
        Me.TitleCheckBox.TabIndex = 3
        Me.TitleCheckBox.Text = "Title"
        '
        'UsernameCheckBox
        '
        Me.UsernameCheckBox.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.UsernameCheckBox.BackgroundStyle.Class = ""
        Me.UsernameCheckBox.FocusCuesEnabled = False
        Me.UsernameCheckBox.Location = New System.Drawing.Point(149, 15)
        Me.UsernameCheckBox.Name = "UsernameCheckBox"
        Me.UsernameCheckBox.Size = New System.Drawing.Size(75, 23)
        Me.UsernameCheckBox.TabIndex = 4
        Me.UsernameCheckBox.Text = "User"
        '
        'PlatformCheckBox
        '
        Me.PlatformCheckBox.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.PlatformCheckBox.BackgroundStyle.Class = ""
        Me.PlatformCheckBox.FocusCuesEnabled = False
        Me.PlatformCheckBox.Location = New System.Drawing.Point(68, 15)
        Me.PlatformCheckBox.Name = "PlatformCheckBox"
        Me.PlatformCheckBox.Size = New System.Drawing.Size(75, 23)
        Me.PlatformCheckBox.TabIndex = 5
        Me.PlatformCheckBox.Text = "Platform"
        '
        'SearchTextBox
        '
        '
        '
        '
        Me.SearchTextBox.Border.Class = "TextBoxBorder"
        Me.SearchTextBox.DisabledBackColor = System.Drawing.Color.White
        Me.SearchTextBox.ForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.Location = New System.Drawing.Point(12, 44)
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Size = New System.Drawing.Size(471, 35)
        Me.SearchTextBox.TabIndex = 6
        '
        'SearchButton
        '
        Me.SearchButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.SearchButton.Location = New System.Drawing.Point(600, 44)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(75, 35)
        Me.SearchButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.[Auto]
        Me.SearchButton.TabIndex = 7
        Me.SearchButton.Text = "Search"
        '
        'BackgroundWorker
        '
        '
        'ShareKeyCheckBox
        '
        Me.ShareKeyCheckBox.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ShareKeyCheckBox.BackgroundStyle.Class = ""
        Me.ShareKeyCheckBox.FocusCuesEnabled = False
        Me.ShareKeyCheckBox.Location = New System.Drawing.Point(7, 15)
        Me.ShareKeyCheckBox.Name = "ShareKeyCheckBox"
        Me.ShareKeyCheckBox.Size = New System.Drawing.Size(75, 23)
        Me.ShareKeyCheckBox.TabIndex = 8
        Me.ShareKeyCheckBox.Text = "Key"
        '
        'DeploymentType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(711, 522)
        Me.Controls.Add(Me.SearchButtonPanel)
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DeploymentType"
        Me.ShowInTaskbar = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.SearchButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SearchButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SearchButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DescriptionCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TitleCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents UsernameCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PlatformCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SearchTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ShareKeyCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
