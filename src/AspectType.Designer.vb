Partial Public NotInheritable Class AspectType

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lastCaption = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AspectType))
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.DescriptionSuperTabControlPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.DesTextBox = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.DescriptionSuperTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.GameInfoSuperTabControlPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.AdvTree = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.CommentsSuperTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.ImageBackButton = New DevComponents.DotNetBar.ButtonItem()
        Me.ImageForwardButton = New DevComponents.DotNetBar.ButtonItem()
        Me.SizeLabel = New DevComponents.DotNetBar.LabelItem()
        Me.AddReviewButton = New DevComponents.DotNetBar.ButtonItem()
        Me.OptionsPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ShareButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ShareButton = New DevComponents.DotNetBar.ButtonX()
        Me.ReportButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ReportButton = New DevComponents.DotNetBar.ButtonX()
        Me.DownloadButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.DownloadButton = New DevComponents.DotNetBar.ButtonX()
        Me.FavoriteButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.FavoriteButton = New DevComponents.DotNetBar.ButtonX()
        Me.DislikeButtibPanel = New DevComponents.DotNetBar.PanelEx()
        Me.DislikeButton = New DevComponents.DotNetBar.ButtonX()
        Me.LikeButtonPanel = New DevComponents.DotNetBar.PanelEx()
        Me.LikeButton = New DevComponents.DotNetBar.ButtonX()
        Me.InfoPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ThisUsersFilesButton = New DevComponents.DotNetBar.ButtonX()
        Me.UploaderLabel = New DevComponents.DotNetBar.LabelX()
        Me.PostDateLabel = New DevComponents.DotNetBar.LabelX()
        Me.LikesDownloadsPanel = New DevComponents.DotNetBar.PanelEx()
        Me.DownloadsLabel = New DevComponents.DotNetBar.LabelX()
        Me.DislikesLabel = New DevComponents.DotNetBar.LabelX()
        Me.LikesLabel = New DevComponents.DotNetBar.LabelX()
        Me.MenuPanel = New DevComponents.DotNetBar.PanelEx()
        Me.TitleLabel = New DevComponents.DotNetBar.LabelX()
        Me.BackButton = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.lastCaption)
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.MainPanel.SuspendLayout()
        CType(Me.SuperTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl.SuspendLayout()
        Me.DescriptionSuperTabControlPanel.SuspendLayout()
        Me.GameInfoSuperTabControlPanel.SuspendLayout()
        CType(Me.AdvTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsPanel.SuspendLayout()
        Me.InfoPanel.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.LikesDownloadsPanel.SuspendLayout()
        Me.MenuPanel.SuspendLayout()
        CType(Me.BackButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.Controls.Add(Me.SuperTabControl)
        Me.MainPanel.Controls.Add(Me.OptionsPanel)
        Me.MainPanel.Controls.Add(Me.InfoPanel)
        Me.MainPanel.Controls.Add(Me.MenuPanel)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(640, 480)
        Me.MainPanel.TabIndex = 0
        '
        'SuperTabControl
        '
        Me.SuperTabControl.Controls.Add(Me.DescriptionSuperTabControlPanel)
        Me.SuperTabControl.Controls.Add(Me.GameInfoSuperTabControlPanel)
        Me.SuperTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl.Location = New System.Drawing.Point(0, 184)
        Me.SuperTabControl.Name = "SuperTabControl"
        Me.SuperTabControl.SelectedTabIndex = 0
        Me.SuperTabControl.Size = New System.Drawing.Size(640, 296)
        Me.SuperTabControl.TabIndex = 3
        Me.SuperTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DescriptionSuperTabItem, Me.CommentsSuperTabItem, Me.ImageBackButton, Me.ImageForwardButton, Me.SizeLabel, Me.AddReviewButton})
        '
        'DescriptionSuperTabControlPanel
        '
        Me.DescriptionSuperTabControlPanel.Controls.Add(Me.DesTextBox)
        Me.DescriptionSuperTabControlPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DescriptionSuperTabControlPanel.Location = New System.Drawing.Point(0, 26)
        Me.DescriptionSuperTabControlPanel.Name = "DescriptionSuperTabControlPanel"
        Me.DescriptionSuperTabControlPanel.Size = New System.Drawing.Size(640, 270)
        Me.DescriptionSuperTabControlPanel.TabIndex = 0
        Me.DescriptionSuperTabControlPanel.TabItem = Me.DescriptionSuperTabItem
        '
        'DesTextBox
        '
        Me.DesTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DesTextBox.Location = New System.Drawing.Point(0, 0)
        Me.DesTextBox.Name = "DesTextBox"
        Me.DesTextBox.ReadOnly = True
        Me.DesTextBox.Size = New System.Drawing.Size(640, 270)
        Me.DesTextBox.TabIndex = 0
        '
        'DescriptionSuperTabItem
        '
        Me.DescriptionSuperTabItem.AttachedControl = Me.DescriptionSuperTabControlPanel
        Me.DescriptionSuperTabItem.GlobalItem = False
        Me.DescriptionSuperTabItem.Name = "DescriptionSuperTabItem"
        '
        'GameInfoSuperTabControlPanel
        '
        Me.GameInfoSuperTabControlPanel.Controls.Add(Me.AdvTree)
        Me.GameInfoSuperTabControlPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GameInfoSuperTabControlPanel.Location = New System.Drawing.Point(0, 26)
        Me.GameInfoSuperTabControlPanel.Name = "GameInfoSuperTabControlPanel"
        Me.GameInfoSuperTabControlPanel.Size = New System.Drawing.Size(640, 270)
        Me.GameInfoSuperTabControlPanel.TabIndex = 1
        Me.GameInfoSuperTabControlPanel.TabItem = Me.CommentsSuperTabItem
        '
        'AdvTree
        '
        Me.AdvTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree.Location = New System.Drawing.Point(0, 0)
        Me.AdvTree.Name = "AdvTree"
        Me.AdvTree.NodesConnector = Me.NodeConnector1
        Me.AdvTree.NodeStyle = Me.ElementStyle1
        Me.AdvTree.Size = New System.Drawing.Size(640, 270)
        Me.AdvTree.Styles.Add(Me.ElementStyle1)
        Me.AdvTree.TabIndex = 0
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'CommentsSuperTabItem
        '
        Me.CommentsSuperTabItem.AttachedControl = Me.GameInfoSuperTabControlPanel
        Me.CommentsSuperTabItem.GlobalItem = False
        Me.CommentsSuperTabItem.Name = "CommentsSuperTabItem"
        '
        'ImageBackButton
        '
        Me.ImageBackButton.Name = "ImageBackButton"
        '
        'ImageForwardButton
        '
        Me.ImageForwardButton.Name = "ImageForwardButton"
        '
        'SizeLabel
        '
        Me.SizeLabel.Name = "SizeLabel"
        '
        'AddReviewButton
        '
        Me.AddReviewButton.Name = "AddReviewButton"
        '
        'OptionsPanel
        '
        Me.OptionsPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.OptionsPanel.Controls.Add(Me.ShareButtonPanel)
        Me.OptionsPanel.Controls.Add(Me.ReportButtonPanel)
        Me.OptionsPanel.Controls.Add(Me.DownloadButtonPanel)
        Me.OptionsPanel.Controls.Add(Me.FavoriteButtonPanel)
        Me.OptionsPanel.Controls.Add(Me.DislikeButtibPanel)
        Me.OptionsPanel.Controls.Add(Me.LikeButtonPanel)
        Me.OptionsPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.OptionsPanel.Location = New System.Drawing.Point(0, 144)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(640, 40)
        Me.OptionsPanel.TabIndex = 2
        '
        'ShareButtonPanel
        '
        Me.ShareButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.ShareButtonPanel.Controls.Add(Me.ShareButton)
        Me.ShareButtonPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.ShareButtonPanel.Location = New System.Drawing.Point(530, 0)
        Me.ShareButtonPanel.Name = "ShareButtonPanel"
        Me.ShareButtonPanel.Padding = New System.Windows.Forms.Padding(4)
        Me.ShareButtonPanel.Size = New System.Drawing.Size(106, 40)
        Me.ShareButtonPanel.TabIndex = 5
        '
        'ShareButton
        '
        Me.ShareButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ShareButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShareButton.Location = New System.Drawing.Point(4, 4)
        Me.ShareButton.Name = "ShareButton"
        Me.ShareButton.Size = New System.Drawing.Size(98, 32)
        Me.ShareButton.TabIndex = 0
        '
        'ReportButtonPanel
        '
        Me.ReportButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.ReportButtonPanel.Controls.Add(Me.ReportButton)
        Me.ReportButtonPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.ReportButtonPanel.Location = New System.Drawing.Point(424, 0)
        Me.ReportButtonPanel.Name = "ReportButtonPanel"
        Me.ReportButtonPanel.Padding = New System.Windows.Forms.Padding(4)
        Me.ReportButtonPanel.Size = New System.Drawing.Size(106, 40)
        Me.ReportButtonPanel.TabIndex = 4
        '
        'ReportButton
        '
        Me.ReportButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ReportButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportButton.Location = New System.Drawing.Point(4, 4)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(98, 32)
        Me.ReportButton.TabIndex = 0
        '
        'DownloadButtonPanel
        '
        Me.DownloadButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.DownloadButtonPanel.Controls.Add(Me.DownloadButton)
        Me.DownloadButtonPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.DownloadButtonPanel.Location = New System.Drawing.Point(318, 0)
        Me.DownloadButtonPanel.Name = "DownloadButtonPanel"
        Me.DownloadButtonPanel.Padding = New System.Windows.Forms.Padding(4)
        Me.DownloadButtonPanel.Size = New System.Drawing.Size(106, 40)
        Me.DownloadButtonPanel.TabIndex = 3
        '
        'DownloadButton
        '
        Me.DownloadButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DownloadButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DownloadButton.Location = New System.Drawing.Point(4, 4)
        Me.DownloadButton.Name = "DownloadButton"
        Me.DownloadButton.Size = New System.Drawing.Size(98, 32)
        Me.DownloadButton.TabIndex = 0
        '
        'FavoriteButtonPanel
        '
        Me.FavoriteButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.FavoriteButtonPanel.Controls.Add(Me.FavoriteButton)
        Me.FavoriteButtonPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.FavoriteButtonPanel.Location = New System.Drawing.Point(212, 0)
        Me.FavoriteButtonPanel.Name = "FavoriteButtonPanel"
        Me.FavoriteButtonPanel.Padding = New System.Windows.Forms.Padding(4)
        Me.FavoriteButtonPanel.Size = New System.Drawing.Size(106, 40)
        Me.FavoriteButtonPanel.TabIndex = 2
        '
        'FavoriteButton
        '
        Me.FavoriteButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.FavoriteButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoriteButton.Location = New System.Drawing.Point(4, 4)
        Me.FavoriteButton.Name = "FavoriteButton"
        Me.FavoriteButton.Size = New System.Drawing.Size(98, 32)
        Me.FavoriteButton.TabIndex = 0
        '
        'DislikeButtibPanel
        '
        Me.DislikeButtibPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.DislikeButtibPanel.Controls.Add(Me.DislikeButton)
        Me.DislikeButtibPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.DislikeButtibPanel.Location = New System.Drawing.Point(106, 0)
        Me.DislikeButtibPanel.Name = "DislikeButtibPanel"
        Me.DislikeButtibPanel.Padding = New System.Windows.Forms.Padding(4)
        Me.DislikeButtibPanel.Size = New System.Drawing.Size(106, 40)
        Me.DislikeButtibPanel.TabIndex = 1
        '
        'DislikeButton
        '
        Me.DislikeButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DislikeButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DislikeButton.Location = New System.Drawing.Point(4, 4)
        Me.DislikeButton.Name = "DislikeButton"
        Me.DislikeButton.Size = New System.Drawing.Size(98, 32)
        Me.DislikeButton.TabIndex = 0
        '
        'LikeButtonPanel
        '
        Me.LikeButtonPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.LikeButtonPanel.Controls.Add(Me.LikeButton)
        Me.LikeButtonPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LikeButtonPanel.Location = New System.Drawing.Point(0, 0)
        Me.LikeButtonPanel.Name = "LikeButtonPanel"
        Me.LikeButtonPanel.Padding = New System.Windows.Forms.Padding(4)
        Me.LikeButtonPanel.Size = New System.Drawing.Size(106, 40)
        Me.LikeButtonPanel.TabIndex = 0
        '
        'LikeButton
        '
        Me.LikeButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.LikeButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LikeButton.Location = New System.Drawing.Point(4, 4)
        Me.LikeButton.Name = "LikeButton"
        Me.LikeButton.Size = New System.Drawing.Size(98, 32)
        Me.LikeButton.TabIndex = 0
        '
        'InfoPanel
        '
        Me.InfoPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.InfoPanel.Controls.Add(Me.LikesDownloadsPanel)
        Me.InfoPanel.Controls.Add(Me.PanelEx1)
        Me.InfoPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoPanel.Location = New System.Drawing.Point(0, 40)
        Me.InfoPanel.Name = "InfoPanel"
        Me.InfoPanel.Size = New System.Drawing.Size(640, 104)
        Me.InfoPanel.TabIndex = 1
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.PostDateLabel)
        Me.PanelEx1.Controls.Add(Me.UploaderLabel)
        Me.PanelEx1.Controls.Add(Me.ThisUsersFilesButton)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(440, 104)
        Me.PanelEx1.TabIndex = 0
        '
        'ThisUsersFilesButton
        '
        Me.ThisUsersFilesButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ThisUsersFilesButton.Location = New System.Drawing.Point(8, 8)
        Me.ThisUsersFilesButton.Name = "ThisUsersFilesButton"
        Me.ThisUsersFilesButton.Size = New System.Drawing.Size(88, 88)
        Me.ThisUsersFilesButton.TabIndex = 0
        '
        'UploaderLabel
        '
        Me.UploaderLabel.Location = New System.Drawing.Point(104, 16)
        Me.UploaderLabel.Name = "UploaderLabel"
        Me.UploaderLabel.Size = New System.Drawing.Size(328, 28)
        Me.UploaderLabel.TabIndex = 1
        '
        'PostDateLabel
        '
        Me.PostDateLabel.Location = New System.Drawing.Point(104, 56)
        Me.PostDateLabel.Name = "PostDateLabel"
        Me.PostDateLabel.Size = New System.Drawing.Size(328, 28)
        Me.PostDateLabel.TabIndex = 2
        '
        'LikesDownloadsPanel
        '
        Me.LikesDownloadsPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.LikesDownloadsPanel.Controls.Add(Me.DownloadsLabel)
        Me.LikesDownloadsPanel.Controls.Add(Me.DislikesLabel)
        Me.LikesDownloadsPanel.Controls.Add(Me.LikesLabel)
        Me.LikesDownloadsPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.LikesDownloadsPanel.Location = New System.Drawing.Point(440, 0)
        Me.LikesDownloadsPanel.Name = "LikesDownloadsPanel"
        Me.LikesDownloadsPanel.Size = New System.Drawing.Size(200, 104)
        Me.LikesDownloadsPanel.TabIndex = 1
        '
        'DownloadsLabel
        '
        Me.DownloadsLabel.Location = New System.Drawing.Point(8, 72)
        Me.DownloadsLabel.Name = "DownloadsLabel"
        Me.DownloadsLabel.Size = New System.Drawing.Size(184, 24)
        Me.DownloadsLabel.TabIndex = 2
        '
        'DislikesLabel
        '
        Me.DislikesLabel.Location = New System.Drawing.Point(8, 40)
        Me.DislikesLabel.Name = "DislikesLabel"
        Me.DislikesLabel.Size = New System.Drawing.Size(184, 24)
        Me.DislikesLabel.TabIndex = 1
        '
        'LikesLabel
        '
        Me.LikesLabel.Location = New System.Drawing.Point(8, 8)
        Me.LikesLabel.Name = "LikesLabel"
        Me.LikesLabel.Size = New System.Drawing.Size(184, 24)
        Me.LikesLabel.TabIndex = 0
        '
        'MenuPanel
        '
        Me.MenuPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MenuPanel.Controls.Add(Me.TitleLabel)
        Me.MenuPanel.Controls.Add(Me.BackButton)
        Me.MenuPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuPanel.Location = New System.Drawing.Point(0, 0)
        Me.MenuPanel.Name = "MenuPanel"
        Me.MenuPanel.Size = New System.Drawing.Size(640, 40)
        Me.MenuPanel.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TitleLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(40, 0)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(600, 40)
        Me.TitleLabel.TabIndex = 1
        '
        'BackButton
        '
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.BackButton.Image = CType(resources.GetObject("BackButton.Image"), System.Drawing.Image)
        Me.BackButton.Location = New System.Drawing.Point(0, 0)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(40, 40)
        Me.BackButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BackButton.TabIndex = 0
        Me.BackButton.TabStop = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.Add(CType(resources.GetObject("ImageList1.Image0"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("ImageList1.Image1"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("ImageList1.Image2"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("ImageList1.Image3"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("ImageList1.Image4"), System.Drawing.Image))
        '
        'BackgroundWorker .. BackgroundWorker3
        '
        Me.BackgroundWorker.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerReportsProgress = True
        '
        'AspectType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainPanel)
        Me.Name = "AspectType"
        Me.Size = New System.Drawing.Size(640, 480)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.SuperTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl.ResumeLayout(False)
        Me.DescriptionSuperTabControlPanel.ResumeLayout(False)
        Me.GameInfoSuperTabControlPanel.ResumeLayout(False)
        CType(Me.AdvTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsPanel.ResumeLayout(False)
        Me.InfoPanel.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.LikesDownloadsPanel.ResumeLayout(False)
        Me.MenuPanel.ResumeLayout(False)
        CType(Me.BackButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
