Partial Public NotInheritable Class AspectDesigner
    Inherits UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso lastCaption IsNot Nothing Then lastCaption.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lastCaption = New System.ComponentModel.Container()
        Me.PanelMain = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControl2 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.DataGridView_FiveFingerFillet = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.DataGridView_Activities = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_Tutorials = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_Fishing = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_Trains = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector3 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_Hunting = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector4 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle4 = New DevComponents.DotNetBar.ElementStyle()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem7 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_Shows = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector5 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle5 = New DevComponents.DotNetBar.ElementStyle()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem9 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_BountyHunting = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector6 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle6 = New DevComponents.DotNetBar.ElementStyle()
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem10 = New DevComponents.DotNetBar.SuperTabItem()
        Me.RobberiesPanel = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem8 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_Robberies_Bank = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector7 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle7 = New DevComponents.DotNetBar.ElementStyle()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem11 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_Robberies_Home = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector9 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle9 = New DevComponents.DotNetBar.ElementStyle()
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem12 = New DevComponents.DotNetBar.SuperTabItem()
        Me.AdvTree_Robberies_Coach = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector8 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle8 = New DevComponents.DotNetBar.ElementStyle()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.Column3 = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.Column4 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.Column6 = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Name = "PanelMain"
        '
        'SuperTabControl1
        '
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel6)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel7)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel9)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel10)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5, Me.SuperTabItem6, Me.SuperTabItem7, Me.SuperTabItem9, Me.SuperTabItem10})
        Me.SuperTabControl1.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.PanelMain.Controls.Add(Me.SuperTabControl1)
        Me.RobberiesPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RobberiesPanel.Name = "RobberiesPanel"
        '
        'SuperTabControl2
        '
        Me.SuperTabControl2.Controls.Add(Me.SuperTabControlPanel8)
        Me.SuperTabControl2.Controls.Add(Me.SuperTabControlPanel11)
        Me.SuperTabControl2.Controls.Add(Me.SuperTabControlPanel12)
        Me.SuperTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl2.Name = "SuperTabControl2"
        Me.SuperTabControl2.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem8, Me.SuperTabItem11, Me.SuperTabItem12})
        Me.SuperTabControl2.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.SuperTabControl2.SelectedTabIndex = 0
        Me.RobberiesPanel.Controls.Add(Me.SuperTabControl2)
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.DataGridView_FiveFingerFillet)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Five Finger Fillet"
        Me.DataGridView_FiveFingerFillet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_FiveFingerFillet.Name = "DataGridView_FiveFingerFillet"
        Me.DataGridView_FiveFingerFillet.AllowUserToAddRows = False
        Me.DataGridView_FiveFingerFillet.AllowUserToDeleteRows = False
        Me.DataGridView_FiveFingerFillet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.DataGridView_Activities)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "Activities"
        Me.DataGridView_Activities.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Activities.Name = "DataGridView_Activities"
        Me.DataGridView_Activities.AllowUserToAddRows = False
        Me.DataGridView_Activities.AllowUserToDeleteRows = False
        Me.DataGridView_Activities.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.AdvTree_Tutorials)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "Tutorials"
        Me.AdvTree_Tutorials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Tutorials.Name = "AdvTree_Tutorials"
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.AdvTree_Tutorials.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Tutorials.NodeStyle = Me.ElementStyle1
        Me.AdvTree_Tutorials.Styles.Add(Me.ElementStyle1)
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Controls.Add(Me.AdvTree_Fishing)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem4
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "Fishing"
        Me.AdvTree_Fishing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Fishing.Name = "AdvTree_Fishing"
        Me.NodeConnector2.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.AdvTree_Fishing.NodesConnector = Me.NodeConnector2
        Me.AdvTree_Fishing.NodeStyle = Me.ElementStyle2
        Me.AdvTree_Fishing.Styles.Add(Me.ElementStyle2)
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.AdvTree_Trains)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "Trains"
        Me.AdvTree_Trains.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Trains.Name = "AdvTree_Trains"
        Me.NodeConnector3.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle3.Name = "ElementStyle3"
        Me.AdvTree_Trains.NodesConnector = Me.NodeConnector3
        Me.AdvTree_Trains.NodeStyle = Me.ElementStyle3
        Me.AdvTree_Trains.Styles.Add(Me.ElementStyle3)
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Controls.Add(Me.AdvTree_Hunting)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.TabItem = Me.SuperTabItem6
        Me.SuperTabItem6.AttachedControl = Me.SuperTabControlPanel6
        Me.SuperTabItem6.Name = "SuperTabItem6"
        Me.SuperTabItem6.Text = "Hunting"
        Me.AdvTree_Hunting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Hunting.Name = "AdvTree_Hunting"
        Me.NodeConnector4.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle4.Name = "ElementStyle4"
        Me.AdvTree_Hunting.NodesConnector = Me.NodeConnector4
        Me.AdvTree_Hunting.NodeStyle = Me.ElementStyle4
        Me.AdvTree_Hunting.Styles.Add(Me.ElementStyle4)
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.Controls.Add(Me.AdvTree_Shows)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.TabItem = Me.SuperTabItem7
        Me.SuperTabItem7.AttachedControl = Me.SuperTabControlPanel7
        Me.SuperTabItem7.Name = "SuperTabItem7"
        Me.SuperTabItem7.Text = "Shows"
        Me.AdvTree_Shows.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Shows.Name = "AdvTree_Shows"
        Me.NodeConnector5.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle5.Name = "ElementStyle5"
        Me.AdvTree_Shows.NodesConnector = Me.NodeConnector5
        Me.AdvTree_Shows.NodeStyle = Me.ElementStyle5
        Me.AdvTree_Shows.Styles.Add(Me.ElementStyle5)
        '
        'SuperTabControlPanel9
        '
        Me.SuperTabControlPanel9.Controls.Add(Me.AdvTree_BountyHunting)
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        Me.SuperTabControlPanel9.TabItem = Me.SuperTabItem9
        Me.SuperTabItem9.AttachedControl = Me.SuperTabControlPanel9
        Me.SuperTabItem9.Name = "SuperTabItem9"
        Me.SuperTabItem9.Text = "Bounty Hunting"
        Me.AdvTree_BountyHunting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_BountyHunting.Name = "AdvTree_BountyHunting"
        Me.NodeConnector6.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle6.Name = "ElementStyle6"
        Me.AdvTree_BountyHunting.NodesConnector = Me.NodeConnector6
        Me.AdvTree_BountyHunting.NodeStyle = Me.ElementStyle6
        Me.AdvTree_BountyHunting.Styles.Add(Me.ElementStyle6)
        '
        'SuperTabControlPanel10
        '
        Me.SuperTabControlPanel10.Controls.Add(Me.RobberiesPanel)
        Me.SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        Me.SuperTabControlPanel10.TabItem = Me.SuperTabItem10
        Me.SuperTabItem10.AttachedControl = Me.SuperTabControlPanel10
        Me.SuperTabItem10.Name = "SuperTabItem10"
        Me.SuperTabItem10.Text = "Robberies"
        Me.RobberiesPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RobberiesPanel.Name = "RobberiesPanel"
        '
        'SuperTabControlPanel8
        '
        Me.SuperTabControlPanel8.Controls.Add(Me.AdvTree_Robberies_Bank)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.TabItem = Me.SuperTabItem8
        Me.SuperTabItem8.AttachedControl = Me.SuperTabControlPanel8
        Me.SuperTabItem8.Name = "SuperTabItem8"
        Me.SuperTabItem8.Text = "Bank"
        Me.AdvTree_Robberies_Bank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Robberies_Bank.Name = "AdvTree_Robberies_Bank"
        Me.NodeConnector7.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle7.Name = "ElementStyle7"
        Me.AdvTree_Robberies_Bank.NodesConnector = Me.NodeConnector7
        Me.AdvTree_Robberies_Bank.NodeStyle = Me.ElementStyle7
        Me.AdvTree_Robberies_Bank.Styles.Add(Me.ElementStyle7)
        '
        'SuperTabControlPanel11
        '
        Me.SuperTabControlPanel11.Controls.Add(Me.AdvTree_Robberies_Home)
        Me.SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        Me.SuperTabControlPanel11.TabItem = Me.SuperTabItem11
        Me.SuperTabItem11.AttachedControl = Me.SuperTabControlPanel11
        Me.SuperTabItem11.Name = "SuperTabItem11"
        Me.SuperTabItem11.Text = "Home"
        Me.AdvTree_Robberies_Home.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Robberies_Home.Name = "AdvTree_Robberies_Home"
        Me.NodeConnector9.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle9.Name = "ElementStyle9"
        Me.AdvTree_Robberies_Home.NodesConnector = Me.NodeConnector9
        Me.AdvTree_Robberies_Home.NodeStyle = Me.ElementStyle9
        Me.AdvTree_Robberies_Home.Styles.Add(Me.ElementStyle9)
        '
        'SuperTabControlPanel12
        '
        Me.SuperTabControlPanel12.Controls.Add(Me.AdvTree_Robberies_Coach)
        Me.SuperTabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel12.Name = "SuperTabControlPanel12"
        Me.SuperTabControlPanel12.TabItem = Me.SuperTabItem12
        Me.SuperTabItem12.AttachedControl = Me.SuperTabControlPanel12
        Me.SuperTabItem12.Name = "SuperTabItem12"
        Me.SuperTabItem12.Text = "Coach"
        Me.AdvTree_Robberies_Coach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Robberies_Coach.Name = "AdvTree_Robberies_Coach"
        Me.NodeConnector8.LineColor = System.Drawing.SystemColors.ControlText
        Me.ElementStyle8.Name = "ElementStyle8"
        Me.AdvTree_Robberies_Coach.NodesConnector = Me.NodeConnector8
        Me.AdvTree_Robberies_Coach.NodeStyle = Me.ElementStyle8
        Me.AdvTree_Robberies_Coach.Styles.Add(Me.ElementStyle8)
        Me.DataGridView_FiveFingerFillet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.DataGridView_Activities.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column5, Me.Column6})
        Me.Column1.Name = "Column1"
        Me.Column2.Name = "Column2"
        Me.Column3.Name = "Column3"
        Me.Column4.Name = "Column4"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.Column5.Name = "Column5"
        Me.Column6.Name = "Column6"
        Me.Column1.ReadOnly = True
        Me.Column3.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'AspectDesigner
        '
        Me.Controls.Add(Me.PanelMain)
        Me.Name = "AspectDesigner"
        Me.Size = New System.Drawing.Size(828, 500)
        Me.ResumeLayout(False)
    End Sub
End Class
