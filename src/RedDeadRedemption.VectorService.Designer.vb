<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VectorService
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If (Not components Is Nothing) Then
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VectorService))
        Me.StyleManager = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.StatusPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Label_ProgressTop = New DevComponents.DotNetBar.LabelX()
        Me.Label_ProgressBack = New DevComponents.DotNetBar.LabelX()
        Me.StatusLabel = New DevComponents.DotNetBar.LabelX()
        Me.VersionLabel = New DevComponents.DotNetBar.LabelX()
        Me.MetroTilePanel1 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.RDR1MetroTileItem = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.RDR2MetroTileItem = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem()
        Me.LoadingPanel = New DevComponents.DotNetBar.PanelEx()
        Me.LoadingPanelTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker_Update = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker_ResoureUpdate = New System.ComponentModel.BackgroundWorker()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.StatusPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'StyleManager
        '
        Me.StyleManager.ManagerStyle = CType(TemplateProvider.ProcessProject(64), DevComponents.DotNetBar.eStyle)
        Me.StyleManager.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(CommandTree.ProcessProject(), TextFile.ProcessProject(TemplateProvider.ProcessProject(68), TemplateProvider.ProcessProject(72), TemplateProvider.ProcessProject(76)))
        '
        'StatusPanel
        '
        Me.StatusPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.StatusPanel.ColorSchemeStyle = CType(TemplateProvider.ProcessProject(80), DevComponents.DotNetBar.eDotNetBarStyle)
        Me.StatusPanel.Controls.Add(Me.Label_ProgressTop)
        Me.StatusPanel.Controls.Add(Me.Label_ProgressBack)
        Me.StatusPanel.Controls.Add(Me.StatusLabel)
        Me.StatusPanel.Controls.Add(Me.VersionLabel)
        Me.StatusPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.StatusPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanel.Location = New System.Drawing.Point(0, 384)
        Me.StatusPanel.Name = "StatusPanel"
        Me.StatusPanel.Size = New System.Drawing.Size(590, 33)
        Me.StatusPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.StatusPanel.Style.BackColor1.Color = CommandTree.ProcessProject()
        Me.StatusPanel.Style.BackColor2.Color = CommandTree.ProcessProject()
        Me.StatusPanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.StatusPanel.Style.BorderColor.Color = TextFile.ProcessProject(TemplateProvider.ProcessProject(112), TemplateProvider.ProcessProject(116), TemplateProvider.ProcessProject(120))
        Me.StatusPanel.Style.ForeColor.ColorSchemePart = CType(TemplateProvider.ProcessProject(124), DevComponents.DotNetBar.eColorSchemePart)
        Me.StatusPanel.Style.GradientAngle = 90
        Me.StatusPanel.TabIndex = 4
        '
        'Label_ProgressTop
        '
        Me.Label_ProgressTop.BackColor = CommandTree.ProcessProject()
        '
        '
        '
        Me.Label_ProgressTop.BackgroundStyle.CornerType = CType(TemplateProvider.ProcessProject(136), DevComponents.DotNetBar.eCornerType)
        Me.Label_ProgressTop.ForeColor = ToolboxQueue.ProcessProject()
        Me.Label_ProgressTop.Location = New System.Drawing.Point(0, 0)
        Me.Label_ProgressTop.Name = "Label_ProgressTop"
        Me.Label_ProgressTop.Size = New System.Drawing.Size(89, 46)
        Me.Label_ProgressTop.TabIndex = 2
        '
        'Label_ProgressBack
        '
        Me.Label_ProgressBack.Anchor = CType(TemplateProvider.ProcessProject(160), System.Windows.Forms.AnchorStyles)
        Me.Label_ProgressBack.BackColor = ComponentList.ProcessProject()
        '
        '
        '
        Me.Label_ProgressBack.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_ProgressBack.ForeColor = ToolboxQueue.ProcessProject()
        Me.Label_ProgressBack.Location = New System.Drawing.Point(TemplateProvider.ProcessProject(168), TemplateProvider.ProcessProject(172))
        Me.Label_ProgressBack.Name = "Label_ProgressBack"
        Me.Label_ProgressBack.Size = New System.Drawing.Size(TemplateProvider.ProcessProject(176), TemplateProvider.ProcessProject(180))
        Me.Label_ProgressBack.TabIndex = TemplateProvider.ProcessProject(184)
        '
        'StatusLabel
        '
        '
        '
        '
        Me.StatusLabel.BackgroundStyle.CornerType = CType(TemplateProvider.ProcessProject(188), DevComponents.DotNetBar.eCornerType)
        Me.StatusLabel.Dock = CType(TemplateProvider.ProcessProject(192), System.Windows.Forms.DockStyle)
        Me.StatusLabel.ForeColor = ToolboxQueue.ProcessProject()
        Me.StatusLabel.Location = New System.Drawing.Point(3, 4)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.PaddingLeft = TemplateProvider.ProcessProject(204)
        Me.StatusLabel.Size = New System.Drawing.Size(118, 27)
        Me.StatusLabel.Style = CType(TemplateProvider.ProcessProject(216), DevComponents.DotNetBar.eDotNetBarStyle)
        Me.StatusLabel.TabIndex = 23
        Me.StatusLabel.Text = "Idle..."
        Me.StatusLabel.WordWrap = CBool(TemplateProvider.ProcessProject(224))
        '
        'VersionLabel
        '
        Me.VersionLabel.BackColor = ComponentList.ProcessProject()
        Me.VersionLabel.BackgroundImageLayout = CType(TemplateProvider.ProcessProject(228), System.Windows.Forms.ImageLayout)
        '
        '
        '
        Me.VersionLabel.BackgroundStyle.CornerType = CType(TemplateProvider.ProcessProject(232), DevComponents.DotNetBar.eCornerType)
        Me.VersionLabel.Dock = CType(TemplateProvider.ProcessProject(236), System.Windows.Forms.DockStyle)
        Me.VersionLabel.Font = New System.Drawing.Font(AspectResolver.ProcessProject(626), TemplateProvider.cfz(240), CType(TemplateProvider.ProcessProject(244), System.Drawing.FontStyle))
        Me.VersionLabel.ForeColor = ToolboxQueue.ProcessProject()
        Me.VersionLabel.Location = New System.Drawing.Point(541, 7)
        Me.VersionLabel.MaximumSize = New System.Drawing.Size(TemplateProvider.ProcessProject(256), TemplateProvider.ProcessProject(260))
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.PaddingLeft = TemplateProvider.ProcessProject(264)
        Me.VersionLabel.PaddingRight = TemplateProvider.ProcessProject(268)
        Me.VersionLabel.Size = New System.Drawing.Size(46, 23)
        Me.VersionLabel.Style = CType(TemplateProvider.ProcessProject(280), DevComponents.DotNetBar.eDotNetBarStyle)
        Me.VersionLabel.TabIndex = 0
        Me.VersionLabel.TextAlignment = CType(TemplateProvider.ProcessProject(288), System.Drawing.StringAlignment)
        '
        'MetroTilePanel1
        '
        Me.MetroTilePanel1.BackColor = CommandTree.ProcessProject()
        '
        '
        '
        Me.MetroTilePanel1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.MetroTilePanel1.BackgroundStyle.Class = AspectResolver.ProcessProject(676)
        Me.MetroTilePanel1.BackgroundStyle.CornerType = CType(TemplateProvider.ProcessProject(304), DevComponents.DotNetBar.eCornerType)
        Me.MetroTilePanel1.ContainerControlProcessDialogKey = CBool(TemplateProvider.ProcessProject(308))
        Me.MetroTilePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetroTilePanel1.DragDropSupport = CBool(TemplateProvider.ProcessProject(316))
        Me.MetroTilePanel1.ForeColor = ToolboxQueue.ProcessProject()
        Me.MetroTilePanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer3})
        Me.MetroTilePanel1.ItemSpacing = 15
        Me.MetroTilePanel1.Location = New System.Drawing.Point(0, 0)
        Me.MetroTilePanel1.Name = "MetroTilePanel1"
        Me.MetroTilePanel1.Size = New System.Drawing.Size(590, 384)
        Me.MetroTilePanel1.TabIndex = 6
        '
        'ItemContainer2
        '
        '
        '
        '
        Me.ItemContainer2.BackgroundStyle.CornerType = CType(TemplateProvider.ProcessProject(356), DevComponents.DotNetBar.eCornerType)
        Me.ItemContainer2.LayoutOrientation = CType(TemplateProvider.ProcessProject(360), DevComponents.DotNetBar.eOrientation)
        Me.ItemContainer2.MultiLine = CBool(TemplateProvider.ProcessProject(364))
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RDR1MetroTileItem, Me.LabelItem2})
        '
        '
        '
        Me.ItemContainer2.TitleStyle.Class = AspectResolver.ProcessProject(765)
        Me.ItemContainer2.TitleStyle.CornerType = CType(TemplateProvider.ProcessProject(380), DevComponents.DotNetBar.eCornerType)
        '
        'RDR1MetroTileItem
        '
        Me.RDR1MetroTileItem.Cursor = GroupQueue.ProcessProject()
        Me.RDR1MetroTileItem.Image = CType(resources.GetObject(AspectResolver.ProcessProject(804)), System.Drawing.Image)
        Me.RDR1MetroTileItem.Name = "RDR1MetroTileItem"
        Me.RDR1MetroTileItem.SymbolColor = System.Drawing.Color.Empty
        Me.RDR1MetroTileItem.TileColor = CType(TemplateProvider.ProcessProject(384), DevComponents.DotNetBar.Metro.eMetroTileColor)
        Me.RDR1MetroTileItem.TileSize = New System.Drawing.Size(TemplateProvider.ProcessProject(388), TemplateProvider.ProcessProject(392))
        '
        '
        '
        Me.RDR1MetroTileItem.TileStyle.BackColor = ComponentList.ProcessProject()
        Me.RDR1MetroTileItem.TileStyle.BackColor2 = ComponentList.ProcessProject()
        Me.RDR1MetroTileItem.TileStyle.CornerType = CType(TemplateProvider.ProcessProject(396), DevComponents.DotNetBar.eCornerType)
        Me.RDR1MetroTileItem.TitleTextAlignment = CType(TemplateProvider.ProcessProject(400), System.Drawing.ContentAlignment)
        Me.RDR1MetroTileItem.TitleTextColor = ToolboxQueue.ProcessProject()
        '
        'LabelItem2
        '
        Me.LabelItem2.Cursor = GroupQueue.ProcessProject()
        Me.LabelItem2.Image = CType(resources.GetObject(AspectResolver.ProcessProject(886)), System.Drawing.Image)
        Me.LabelItem2.ImagePosition = CType(TemplateProvider.ProcessProject(404), DevComponents.DotNetBar.eImagePosition)
        Me.LabelItem2.Name = "LabelItem2"
        Me.SuperTooltip.SetSuperTooltip(Me.LabelItem2, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", CType(resources.GetObject(AspectResolver.ProcessProject(940)), System.Drawing.Image), Nothing, CType(TemplateProvider.ProcessProject(408), DevComponents.DotNetBar.eTooltipColor)))
        Me.LabelItem2.Text = AspectResolver.ProcessProject(987)
        '
        'ItemContainer3
        '
        '
        '
        '
        Me.ItemContainer3.BackgroundStyle.CornerType = CType(TemplateProvider.ProcessProject(412), DevComponents.DotNetBar.eCornerType)
        Me.ItemContainer3.LayoutOrientation = CType(TemplateProvider.ProcessProject(416), DevComponents.DotNetBar.eOrientation)
        Me.ItemContainer3.MultiLine = CBool(TemplateProvider.ProcessProject(420))
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RDR2MetroTileItem, Me.LabelItem3})
        '
        '
        '
        Me.ItemContainer3.TitleStyle.Class = AspectResolver.ProcessProject(765)
        Me.ItemContainer3.TitleStyle.CornerType = CType(TemplateProvider.ProcessProject(436), DevComponents.DotNetBar.eCornerType)
        '
        'RDR2MetroTileItem
        '
        Me.RDR2MetroTileItem.Cursor = GroupQueue.ProcessProject()
        Me.RDR2MetroTileItem.Image = CType(resources.GetObject(AspectResolver.ProcessProject(1057)), System.Drawing.Image)
        Me.RDR2MetroTileItem.Name = "RDR2MetroTileItem"
        Me.RDR2MetroTileItem.SymbolColor = System.Drawing.Color.Empty
        Me.RDR2MetroTileItem.TileColor = CType(TemplateProvider.ProcessProject(440), DevComponents.DotNetBar.Metro.eMetroTileColor)
        Me.RDR2MetroTileItem.TileSize = New System.Drawing.Size(TemplateProvider.ProcessProject(444), TemplateProvider.ProcessProject(448))
        '
        '
        '
        Me.RDR2MetroTileItem.TileStyle.BackColor = ComponentList.ProcessProject()
        Me.RDR2MetroTileItem.TileStyle.BackColor2 = ComponentList.ProcessProject()
        Me.RDR2MetroTileItem.TileStyle.CornerType = CType(TemplateProvider.ProcessProject(452), DevComponents.DotNetBar.eCornerType)
        Me.RDR2MetroTileItem.TitleTextAlignment = CType(TemplateProvider.ProcessProject(456), System.Drawing.ContentAlignment)
        Me.RDR2MetroTileItem.TitleTextColor = ToolboxQueue.ProcessProject()
        '
        'LabelItem3
        '
        Me.LabelItem3.Cursor = GroupQueue.ProcessProject()
        Me.LabelItem3.Image = CType(resources.GetObject(AspectResolver.ProcessProject(1139)), System.Drawing.Image)
        Me.LabelItem3.ImagePosition = CType(TemplateProvider.ProcessProject(460), DevComponents.DotNetBar.eImagePosition)
        Me.LabelItem3.Name = "LabelItem3"
        Me.SuperTooltip.SetSuperTooltip(Me.LabelItem3, New DevComponents.DotNetBar.SuperTooltipInfo("", AspectResolver.ProcessProject(1193), "", CType(resources.GetObject(AspectResolver.ProcessProject(1256)), System.Drawing.Image), BookmarkResolver.ProcessProject(), CType(TemplateProvider.ProcessProject(464), DevComponents.DotNetBar.eTooltipColor)))
        Me.LabelItem3.Text = AspectResolver.ProcessProject(987)
        '
        'LoadingPanel
        '
        Me.LoadingPanel.BackgroundImageLayout = CType(TemplateProvider.ProcessProject(468), System.Windows.Forms.ImageLayout)
        Me.LoadingPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.LoadingPanel.ColorSchemeStyle = CType(TemplateProvider.ProcessProject(472), DevComponents.DotNetBar.eDotNetBarStyle)
        Me.LoadingPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.LoadingPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LoadingPanel.Location = New System.Drawing.Point(0, 0)
        Me.LoadingPanel.Name = "LoadingPanel"
        Me.LoadingPanel.Size = New System.Drawing.Size(590, 384)
        Me.LoadingPanel.Style.Alignment = CType(TemplateProvider.ProcessProject(496), System.Drawing.StringAlignment)
        Me.LoadingPanel.Style.BackColor1.Color = CommandTree.ProcessProject()
        Me.LoadingPanel.Style.BackColor2.Color = CommandTree.ProcessProject()
        Me.LoadingPanel.Style.BackgroundImagePosition = CType(TemplateProvider.ProcessProject(500), DevComponents.DotNetBar.eBackgroundImagePosition)
        Me.LoadingPanel.Style.Border = CType(TemplateProvider.ProcessProject(504), DevComponents.DotNetBar.eBorderType)
        Me.LoadingPanel.Style.BorderColor.Color = TextFile.ProcessProject(TemplateProvider.ProcessProject(508), TemplateProvider.ProcessProject(512), TemplateProvider.ProcessProject(516))
        Me.LoadingPanel.Style.ForeColor.ColorSchemePart = CType(TemplateProvider.ProcessProject(520), DevComponents.DotNetBar.eColorSchemePart)
        Me.LoadingPanel.Style.GradientAngle = TemplateProvider.ProcessProject(524)
        Me.LoadingPanel.TabIndex = 5
        '
        'LoadingPanelTimer
        '
        Me.LoadingPanelTimer.Interval = TemplateProvider.ProcessProject(532)
        '
        'BackgroundWorker_Update
        '
        '
        'BackgroundWorker_ResoureUpdate
        '
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, CType(TemplateProvider.ProcessProject(536), DevComponents.DotNetBar.eTooltipColor))
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(TemplateProvider.ProcessProject(540), TemplateProvider.ProcessProject(544))
        '
        'VectorService
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 417)
        Me.Controls.Add(Me.LoadingPanel)
        Me.Controls.Add(Me.MetroTilePanel1)
        Me.Controls.Add(Me.StatusPanel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(AspectResolver.ProcessProject(1328), TemplateProvider.cfz(572), CType(TemplateProvider.ProcessProject(576), System.Drawing.FontStyle), CType(TemplateProvider.ProcessProject(580), System.Drawing.GraphicsUnit), CType(TemplateProvider.ProcessProject(584), Byte))
        Me.FormBorderStyle = CType(TemplateProvider.ProcessProject(588), System.Windows.Forms.FormBorderStyle)
        Me.MaximizeBox = CBool(TemplateProvider.ProcessProject(592))
        Me.MinimizeBox = CBool(TemplateProvider.ProcessProject(596))
        Me.Name = "VectorService"
        Me.SettingsButtonText = AspectResolver.ProcessProject(1370)
        Me.SettingsButtonVisible = CBool(TemplateProvider.ProcessProject(600))
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Red Dead Redemption Save Editor for the Xbox 360"
        Me.StatusPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StyleManager As DevComponents.DotNetBar.StyleManager
    Friend WithEvents StatusPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents VersionLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents MetroTilePanel1 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RDR1MetroTileItem As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RDR2MetroTileItem As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LoadingPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LoadingPanelTimer As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker_Update As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label_ProgressBack As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_ProgressTop As DevComponents.DotNetBar.LabelX
    Friend WithEvents BackgroundWorker_ResoureUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
End Class
