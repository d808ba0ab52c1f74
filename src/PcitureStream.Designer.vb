<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PcitureStream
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PcitureStream))
        Me.BlocksListView = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.BlockIDColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.BlockSizeColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.ExtractButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ExtractButton = New DevComponents.DotNetBar.ButtonX()
        Me.ReplaceButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ReplaceButton = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ExtractButtonPanel.SuspendLayout()
        Me.ReplaceButtonPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlocksListView
        '
        Me.BlocksListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlocksListView.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BlocksListView.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BlocksListView.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BlocksListView.Border.Class = "ListViewBorder"
        Me.BlocksListView.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BlocksListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.BlockIDColumnHeader, Me.BlockSizeColumnHeader})
        Me.BlocksListView.DisabledBackColor = System.Drawing.Color.Empty
        Me.BlocksListView.ForeColor = System.Drawing.Color.Black
        Me.BlocksListView.FullRowSelect = True
        Me.BlocksListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.BlocksListView.HideSelection = False
        Me.BlocksListView.Location = New System.Drawing.Point(0, 41)
        Me.BlocksListView.Name = "BlocksListView"
        Me.BlocksListView.Size = New System.Drawing.Size(257, 251)
        Me.BlocksListView.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.BlocksListView.TabIndex = 0
        Me.BlocksListView.UseCompatibleStateImageBehavior = False
        Me.BlocksListView.View = System.Windows.Forms.View.Details
        '
        'BlockIDColumnHeader
        '
        Me.BlockIDColumnHeader.Text = "照片"
        Me.BlockIDColumnHeader.Width = 103
        '
        'BlockSizeColumnHeader
        '
        Me.BlockSizeColumnHeader.Text = "细节"
        Me.BlockSizeColumnHeader.Width = 83
        '
        'ExtractButtonPanel
        '
        Me.ExtractButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExtractButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExtractButtonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExtractButtonPanel.Controls.Add(Me.ExtractButton)
        Me.ExtractButtonPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExtractButtonPanel.Location = New System.Drawing.Point(0, 0)
        Me.ExtractButtonPanel.Name = "ExtractButtonPanel"
        Me.ExtractButtonPanel.Size = New System.Drawing.Size(257, 41)
        Me.ExtractButtonPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExtractButtonPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.ExtractButtonPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.ExtractButtonPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExtractButtonPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ExtractButtonPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExtractButtonPanel.Style.GradientAngle = 90
        Me.ExtractButtonPanel.TabIndex = 3
        '
        'ExtractButton
        '
        Me.ExtractButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ExtractButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ExtractButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExtractButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExtractButton.Image = CType(resources.GetObject("ExtractButton.Image"), System.Drawing.Image)
        Me.ExtractButton.ImageFixedSize = New System.Drawing.Size(25, 25)
        Me.ExtractButton.Location = New System.Drawing.Point(0, 0)
        Me.ExtractButton.Name = "ExtractButton"
        Me.ExtractButton.Size = New System.Drawing.Size(257, 41)
        Me.ExtractButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.ExtractButton.TabIndex = 0
        Me.ExtractButton.Text = "另存为"
        Me.ExtractButton.TextColor = System.Drawing.Color.Black
        '
        'ReplaceButtonPanel
        '
        Me.ReplaceButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReplaceButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.ReplaceButtonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ReplaceButtonPanel.Controls.Add(Me.ReplaceButton)
        Me.ReplaceButtonPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.ReplaceButtonPanel.Location = New System.Drawing.Point(0, 292)
        Me.ReplaceButtonPanel.Name = "ReplaceButtonPanel"
        Me.ReplaceButtonPanel.Size = New System.Drawing.Size(257, 41)
        Me.ReplaceButtonPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ReplaceButtonPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.ReplaceButtonPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.ReplaceButtonPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ReplaceButtonPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ReplaceButtonPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ReplaceButtonPanel.Style.GradientAngle = 90
        Me.ReplaceButtonPanel.TabIndex = 4
        '
        'ReplaceButton
        '
        Me.ReplaceButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ReplaceButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ReplaceButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReplaceButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReplaceButton.Image = CType(resources.GetObject("ReplaceButton.Image"), System.Drawing.Image)
        Me.ReplaceButton.ImageFixedSize = New System.Drawing.Size(25, 25)
        Me.ReplaceButton.Location = New System.Drawing.Point(0, 0)
        Me.ReplaceButton.Name = "ReplaceButton"
        Me.ReplaceButton.Size = New System.Drawing.Size(257, 41)
        Me.ReplaceButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.ReplaceButton.TabIndex = 0
        Me.ReplaceButton.Text = "上传并导入"
        Me.ReplaceButton.TextColor = System.Drawing.Color.Black
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.BlocksListView)
        Me.MainPanel.Controls.Add(Me.ReplaceButtonPanel)
        Me.MainPanel.Controls.Add(Me.ExtractButtonPanel)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(257, 333)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 5
        '
        'PcitureStream
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.MainPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "PcitureStream"
        Me.Size = New System.Drawing.Size(257, 333)
        Me.ExtractButtonPanel.ResumeLayout(False)
        Me.ReplaceButtonPanel.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BlocksListView As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents BlockIDColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents BlockSizeColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents ExtractButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExtractButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ReplaceButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ReplaceButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
End Class
