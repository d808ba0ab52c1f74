<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GroupStream
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = DiskType.ProcessProject()
        Me.MainPanel.ColorSchemeStyle = CType(TemplateProvider.ProcessProject(75064), DevComponents.DotNetBar.eDotNetBarStyle)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(697, 441)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = CommandTree.ProcessProject()
        Me.MainPanel.Style.BackColor2.Color = CommandTree.ProcessProject()
        Me.MainPanel.Style.Border = CType(TemplateProvider.ProcessProject(75092), DevComponents.DotNetBar.eBorderType)
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(TemplateProvider.ProcessProject(75096), TemplateProvider.ProcessProject(75100), TemplateProvider.ProcessProject(75104))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = CType(TemplateProvider.ProcessProject(75108), DevComponents.DotNetBar.eColorSchemePart)
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 0
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(TemplateProvider.ProcessProject(75124), TemplateProvider.ProcessProject(75128))
        '
        'GroupStream
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainPanel)
        DeviceEditor.ProcessProject(Me, New System.Drawing.Size(TemplateProvider.ProcessProject(75144), TemplateProvider.ProcessProject(75148)))
        Me.Name = "GroupStream"
        Me.Size = New System.Drawing.Size(697, 441)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
