Imports DevComponents.AdvTree

Partial Public NotInheritable Class ClientScope

    ''' <summary>
    ''' items maps each crafted clothing id to its name (the clothing table of the General tab).
    ''' </summary>
    Public Sub New(ByVal queue As RegistryQueue, ByVal items As Dictionary(Of UInteger, String))
        InitializeComponent()
        pm = queue
        po = items
        pn = New SortedDictionary(Of String, DevComponents.DotNetBar.Metro.MetroTileItem)
        pq = New Dictionary(Of String, List(Of String))
        ps = New List(Of Node)
        ProcessProject(queue)
    End Sub

    Private Sub CloneTreeNode()
        DeployPackage()
    End Sub

    Public Sub ReduceImage()
        Me.Controls.Clear()
        Me.Dispose()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lastCaption = New System.ComponentModel.Container()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PW_1 = New DevComponents.Editors.IntegerInput()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PS_7 = New DevComponents.Editors.IntegerInput()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.AdvTree_PS_PL = New DevComponents.AdvTree.AdvTree()
        Me.ColumnHeader2 = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PS_6 = New DevComponents.Editors.IntegerInput()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PS_5 = New DevComponents.Editors.IntegerInput()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PS_4 = New DevComponents.Editors.IntegerInput()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PS_3 = New DevComponents.Editors.IntegerInput()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PS_2 = New DevComponents.Editors.IntegerInput()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PS_1 = New DevComponents.Editors.IntegerInput()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ComboBox_OutfitSelect = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.MetroTilePanel_Swatches = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.MetroTilePanel_Items = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBox_Items = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.OptionsButton = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.Button_Extract = New DevComponents.DotNetBar.ButtonItem()
        Me.Button_Replace = New DevComponents.DotNetBar.ButtonItem()
        Me.PictureBox_Info = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel_Satchel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem_CustomOutfits_Outfits = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel_Game = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem_CustomOutfits_Settings = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel_Cheats = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel_Weapons = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel_Crafted = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel_General = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Panel_Main_More = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem_CustomOutfits_PS = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem_CustomOutfits_PW = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel_Main_PW = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Main_PS = New DevComponents.DotNetBar.PanelEx()
        Me.Input_More_3 = New DevComponents.Editors.IntegerInput()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.Input_More_2 = New DevComponents.Editors.IntegerInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.Input_More_1 = New System.Windows.Forms.NumericUpDown()
        Me.Input_Deed_UniqueHashID_FAKE = New DevComponents.Editors.IntegerInput()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.Input_Outfit_1 = New System.Windows.Forms.NumericUpDown()
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Input_Outfit_2 = New DevComponents.Editors.IntegerInput()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.AdvTree_PW_PL = New DevComponents.AdvTree.AdvTree()
        Me.ColumnHeader1 = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Input_PW_7 = New DevComponents.Editors.IntegerInput()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PW_6 = New DevComponents.Editors.IntegerInput()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PW_5 = New DevComponents.Editors.IntegerInput()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PW_4 = New DevComponents.Editors.IntegerInput()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PW_3 = New DevComponents.Editors.IntegerInput()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.Input_PW_2 = New DevComponents.Editors.IntegerInput()
        Me.SuspendLayout()
        Me.SuperTabControl1.Dock = DockStyle.Fill
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItem_CustomOutfits_Outfits, Me.TabItem_CustomOutfits_Settings, Me.TabItem_CustomOutfits_PW, Me.TabItem_CustomOutfits_PS})
        Me.SuperTabControlPanel_General.Dock = DockStyle.Fill
        Me.SuperTabControlPanel_General.TabItem = Me.TabItem_CustomOutfits_Outfits
        Me.TabItem_CustomOutfits_Outfits.AttachedControl = Me.SuperTabControlPanel_General
        Me.MainPanel.Dock = DockStyle.Fill
        Me.SuperTabControlPanel_General.Controls.Add(Me.MainPanel)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel_General)
        Me.SuperTabControlPanel_Game.Dock = DockStyle.Fill
        Me.SuperTabControlPanel_Game.TabItem = Me.TabItem_CustomOutfits_Settings
        Me.TabItem_CustomOutfits_Settings.AttachedControl = Me.SuperTabControlPanel_Game
        Me.Panel_Main_More.Dock = DockStyle.Fill
        Me.SuperTabControlPanel_Game.Controls.Add(Me.Panel_Main_More)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel_Game)
        Me.SuperTabControlPanel3.Dock = DockStyle.Fill
        Me.SuperTabControlPanel3.TabItem = Me.TabItem_CustomOutfits_PW
        Me.TabItem_CustomOutfits_PW.AttachedControl = Me.SuperTabControlPanel3
        Me.Panel_Main_PW.Dock = DockStyle.Fill
        Me.SuperTabControlPanel3.Controls.Add(Me.Panel_Main_PW)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControlPanel2.Dock = DockStyle.Fill
        Me.SuperTabControlPanel2.TabItem = Me.TabItem_CustomOutfits_PS
        Me.TabItem_CustomOutfits_PS.AttachedControl = Me.SuperTabControlPanel2
        Me.Panel_Main_PS.Dock = DockStyle.Fill
        Me.SuperTabControlPanel2.Controls.Add(Me.Panel_Main_PS)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.ComboBox_OutfitSelect.Location = New Point(8, 8)
        Me.ComboBox_OutfitSelect.Size = New Size(220, 22)
        Me.ComboBox_Items.Location = New Point(236, 8)
        Me.ComboBox_Items.Size = New Size(220, 22)
        Me.OptionsButton.Location = New Point(464, 8)
        Me.OptionsButton.Size = New Size(90, 22)
        Me.OptionsButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Button_Extract, Me.Button_Replace})
        Me.MetroTilePanel_Items.Location = New Point(8, 38)
        Me.MetroTilePanel_Items.Size = New Size(360, 400)
        Me.MetroTilePanel_Swatches.Location = New Point(376, 38)
        Me.MetroTilePanel_Swatches.Size = New Size(260, 400)
        Me.MainPanel.Controls.AddRange(New Control() {Me.ComboBox_OutfitSelect, Me.ComboBox_Items, Me.OptionsButton, Me.MetroTilePanel_Items, Me.MetroTilePanel_Swatches})
        Me.Input_More_1.Location = New Point(8, 8)
        Me.Input_More_1.Size = New Size(120, 22)
        Me.Input_More_2.Location = New Point(8, 36)
        Me.Input_More_2.Size = New Size(120, 22)
        Me.Input_More_3.Location = New Point(8, 64)
        Me.Input_More_3.Size = New Size(120, 22)
        Me.Input_Outfit_1.Location = New Point(8, 92)
        Me.Input_Outfit_1.Size = New Size(120, 22)
        Me.Input_Outfit_2.Location = New Point(8, 120)
        Me.Input_Outfit_2.Size = New Size(120, 22)
        Me.IntegerInput1.Location = New Point(8, 148)
        Me.IntegerInput1.Size = New Size(120, 22)
        Me.Input_Deed_UniqueHashID_FAKE.Location = New Point(8, 176)
        Me.Input_Deed_UniqueHashID_FAKE.Size = New Size(120, 22)
        Me.Panel_Main_More.Controls.AddRange(New Control() {Me.Input_More_1, Me.Input_More_2, Me.Input_More_3, Me.Input_Outfit_1, Me.Input_Outfit_2, Me.IntegerInput1, Me.Input_Deed_UniqueHashID_FAKE})
        Me.PanelEx1.Dock = DockStyle.Left
        Me.PanelEx1.Size = New Size(140, 300)
        Me.Input_PW_1.Location = New Point(8, 8)
        Me.Input_PW_1.Size = New Size(120, 22)
        Me.Input_PW_2.Location = New Point(8, 36)
        Me.Input_PW_2.Size = New Size(120, 22)
        Me.Input_PW_3.Location = New Point(8, 64)
        Me.Input_PW_3.Size = New Size(120, 22)
        Me.Input_PW_4.Location = New Point(8, 92)
        Me.Input_PW_4.Size = New Size(120, 22)
        Me.Input_PW_5.Location = New Point(8, 120)
        Me.Input_PW_5.Size = New Size(120, 22)
        Me.Input_PW_6.Location = New Point(8, 148)
        Me.Input_PW_6.Size = New Size(120, 22)
        Me.Input_PW_7.Location = New Point(8, 176)
        Me.Input_PW_7.Size = New Size(120, 22)
        Me.PanelEx1.Controls.AddRange(New Control() {Me.Input_PW_1, Me.Input_PW_2, Me.Input_PW_3, Me.Input_PW_4, Me.Input_PW_5, Me.Input_PW_6, Me.Input_PW_7})
        Me.AdvTree_PW_PL.Dock = DockStyle.Fill
        Me.AdvTree_PW_PL.Columns.Add(Me.ColumnHeader1)
        Me.Panel_Main_PW.Controls.AddRange(New Control() {Me.AdvTree_PW_PL, Me.PanelEx1})
        Me.PanelEx4.Dock = DockStyle.Left
        Me.PanelEx4.Size = New Size(140, 300)
        Me.Input_PS_1.Location = New Point(8, 8)
        Me.Input_PS_1.Size = New Size(120, 22)
        Me.Input_PS_2.Location = New Point(8, 36)
        Me.Input_PS_2.Size = New Size(120, 22)
        Me.Input_PS_3.Location = New Point(8, 64)
        Me.Input_PS_3.Size = New Size(120, 22)
        Me.Input_PS_4.Location = New Point(8, 92)
        Me.Input_PS_4.Size = New Size(120, 22)
        Me.Input_PS_5.Location = New Point(8, 120)
        Me.Input_PS_5.Size = New Size(120, 22)
        Me.Input_PS_6.Location = New Point(8, 148)
        Me.Input_PS_6.Size = New Size(120, 22)
        Me.Input_PS_7.Location = New Point(8, 176)
        Me.Input_PS_7.Size = New Size(120, 22)
        Me.PanelEx4.Controls.AddRange(New Control() {Me.Input_PS_1, Me.Input_PS_2, Me.Input_PS_3, Me.Input_PS_4, Me.Input_PS_5, Me.Input_PS_6, Me.Input_PS_7})
        Me.AdvTree_PS_PL.Dock = DockStyle.Fill
        Me.AdvTree_PS_PL.Columns.Add(Me.ColumnHeader2)
        Me.Panel_Main_PS.Controls.AddRange(New Control() {Me.AdvTree_PS_PL, Me.PanelEx4})
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Size = New Size(660, 480)
        AddHandler Me.Input_PW_7.ValueChanged, AddressOf UpdateSelection
        AddHandler Me.AdvTree_PS_PL.AfterCellEdit, AddressOf ApplyListCellValue
        AddHandler Me.AdvTree_PW_PL.AfterCellEdit, AddressOf ApplyItemCellValue
        AddHandler Me.ComboBox_OutfitSelect.SelectedIndexChanged, AddressOf ProcessProject
        AddHandler Me.ComboBox_Items.SelectedIndexChanged, AddressOf DeployPackage
        Me.ResumeLayout(False)
    End Sub

End Class
