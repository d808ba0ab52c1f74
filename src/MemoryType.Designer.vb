<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemoryType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MemoryType))
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.DeleteSaveButton = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ProfileEditButton = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.OpenSaveButton = New DevComponents.DotNetBar.ButtonX()
        Me.LastPlayedLabel = New DevComponents.DotNetBar.LabelX()
        Me.ProfileLabel = New DevComponents.DotNetBar.LabelX()
        Me.FileNameLabel = New DevComponents.DotNetBar.LabelX()
        Me.SaveTitleLabel = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.PanelEx3)
        Me.MainPanel.Controls.Add(Me.PanelEx2)
        Me.MainPanel.Controls.Add(Me.PanelEx1)
        Me.MainPanel.Controls.Add(Me.LastPlayedLabel)
        Me.MainPanel.Controls.Add(Me.ProfileLabel)
        Me.MainPanel.Controls.Add(Me.FileNameLabel)
        Me.MainPanel.Controls.Add(Me.SaveTitleLabel)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(420, 64)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 0
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.DeleteSaveButton)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Location = New System.Drawing.Point(346, 4)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(68, 26)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 1
        '
        'DeleteSaveButton
        '
        Me.DeleteSaveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeleteSaveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.DeleteSaveButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DeleteSaveButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DeleteSaveButton.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.DeleteSaveButton.Location = New System.Drawing.Point(0, 0)
        Me.DeleteSaveButton.Name = "DeleteSaveButton"
        Me.DeleteSaveButton.Size = New System.Drawing.Size(68, 26)
        Me.DeleteSaveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DeleteSaveButton.TabIndex = 0
        Me.DeleteSaveButton.Text = "Delete"
        Me.DeleteSaveButton.TextColor = System.Drawing.Color.White
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.ProfileEditButton)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(4, 4)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(56, 56)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 2
        '
        'ProfileEditButton
        '
        Me.ProfileEditButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ProfileEditButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ProfileEditButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProfileEditButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProfileEditButton.Image = CType(resources.GetObject("ProfileEditButton.Image"), System.Drawing.Image)
        Me.ProfileEditButton.Location = New System.Drawing.Point(0, 0)
        Me.ProfileEditButton.Name = "ProfileEditButton"
        Me.ProfileEditButton.Size = New System.Drawing.Size(56, 56)
        Me.ProfileEditButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.ProfileEditButton, New DevComponents.DotNetBar.SuperTooltipInfo("", "Edit", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.ProfileEditButton.TabIndex = 0
        Me.ProfileEditButton.TextColor = System.Drawing.Color.Black
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.OpenSaveButton)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(346, 34)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(68, 26)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 3
        '
        'OpenSaveButton
        '
        Me.OpenSaveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OpenSaveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.OpenSaveButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpenSaveButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OpenSaveButton.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.OpenSaveButton.Location = New System.Drawing.Point(0, 0)
        Me.OpenSaveButton.Name = "OpenSaveButton"
        Me.OpenSaveButton.Size = New System.Drawing.Size(68, 26)
        Me.OpenSaveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OpenSaveButton.TabIndex = 0
        Me.OpenSaveButton.Text = "Open"
        Me.OpenSaveButton.TextColor = System.Drawing.Color.White
        '
        'LastPlayedLabel
        '
        Me.LastPlayedLabel.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LastPlayedLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LastPlayedLabel.ForeColor = System.Drawing.Color.White
        Me.LastPlayedLabel.Location = New System.Drawing.Point(200, 42)
        Me.LastPlayedLabel.Name = "LastPlayedLabel"
        Me.LastPlayedLabel.PaddingLeft = 2
        Me.LastPlayedLabel.Size = New System.Drawing.Size(140, 18)
        Me.LastPlayedLabel.TabIndex = 4
        Me.LastPlayedLabel.Text = "Last played: "
        '
        'ProfileLabel
        '
        Me.ProfileLabel.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ProfileLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProfileLabel.ForeColor = System.Drawing.Color.White
        Me.ProfileLabel.Location = New System.Drawing.Point(66, 42)
        Me.ProfileLabel.Name = "ProfileLabel"
        Me.ProfileLabel.PaddingLeft = 2
        Me.ProfileLabel.Size = New System.Drawing.Size(130, 18)
        Me.ProfileLabel.TabIndex = 5
        Me.ProfileLabel.Text = "Profile: "
        '
        'FileNameLabel
        '
        Me.FileNameLabel.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.FileNameLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FileNameLabel.ForeColor = System.Drawing.Color.White
        Me.FileNameLabel.Location = New System.Drawing.Point(66, 23)
        Me.FileNameLabel.Name = "FileNameLabel"
        Me.FileNameLabel.PaddingLeft = 2
        Me.FileNameLabel.Size = New System.Drawing.Size(274, 18)
        Me.SuperTooltip.SetSuperTooltip(Me.FileNameLabel, New DevComponents.DotNetBar.SuperTooltipInfo("", "File", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.FileNameLabel.TabIndex = 6
        Me.FileNameLabel.Text = "File: "
        '
        'SaveTitleLabel
        '
        Me.SaveTitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveTitleLabel.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.SaveTitleLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SaveTitleLabel.ForeColor = System.Drawing.Color.White
        Me.SaveTitleLabel.Location = New System.Drawing.Point(66, 4)
        Me.SaveTitleLabel.Name = "SaveTitleLabel"
        Me.SaveTitleLabel.PaddingLeft = 2
        Me.SaveTitleLabel.Size = New System.Drawing.Size(274, 18)
        Me.SaveTitleLabel.TabIndex = 7
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'MemoryType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximumSize = New System.Drawing.Size(2000, 64)
        Me.MinimumSize = New System.Drawing.Size(300, 64)
        Me.Name = "MemoryType"
        Me.Size = New System.Drawing.Size(420, 64)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ProfileLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProfileEditButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents FileNameLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents LastPlayedLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents SaveTitleLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents OpenSaveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DeleteSaveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx

End Class
