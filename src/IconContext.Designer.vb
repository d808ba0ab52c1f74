Partial Public NotInheritable Class IconContext

    ''' <summary>
    ''' Tab strip on top; below it the upper view (AdvTree1), the tile tree (AdvTree_Compendium)
    ''' and, on the right, the edit panel of the selected entry. SubPanelHost holds the two
    ''' SolutionResolver lists over the same area as the trees.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.TabStrip = New DevComponents.DotNetBar.SuperTabStrip()
        Me.TabItem_Animals = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_Fish = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_Plants = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_Weapons = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_Gangs = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_Equiment = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_Horses = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_CigaretteCards = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabItem_TEMP = New DevComponents.DotNetBar.SuperTabItem()
        Me.ItemPanel = New DevComponents.DotNetBar.PanelEx()
        Me.EditPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox_Item = New System.Windows.Forms.PictureBox()
        Me.Label_Item = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox_Progress = New System.Windows.Forms.PictureBox()
        Me.PictureBox_ProgressBack = New System.Windows.Forms.PictureBox()
        Me.AdvTree_Compendium = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.AdvTree1 = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.Input_ValueItem1 = New DevComponents.Editors.IntegerInput()
        Me.Label_ValueItem1 = New DevComponents.DotNetBar.LabelX()
        Me.Input_ValueItem2 = New DevComponents.Editors.IntegerInput()
        Me.Label_ValueItem2 = New DevComponents.DotNetBar.LabelX()
        Me.Input_ValueItem3 = New DevComponents.Editors.IntegerInput()
        Me.Label_ValueItem3 = New DevComponents.DotNetBar.LabelX()
        Me.Input_ValueItem4 = New DevComponents.Editors.IntegerInput()
        Me.Label_ValueItem4 = New DevComponents.DotNetBar.LabelX()
        Me.Input_ValueItem5 = New DevComponents.Editors.IntegerInput()
        Me.Label_ValueItem5 = New DevComponents.DotNetBar.LabelX()
        Me.Switch_Discovered = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.Switch_Studied = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.SwitchButton_Unlocked = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.SubPanelHost = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.Panel_Button_Back = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Back = New DevComponents.DotNetBar.ButtonX()
        Me.MainPanel.SuspendLayout()
        Me.EditPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabStrip
        '
        Me.TabStrip.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabStrip.Name = "TabStrip"
        Me.TabStrip.Size = New System.Drawing.Size(860, 28)
        Me.TabStrip.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItem_Animals, Me.TabItem_Fish, Me.TabItem_Plants, Me.TabItem_Weapons, Me.TabItem_Gangs, Me.TabItem_Equiment, Me.TabItem_Horses, Me.TabItem_CigaretteCards})
        Me.TabItem_Animals.Name = "TabItem_Animals"
        Me.TabItem_Animals.Text = "Animals"
        Me.TabItem_Fish.Name = "TabItem_Fish"
        Me.TabItem_Fish.Text = "Fish"
        Me.TabItem_Plants.Name = "TabItem_Plants"
        Me.TabItem_Plants.Text = "Plants"
        Me.TabItem_Weapons.Name = "TabItem_Weapons"
        Me.TabItem_Weapons.Text = "Weapons"
        Me.TabItem_Gangs.Name = "TabItem_Gangs"
        Me.TabItem_Gangs.Text = "Gangs"
        Me.TabItem_Equiment.Name = "TabItem_Equiment"
        Me.TabItem_Equiment.Text = "Equipment"
        Me.TabItem_Horses.Name = "TabItem_Horses"
        Me.TabItem_Horses.Text = "Horses"
        Me.TabItem_CigaretteCards.Name = "TabItem_CigaretteCards"
        Me.TabItem_CigaretteCards.Text = "Cigarette Cards"
        Me.TabItem_TEMP.Name = "TabItem_TEMP"
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.Controls.Add(Me.SubPanelHost)
        Me.MainPanel.Controls.Add(Me.ItemPanel)
        Me.MainPanel.Controls.Add(Me.EditPanel)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.TabIndex = 1
        '
        'ItemPanel: the upper view above the tile tree
        '
        Me.ItemPanel.Controls.Add(Me.AdvTree_Compendium)
        Me.ItemPanel.Controls.Add(Me.AdvTree1)
        Me.ItemPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel.Name = "ItemPanel"
        Me.AdvTree1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AdvTree1.Name = "AdvTree1"
        Me.AdvTree1.NodesConnector = Me.NodeConnector2
        Me.AdvTree1.NodeStyle = Me.ElementStyle2
        Me.AdvTree1.Size = New System.Drawing.Size(600, 64)
        Me.AdvTree1.View = DevComponents.AdvTree.eView.Tile
        Me.AdvTree_Compendium.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Compendium.Name = "AdvTree_Compendium"
        Me.AdvTree_Compendium.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Compendium.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Compendium.TileSize = New System.Drawing.Size(250, 48)
        Me.AdvTree_Compendium.View = DevComponents.AdvTree.eView.Tile
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle2.Name = "ElementStyle2"
        '
        'SubPanelHost: holds a SolutionResolver list, hidden while a tree tab is shown
        '
        Me.SubPanelHost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SubPanelHost.Name = "SubPanelHost"
        Me.SubPanelHost.Visible = False
        '
        'EditPanel: the selected entry
        '
        Me.EditPanel.Controls.Add(Me.PictureBox_Item)
        Me.EditPanel.Controls.Add(Me.Label_Item)
        Me.EditPanel.Controls.Add(Me.PictureBox_Progress)
        Me.EditPanel.Controls.Add(Me.PictureBox_ProgressBack)
        Me.EditPanel.Controls.Add(Me.Switch_Discovered)
        Me.EditPanel.Controls.Add(Me.Switch_Studied)
        Me.EditPanel.Controls.Add(Me.SwitchButton_Unlocked)
        Me.EditPanel.Controls.Add(Me.Label_ValueItem1)
        Me.EditPanel.Controls.Add(Me.Input_ValueItem1)
        Me.EditPanel.Controls.Add(Me.Label_ValueItem2)
        Me.EditPanel.Controls.Add(Me.Input_ValueItem2)
        Me.EditPanel.Controls.Add(Me.Label_ValueItem3)
        Me.EditPanel.Controls.Add(Me.Input_ValueItem3)
        Me.EditPanel.Controls.Add(Me.Label_ValueItem4)
        Me.EditPanel.Controls.Add(Me.Input_ValueItem4)
        Me.EditPanel.Controls.Add(Me.Label_ValueItem5)
        Me.EditPanel.Controls.Add(Me.Input_ValueItem5)
        Me.EditPanel.Controls.Add(Me.Panel_Button_Back)
        Me.EditPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.EditPanel.Name = "EditPanel"
        Me.EditPanel.Size = New System.Drawing.Size(260, 500)
        Me.PictureBox_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Item.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox_Item.Name = "PictureBox_Item"
        Me.PictureBox_Item.Size = New System.Drawing.Size(64, 64)
        Me.Label_Item.Location = New System.Drawing.Point(80, 8)
        Me.Label_Item.Name = "Label_Item"
        Me.Label_Item.Size = New System.Drawing.Size(172, 40)
        Me.PictureBox_ProgressBack.Location = New System.Drawing.Point(80, 56)
        Me.PictureBox_ProgressBack.Name = "PictureBox_ProgressBack"
        Me.PictureBox_ProgressBack.Size = New System.Drawing.Size(172, 6)
        Me.PictureBox_ProgressBack.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox_Progress.Location = New System.Drawing.Point(80, 56)
        Me.PictureBox_Progress.Name = "PictureBox_Progress"
        Me.PictureBox_Progress.Size = New System.Drawing.Size(0, 6)
        Me.PictureBox_Progress.BackColor = System.Drawing.Color.Goldenrod
        Me.Switch_Discovered.Location = New System.Drawing.Point(8, 84)
        Me.Switch_Discovered.Name = "Switch_Discovered"
        Me.Switch_Discovered.OnText = "Discovered"
        Me.Switch_Discovered.OffText = "Discovered"
        Me.Switch_Discovered.Size = New System.Drawing.Size(244, 22)
        Me.Switch_Studied.Location = New System.Drawing.Point(8, 112)
        Me.Switch_Studied.Name = "Switch_Studied"
        Me.Switch_Studied.OnText = "Studied"
        Me.Switch_Studied.OffText = "Studied"
        Me.Switch_Studied.Size = New System.Drawing.Size(244, 22)
        Me.SwitchButton_Unlocked.Location = New System.Drawing.Point(8, 140)
        Me.SwitchButton_Unlocked.Name = "SwitchButton_Unlocked"
        Me.SwitchButton_Unlocked.OnText = "Unlocked"
        Me.SwitchButton_Unlocked.OffText = "Unlocked"
        Me.SwitchButton_Unlocked.Size = New System.Drawing.Size(244, 22)
        Me.Label_ValueItem1.Location = New System.Drawing.Point(8, 172)
        Me.Label_ValueItem1.Size = New System.Drawing.Size(140, 22)
        Me.Input_ValueItem1.Location = New System.Drawing.Point(152, 172)
        Me.Input_ValueItem1.Size = New System.Drawing.Size(100, 22)
        Me.Label_ValueItem2.Location = New System.Drawing.Point(8, 200)
        Me.Label_ValueItem2.Size = New System.Drawing.Size(140, 22)
        Me.Input_ValueItem2.Location = New System.Drawing.Point(152, 200)
        Me.Input_ValueItem2.Size = New System.Drawing.Size(100, 22)
        Me.Label_ValueItem3.Location = New System.Drawing.Point(8, 228)
        Me.Label_ValueItem3.Size = New System.Drawing.Size(140, 22)
        Me.Input_ValueItem3.Location = New System.Drawing.Point(152, 228)
        Me.Input_ValueItem3.Size = New System.Drawing.Size(100, 22)
        Me.Label_ValueItem4.Location = New System.Drawing.Point(8, 256)
        Me.Label_ValueItem4.Size = New System.Drawing.Size(140, 22)
        Me.Input_ValueItem4.Location = New System.Drawing.Point(152, 256)
        Me.Input_ValueItem4.Size = New System.Drawing.Size(100, 22)
        Me.Label_ValueItem5.Location = New System.Drawing.Point(8, 284)
        Me.Label_ValueItem5.Size = New System.Drawing.Size(140, 22)
        Me.Input_ValueItem5.Location = New System.Drawing.Point(152, 284)
        Me.Input_ValueItem5.Size = New System.Drawing.Size(100, 22)
        Me.Panel_Button_Back.Controls.Add(Me.Button_Back)
        Me.Panel_Button_Back.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Button_Back.Name = "Panel_Button_Back"
        Me.Panel_Button_Back.Size = New System.Drawing.Size(260, 32)
        Me.Panel_Button_Back.Visible = False
        Me.Button_Back.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Text = "Back"
        '
        'IconContext
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TabStrip)
        Me.Name = "IconContext"
        Me.Size = New System.Drawing.Size(860, 530)
        Me.EditPanel.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
