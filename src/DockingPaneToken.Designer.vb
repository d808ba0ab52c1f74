<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DockingPaneToken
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Control Designer
    ' It can be modified using the Control Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel_General = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem_ClothingGeneral = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel_Crafted = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem_ClothingCrafted = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel_Satchel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem_Satchel = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel_Cheats = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem_Cheats = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel_Weapons = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem_Weapons = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel_Game = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem_Game = New DevComponents.DotNetBar.SuperTabItem()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SuperTabControl1
        '
        Me.SuperTabControl1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = "_MenuBox"
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel_General)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel_Game)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel_Weapons)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel_Cheats)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel_Satchel)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel_Crafted)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.ForeColor = System.Drawing.Color.Black
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(828, 500)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.SuperTabControl1.TabIndex = 0
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem_ClothingGeneral, Me.SuperTabItem_ClothingCrafted, Me.SuperTabItem_Satchel, Me.SuperTabItem_Cheats, Me.SuperTabItem_Weapons, Me.SuperTabItem_Game})
        Me.SuperTabControl1.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'SuperTabControlPanel_General
        '
        Me.SuperTabControlPanel_General.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel_General.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel_General.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SuperTabControlPanel_General.Name = "SuperTabControlPanel_General"
        Me.SuperTabControlPanel_General.Size = New System.Drawing.Size(828, 473)
        Me.SuperTabControlPanel_General.TabIndex = 6
        Me.SuperTabControlPanel_General.TabItem = Me.SuperTabItem_ClothingGeneral
        '
        'SuperTabItem_ClothingGeneral
        '
        Me.SuperTabItem_ClothingGeneral.AttachedControl = Me.SuperTabControlPanel_General
        Me.SuperTabItem_ClothingGeneral.GlobalItem = False
        Me.SuperTabItem_ClothingGeneral.Name = "SuperTabItem_ClothingGeneral"
        Me.SuperTabItem_ClothingGeneral.Text = "General"
        '
        'SuperTabControlPanel_Game
        '
        Me.SuperTabControlPanel_Game.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel_Game.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel_Game.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SuperTabControlPanel_Game.Name = "SuperTabControlPanel_Game"
        Me.SuperTabControlPanel_Game.Size = New System.Drawing.Size(828, 473)
        Me.SuperTabControlPanel_Game.TabIndex = 11
        Me.SuperTabControlPanel_Game.TabItem = Me.SuperTabItem_Game
        '
        'SuperTabItem_Game
        '
        Me.SuperTabItem_Game.AttachedControl = Me.SuperTabControlPanel_Game
        Me.SuperTabItem_Game.GlobalItem = False
        Me.SuperTabItem_Game.Name = "SuperTabItem_Game"
        Me.SuperTabItem_Game.Text = "Game"
        '
        'SuperTabControlPanel_Weapons
        '
        Me.SuperTabControlPanel_Weapons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel_Weapons.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel_Weapons.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SuperTabControlPanel_Weapons.Name = "SuperTabControlPanel_Weapons"
        Me.SuperTabControlPanel_Weapons.Size = New System.Drawing.Size(828, 473)
        Me.SuperTabControlPanel_Weapons.TabIndex = 10
        Me.SuperTabControlPanel_Weapons.TabItem = Me.SuperTabItem_Weapons
        '
        'SuperTabItem_Weapons
        '
        Me.SuperTabItem_Weapons.AttachedControl = Me.SuperTabControlPanel_Weapons
        Me.SuperTabItem_Weapons.GlobalItem = False
        Me.SuperTabItem_Weapons.Name = "SuperTabItem_Weapons"
        Me.SuperTabItem_Weapons.Text = "Weapons"
        '
        'SuperTabControlPanel_Cheats
        '
        Me.SuperTabControlPanel_Cheats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel_Cheats.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel_Cheats.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SuperTabControlPanel_Cheats.Name = "SuperTabControlPanel_Cheats"
        Me.SuperTabControlPanel_Cheats.Size = New System.Drawing.Size(828, 473)
        Me.SuperTabControlPanel_Cheats.TabIndex = 10
        Me.SuperTabControlPanel_Cheats.TabItem = Me.SuperTabItem_Cheats
        '
        'SuperTabItem_Cheats
        '
        Me.SuperTabItem_Cheats.AttachedControl = Me.SuperTabControlPanel_Cheats
        Me.SuperTabItem_Cheats.GlobalItem = False
        Me.SuperTabItem_Cheats.Name = "SuperTabItem_Cheats"
        Me.SuperTabItem_Cheats.Text = "Cheats"
        '
        'SuperTabControlPanel_Crafted
        '
        Me.SuperTabControlPanel_Crafted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel_Crafted.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel_Crafted.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SuperTabControlPanel_Crafted.Name = "SuperTabControlPanel_Crafted"
        Me.SuperTabControlPanel_Crafted.Size = New System.Drawing.Size(828, 473)
        Me.SuperTabControlPanel_Crafted.TabIndex = 7
        Me.SuperTabControlPanel_Crafted.TabItem = Me.SuperTabItem_ClothingCrafted
        '
        'SuperTabItem_ClothingCrafted
        '
        Me.SuperTabItem_ClothingCrafted.AttachedControl = Me.SuperTabControlPanel_Crafted
        Me.SuperTabItem_ClothingCrafted.GlobalItem = False
        Me.SuperTabItem_ClothingCrafted.Name = "SuperTabItem_ClothingCrafted"
        Me.SuperTabItem_ClothingCrafted.Text = "Clothing"
        '
        'SuperTabControlPanel_Satchel
        '
        Me.SuperTabControlPanel_Satchel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel_Satchel.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel_Satchel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SuperTabControlPanel_Satchel.Name = "SuperTabControlPanel_Satchel"
        Me.SuperTabControlPanel_Satchel.Size = New System.Drawing.Size(828, 473)
        Me.SuperTabControlPanel_Satchel.TabIndex = 8
        Me.SuperTabControlPanel_Satchel.TabItem = Me.SuperTabItem_Satchel
        '
        'SuperTabItem_Satchel
        '
        Me.SuperTabItem_Satchel.AttachedControl = Me.SuperTabControlPanel_Satchel
        Me.SuperTabItem_Satchel.GlobalItem = False
        Me.SuperTabItem_Satchel.Name = "SuperTabItem_Satchel"
        Me.SuperTabItem_Satchel.Text = "Satchel"
        '
        'DockingPaneToken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.SuperTabControl1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "DockingPaneToken"
        Me.Size = New System.Drawing.Size(828, 500)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel_General As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_ClothingGeneral As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel_Crafted As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_ClothingCrafted As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel_Satchel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_Satchel As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel_Cheats As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_Cheats As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel_Weapons As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_Weapons As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel_Game As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_Game As DevComponents.DotNetBar.SuperTabItem

End Class
