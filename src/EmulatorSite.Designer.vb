<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmulatorSite
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.Honor_ButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.INFINITE_Switch = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.Button_Mount = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.TextBox_CustomBondingProgress = New DevComponents.DotNetBar.TextBoxItem()
        Me.ButtonItem_SetBondingProgress = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox
        '
        Me.PictureBox.BackgroundImageLayout = CType(TemplateProvider.ProcessProject(90624), System.Windows.Forms.ImageLayout)
        Me.PictureBox.Dock = CType(TemplateProvider.ProcessProject(90628), System.Windows.Forms.DockStyle)
        Me.PictureBox.Location = New System.Drawing.Point(TemplateProvider.ProcessProject(90632), TemplateProvider.ProcessProject(90636))
        Me.PictureBox.Margin = New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(90640))
        Me.PictureBox.Name = AspectResolver.ProcessProject(6718)
        Me.PictureBox.Size = New System.Drawing.Size(TemplateProvider.ProcessProject(90644), TemplateProvider.ProcessProject(90648))
        Me.PictureBox.TabIndex = TemplateProvider.ProcessProject(90652)
        Me.PictureBox.TabStop = TemplateProvider.ProcessProject(90656) <> 0
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = TemplateProvider.ProcessProject(90660) <> 0
        Me.ContextMenuBar1.Font = New System.Drawing.Font(AspectResolver.ProcessProject(1328), TemplateProvider.cfz(90664))
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Honor_ButtonItem, Me.Button_Mount})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(TemplateProvider.ProcessProject(90680), TemplateProvider.ProcessProject(90684))
        Me.ContextMenuBar1.Margin = New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(90688))
        Me.ContextMenuBar1.Name = AspectResolver.ProcessProject(17159)
        Me.ContextMenuBar1.Size = New System.Drawing.Size(TemplateProvider.ProcessProject(90692), TemplateProvider.ProcessProject(90696))
        Me.ContextMenuBar1.Stretch = TemplateProvider.ProcessProject(90700) <> 0
        Me.ContextMenuBar1.Style = CType(TemplateProvider.ProcessProject(90704), DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ContextMenuBar1.TabIndex = TemplateProvider.ProcessProject(90708)
        Me.ContextMenuBar1.TabStop = TemplateProvider.ProcessProject(90712) <> 0
        Me.ContextMenuBar1.Text = AspectResolver.ProcessProject(17159)
        '
        'Honor_ButtonItem
        '
        Me.Honor_ButtonItem.AutoExpandOnClick = TemplateProvider.ProcessProject(90716) <> 0
        Me.Honor_ButtonItem.Name = AspectResolver.ProcessProject(80920)
        Me.Honor_ButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.INFINITE_Switch})
        Me.Honor_ButtonItem.Text = AspectResolver.ProcessProject(80953)
        '
        'INFINITE_Switch
        '
        Me.INFINITE_Switch.Name = AspectResolver.ProcessProject(80964)
        ViewEditorRegistryOptions.ProcessProject(Me.INFINITE_Switch, ToolboxQueue.ProcessProject())
        MenuItemAttributeRegistryOptions.ProcessProject(Me.INFINITE_Switch, AspectResolver.ProcessProject(80995))
        SolutionLayoutRegistryOptions.ProcessProject(Me.INFINITE_Switch, CommandTree.ProcessProject())
        RegistryInvokerRegistryOptions.ProcessProject(Me.INFINITE_Switch, System.Drawing.Color.FromArgb(TemplateProvider.ProcessProject(90728), TemplateProvider.ProcessProject(90732), TemplateProvider.ProcessProject(90736)))
        ConfigSetRegistryOptions.ProcessProject(Me.INFINITE_Switch, AspectResolver.ProcessProject(81004))
        BitmapInfoRegistryOptions.ProcessProject(Me.INFINITE_Switch, ToolboxQueue.ProcessProject())
        AssistantResolverRegistryOptions.ProcessProject(Me.INFINITE_Switch, CommandTree.ProcessProject())
        XmlFileRegistryOptions.ProcessProject(Me.INFINITE_Switch, System.Drawing.Color.FromArgb(TemplateProvider.ProcessProject(90740), TemplateProvider.ProcessProject(90744), TemplateProvider.ProcessProject(90748)))
        EmulatorQueueRegistryOptions.ProcessProject(Me.INFINITE_Switch, TemplateProvider.ProcessProject(90752))
        PathListRegistryOptions.ProcessProject(Me.INFINITE_Switch, AspectResolver.ProcessProject(80953))
        FunctionProviderRegistryOptions.ProcessProject(NetworkDesignerRegistryOptions.ProcessProject(Me.INFINITE_Switch), TemplateProvider.ProcessProject(90756))
        PartitionTypeRegistryOptions.ProcessProject(NetworkDesignerRegistryOptions.ProcessProject(Me.INFINITE_Switch), TemplateProvider.ProcessProject(90760))
        TemplateTreeRegistryOptions.ProcessProject(NetworkDesignerRegistryOptions.ProcessProject(Me.INFINITE_Switch), TemplateProvider.ProcessProject(90764))
        EditorLoaderRegistryOptions.ProcessProject(NetworkDesignerRegistryOptions.ProcessProject(Me.INFINITE_Switch), TemplateProvider.ProcessProject(90768))
        '
        'Button_Mount
        '
        Me.Button_Mount.AutoExpandOnClick = TemplateProvider.ProcessProject(90772) <> 0
        Me.Button_Mount.Name = AspectResolver.ProcessProject(81011)
        Me.Button_Mount.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.TextBox_CustomBondingProgress, Me.ButtonItem_SetBondingProgress})
        Me.Button_Mount.Text = AspectResolver.ProcessProject(81036)
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = CommandTree.ProcessProject()
        Me.LabelItem1.BorderSide = CType(TemplateProvider.ProcessProject(90792), DevComponents.DotNetBar.eBorderSide)
        Me.LabelItem1.BorderType = CType(TemplateProvider.ProcessProject(90796), DevComponents.DotNetBar.eBorderType)
        Me.LabelItem1.ForeColor = ToolboxQueue.ProcessProject()
        Me.LabelItem1.Name = AspectResolver.ProcessProject(81047)
        DatabaseInfoRegistryOptions.ProcessProject(Me.LabelItem1, TemplateProvider.ProcessProject(90800))
        FormManagerRegistryOptions.ProcessProject(Me.LabelItem1, TemplateProvider.ProcessProject(90804))
        PageSiteRegistryOptions.ProcessProject(Me.LabelItem1, TemplateProvider.ProcessProject(90808))
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(TemplateProvider.ProcessProject(90812), TemplateProvider.ProcessProject(90816), TemplateProvider.ProcessProject(90820))
        BitmapScope.ProcessProject(Me.LabelItem1, AspectResolver.ProcessProject(81068))
        '
        'TextBox_CustomBondingProgress
        '
        ConditionSerializerRegistryOptions.ProcessProject(Me.TextBox_CustomBondingProgress, TemplateProvider.ProcessProject(90824))
        Me.TextBox_CustomBondingProgress.Name = AspectResolver.ProcessProject(81121)
        DeploymentSiteRegistryOptions.ProcessProject(Me.TextBox_CustomBondingProgress, AssistantEventArgsRegistryOptions.ProcessProject())
        '
        'ButtonItem_SetBondingProgress
        '
        Me.ButtonItem_SetBondingProgress.ColorTable = CType(TemplateProvider.ProcessProject(90828), DevComponents.DotNetBar.eButtonColor)
        Me.ButtonItem_SetBondingProgress.Name = AspectResolver.ProcessProject(81180)
        Me.ButtonItem_SetBondingProgress.Text = AspectResolver.ProcessProject(81239)
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, CType(TemplateProvider.ProcessProject(90832), DevComponents.DotNetBar.eTooltipColor))
        [Function].ProcessProject(Me.SuperTooltip, New System.Drawing.Size(TemplateProvider.ProcessProject(90836), TemplateProvider.ProcessProject(90840)))
        Database.ProcessProject(Me.SuperTooltip, TemplateProvider.ProcessProject(90844) <> 0)
        '
        'EmulatorSite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(TemplateProvider.cfz(90848), TemplateProvider.cfz(90852))
        Me.AutoScaleMode = CType(TemplateProvider.ProcessProject(90856), System.Windows.Forms.AutoScaleMode)
        Me.BackColor = ComponentList.ProcessProject()
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.PictureBox)
        Me.ForeColor = ToolboxQueue.ProcessProject()
        Me.Margin = New System.Windows.Forms.Padding(TemplateProvider.ProcessProject(90860))
        Me.MaximumSize = New System.Drawing.Size(TemplateProvider.ProcessProject(90864), TemplateProvider.ProcessProject(90868))
        Me.MinimumSize = New System.Drawing.Size(TemplateProvider.ProcessProject(90872), TemplateProvider.ProcessProject(90876))
        Me.Name = AspectResolver.ProcessProject(81286)
        Me.Size = New System.Drawing.Size(TemplateProvider.ProcessProject(90880), TemplateProvider.ProcessProject(90884))
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(TemplateProvider.ProcessProject(90888) <> 0)

    End Sub

    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents Honor_ButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents INFINITE_Switch As DevComponents.DotNetBar.SwitchButtonItem
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Button_Mount As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TextBox_CustomBondingProgress As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents ButtonItem_SetBondingProgress As DevComponents.DotNetBar.ButtonItem
End Class
