' Builds a character editor panel around one RegistryQueue that the constructor receives and every
' sub-page shares. The constructor loads two overlapping sets of body-part pickers from image
' folders, reads the starting money, creates the five tab pages and shows the General one.
' Switch_Systems decides which picker set is moved to its stored position and raised to the front,
' while the other set waits at the origin. SearchPage writes changed picker selections, child page
' data and money back through Bundles, so it has to run before GenerateConfig, which clears
' Bundles and tears down every child control.
Partial Public NotInheritable Class VectorContext

    Private Bundles As RegistryQueue = Nothing
    ''' <summary>
    ''' Four slots (indexes 0 to 3), filled by LoadMaleModels; index 3 is the picker that combines
    ''' right-leg and overlay images.
    ''' </summary>
    Private Editors As EmulatorSite() = New EmulatorSite(3) {}
    ''' <summary>
    ''' Three slots (indexes 0 to 2), filled by LoadFemaleModels.
    ''' </summary>
    Private ControlArray As EmulatorLayout() = New EmulatorLayout(2) {}
    Private MainWindow As DockingPaneToken = Nothing
    Private InfoFolder As ClientScope = Nothing
    Private BitmapScope As FunctionScope = Nothing
    Private DriveScope As ClientDesigner = Nothing
    Private ComponentCollection As OutlineDictionary = Nothing
    ''' <summary>
    ''' Guards Switch_Systems_ValueChanged so it does nothing until the constructor has built both
    ''' picker sets, including when events fire during InitializeComponent.
    ''' </summary>
    Private FileLoaderType As Boolean = False

    Public Sub New(ByVal lastCaption As RegistryQueue)
        InitializeComponent()

        '---Set Property To Disabled For Classes---
        FileLoaderType = False

        '--- Generate Char Tabs ---
        Dim CharTabs As DevComponents.DotNetBar.SuperTabItem() = {TabItem_General, TabItem_CustomOutfits, TabItem_Unlocks, TabItem_Bounties, TabItem_ModelEditor}
        ' Applies the same font, built from size 10.25, to the normal and selected state of all
        ' five tabs.
        For i As Integer = 0 To CharTabs.Count - 1
            CharTabs(i).TabFont = ServerToken.CloneTreeNode(10.25!)
            CharTabs(i).SelectedTabFont = ServerToken.CloneTreeNode(10.25!)
            ServerToken.Pulse()
        Next
        Switch_Systems.Font = ServerToken.CloneTreeNode(9.0!)

        Bundles = lastCaption
        ' Sets a baseline so the money comparison in SearchPage has a value even when LoadMoney
        ' finds no data to read.
        MoneyInput.Tag = "0"

        '--- Generate Models For Character Creator ---
        LoadMaleModels()
        ' Both picker sets are added to PanelEx2 at the origin; the switch handler lays them out
        ' once FileLoaderType is true.
        LoadFemaleModels()
        ' Runs after Bundles is assigned because it reads the money through Bundles.
        LoadMoney()

        '---Tab Pages---
        MainWindow = New DockingPaneToken(lastCaption)
        MainWindow.Dock = DockStyle.Fill
        ' Needs MainWindow to exist already, because its items are passed to this page.
        InfoFolder = New ClientScope(lastCaption, MainWindow.ProcessProject.GetItems())
        InfoFolder.Dock = DockStyle.Fill
        BitmapScope = New FunctionScope(lastCaption)
        BitmapScope.Dock = DockStyle.Fill
        DriveScope = New ClientDesigner(lastCaption.ProcessProject)
        DriveScope.Dock = DockStyle.Fill
        ComponentCollection = New OutlineDictionary(lastCaption.ProcessProject)
        ComponentCollection.Dock = DockStyle.Fill

        '---Initial Load---
        TabStrip.SelectedTab = TabItem_General
        ' Enabled only after the pickers exist, so the direct call to the switch handler below can
        ' position them.
        FileLoaderType = True
        ' The handlers are called directly with Nothing arguments; neither one reads sender or e.
        ' This puts the General page in TabPanel and lays out the picker set chosen by the
        ' switch's current value.
        TabStrip_SelectedTabChanged(Nothing, Nothing)
        Switch_Systems_ValueChanged(Nothing, Nothing)
    End Sub

    Private Sub TabStrip_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles TabStrip.SelectedTabChanged
        ' TabPanel holds one page at a time. Controls.Clear detaches the old page without
        ' disposing it, so each page object is reused on later visits. A tab not listed here
        ' leaves the panel unchanged.
        If TabStrip.SelectedTab Is TabItem_Unlocks Then
            TabPanel.Controls.Clear()
            TabPanel.Controls.Add(BitmapScope)
        ElseIf TabStrip.SelectedTab Is TabItem_CustomOutfits Then
            TabPanel.Controls.Clear()
            TabPanel.Controls.Add(InfoFolder)
        ElseIf TabStrip.SelectedTab Is TabItem_General Then
            TabPanel.Controls.Clear()
            TabPanel.Controls.Add(MainWindow)
        ElseIf TabStrip.SelectedTab Is TabItem_Bounties Then
            TabPanel.Controls.Clear()
            TabPanel.Controls.Add(DriveScope)
        ElseIf TabStrip.SelectedTab Is TabItem_ModelEditor Then
            TabPanel.Controls.Clear()
            TabPanel.Controls.Add(ComponentCollection)
        End If
    End Sub

    Private Sub LoadMaleModels()

        '---Register Images From Content Folder---
        Dim OutFitImages As List(Of Image) = New List(Of Image)
        Dim TopImages As List(Of Image) = New List(Of Image)
        Dim LeftLegImages As List(Of Image) = New List(Of Image)
        Dim RightLegImages As List(Of Image) = New List(Of Image)
        Dim OverlayImages As List(Of Image) = New List(Of Image)
        Dim ContentFolder As BuilderSettings.DockingPaneEditor = ServerToken.OpenFolder(ServerToken.DeployPackage("Content\Peds\Male"))
        ' Loads 21 images (numbers 0 to 20) per body part from one folder. Each file name is a
        ' part prefix joined to the number and an extension, for example the torso prefix, then 7,
        ' then ".png".
        For i As Integer = 0 To 20
            OutFitImages.Add(ContentFolder.GetImage(ServerToken.DeployPackage("Male_Clothing") & i.ToString() & ServerToken.DeployPackage(".png")).GetImage(Nothing, 0))
            TopImages.Add(ContentFolder.GetImage(ServerToken.DeployPackage("Male_Torso") & i.ToString() & ServerToken.DeployPackage(".png")).GetImage(Nothing, 0))
            LeftLegImages.Add(ContentFolder.GetImage(ServerToken.DeployPackage("Male_LeftLeg") & i.ToString() & ServerToken.DeployPackage(".png")).GetImage(Nothing, 0))
            RightLegImages.Add(ContentFolder.GetImage(ServerToken.DeployPackage("Male_RightLeg") & i.ToString() & ServerToken.DeployPackage(".png")).GetImage(Nothing, 0))
            OverlayImages.Add(ContentFolder.GetImage(ServerToken.DeployPackage("Male_Overlay") & i.ToString() & ServerToken.DeployPackage(".png")).GetImage(Nothing, 0))
            ServerToken.Pulse()
        Next

        '---Male---
        Editors(0) = New EmulatorSite(OutFitImages.ToArray(), Bundles.ProcessProject.ProcessProject.Character.firstGenerator(0), "Outfit", True)
        Editors(1) = New EmulatorSite(TopImages.ToArray(), Bundles.ProcessProject.ProcessProject.Character.firstGenerator(1), "Torso", True)
        Editors(2) = New EmulatorSite(LeftLegImages.ToArray(), Bundles.ProcessProject.ProcessProject.Character.firstGenerator(2), "Left Leg", True)
        ' The fourth picker combines right-leg and overlay images and starts from OverlayIndex
        ' rather than a firstGenerator slot.
        Editors(3) = New EmulatorSite(RightLegImages.ToArray(), OverlayImages.ToArray(), Bundles.ProcessProject.ProcessProject.Character.OverlayIndex)

        ' ToArray has already copied the image references into the pickers, so clearing the lists
        ' does not empty them.
        OutFitImages.Clear()
        TopImages.Clear()
        LeftLegImages.Clear()
        RightLegImages.Clear()
        OverlayImages.Clear()

        '---Assign Positions To Model Selection---
        Editors(0).Tag = PictureBox_Health.Location
        Editors(1).Tag = PictureBox_Stamina.Location
        Editors(2).Tag = PictureBox_DeadEye.Location
        Editors(3).Tag = PictureBox_Honor.Location
        Editors(0).Location = New Point(0, 0)
        Editors(1).Location = New Point(0, 0)
        Editors(2).Location = New Point(0, 0)
        Editors(3).Location = New Point(0, 0)

        '--- Add model To Window ---
        PanelEx2.Controls.Add(Editors(0))
        PanelEx2.Controls.Add(Editors(1))
        PanelEx2.Controls.Add(Editors(2))
        PanelEx2.Controls.Add(Editors(3))
    End Sub

    Private Sub LoadFemaleModels()

        '---Register Images From Content Folder---
        Dim OutFitImages1 As List(Of Image) = New List(Of Image)
        Dim TopImages1 As List(Of Image) = New List(Of Image)
        Dim LeftLegImages1 As List(Of Image) = New List(Of Image)
        Dim ContentFolder As BuilderSettings.DockingPaneEditor = ServerToken.OpenFolder(ServerToken.DeployPackage("Content\Peds\Female"))
        ' Unlike the male set, each part here has its own subfolder, and the file name is just the
        ' number, for example 7 then ".png".
        For i As Integer = 0 To 20
            OutFitImages1.Add(ContentFolder.GetFolder(ServerToken.DeployPackage("Female_Clothing")).GetImage(i.ToString() & ServerToken.DeployPackage(".png")).GetImage(Nothing, 0))
            TopImages1.Add(ContentFolder.GetFolder(ServerToken.DeployPackage("Female_Torso")).GetImage(i.ToString() & ServerToken.DeployPackage(".png")).GetImage(Nothing, 0))
            LeftLegImages1.Add(ContentFolder.GetFolder(ServerToken.DeployPackage("Female_LeftLeg")).GetImage(i.ToString() & ServerToken.DeployPackage(".png")).GetImage(Nothing, 0))
            ServerToken.Pulse()
        Next

        '---Female---
        ControlArray(0) = New EmulatorLayout(OutFitImages1.ToArray(), Bundles.ProcessProject.ProcessProject.Character.lastCaption(0), Bundles.ProcessProject.ProcessProject.Character.ProcessProject(), "Outfit", True)
        ControlArray(1) = New EmulatorLayout(TopImages1.ToArray(), Bundles.ProcessProject.ProcessProject.Character.lastCaption(1), Bundles.ProcessProject.ProcessProject.Character.DeployPackage(), "Torso", True)
        ControlArray(2) = New EmulatorLayout(LeftLegImages1.ToArray(), Bundles.ProcessProject.ProcessProject.Character.lastCaption(2), Bundles.ProcessProject.ProcessProject.Character.CloneTreeNode(), "Left Leg", True)

        OutFitImages1.Clear()
        TopImages1.Clear()
        LeftLegImages1.Clear()

        '--- Assign Positions To Model Selection---
        ControlArray(0).Tag = PictureBox_Health.Location
        ControlArray(1).Tag = PictureBox_Stamina.Location
        ControlArray(2).Tag = PictureBox_DeadEye.Location
        ControlArray(0).Location = New Point(0, 0)
        ControlArray(1).Location = New Point(0, 0)
        ControlArray(2).Location = New Point(0, 0)

        '--- Add model To Window ---
        PanelEx2.Controls.Add(ControlArray(0))
        PanelEx2.Controls.Add(ControlArray(1))
        PanelEx2.Controls.Add(ControlArray(2))
    End Sub

    Private Sub LoadMoney()
        ' If there is no data to read, MoneyInput.Tag keeps the "0" set by the constructor.
        If Bundles IsNot Nothing Then
            If Bundles.ProcessProject IsNot Nothing Then
                MoneyInput.Value = Bundles.ProcessProject.GetMoney()
                ' Records the loaded amount so SearchPage writes money back only when the user has
                ' changed it.
                MoneyInput.Tag = MoneyInput.Value
            End If
        End If
    End Sub

    Public Sub SearchPage()

        ' Only pickers with HasChanged set are written back. Indexes 0 to 2 go to the same
        ' firstGenerator slot, and index 3 is converted with CInt into OverlayIndex.
        For i As Integer = 0 To Editors.Count - 1
            If Editors(i).HasChanged Then
                If i = 0 Then
                    Bundles.ProcessProject.ProcessProject.Character.firstGenerator(0) = Editors(i).SelectedValue
                ElseIf i = 1 Then
                    Bundles.ProcessProject.ProcessProject.Character.firstGenerator(1) = Editors(i).SelectedValue
                ElseIf i = 2 Then
                    Bundles.ProcessProject.ProcessProject.Character.firstGenerator(2) = Editors(i).SelectedValue
                ElseIf i = 3 Then
                    Bundles.ProcessProject.ProcessProject.Character.OverlayIndex = CInt(Editors(i).SelectedValue)
                End If
            End If
            ServerToken.Pulse()
        Next

        For i As Integer = 0 To ControlArray.Count - 1
            If ControlArray(i).HasChanged Then
                If i = 0 Then
                    ' Empty picker text calls the slot's Character method with True and leaves the
                    ' lastCaption slot as it is. Otherwise the method is called with False and the
                    ' selection is stored in lastCaption(0). Indexes 1 and 2 follow the same
                    ' pattern with DeployPackage and CloneTreeNode.
                    If String.IsNullOrEmpty(ControlArray(i).Text) Then
                        Bundles.ProcessProject.ProcessProject.Character.ProcessProject(True)
                    Else
                        Bundles.ProcessProject.ProcessProject.Character.ProcessProject(False)
                        Bundles.ProcessProject.ProcessProject.Character.lastCaption(0) = ControlArray(i).SelectedValue
                    End If
                ElseIf i = 1 Then
                    If String.IsNullOrEmpty(ControlArray(i).Text) Then
                        Bundles.ProcessProject.ProcessProject.Character.DeployPackage(True)
                    Else
                        Bundles.ProcessProject.ProcessProject.Character.DeployPackage(False)
                        Bundles.ProcessProject.ProcessProject.Character.lastCaption(1) = ControlArray(i).SelectedValue
                    End If
                ElseIf i = 2 Then
                    If String.IsNullOrEmpty(ControlArray(i).Text) Then
                        Bundles.ProcessProject.ProcessProject.Character.CloneTreeNode(True)
                    Else
                        Bundles.ProcessProject.ProcessProject.Character.CloneTreeNode(False)
                        Bundles.ProcessProject.ProcessProject.Character.lastCaption(2) = ControlArray(i).SelectedValue
                    End If
                End If
            End If
            ServerToken.Pulse()
        Next

        ' Flushes the General, Unlocks and Bounties pages; the CustomOutfits and ModelEditor pages
        ' are not called here.
        If MainWindow IsNot Nothing Then
            MainWindow.DeployPackage()
        End If
        If BitmapScope IsNot Nothing Then
            BitmapScope.GenerateConfig()
        End If
        If DriveScope IsNot Nothing Then
            DriveScope.DeployPackage()
        End If

        Try
            ' Compares the current amount with the amount recorded at load, for example 500 loaded
            ' and 750 entered, which writes 750. Any exception from the comparison or the write is
            ' swallowed.
            If Not MoneyInput.Value = MoneyInput.Tag Then
                Bundles.ProcessProject.SetMoney(MoneyInput.Value)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Switch_Systems_ValueChanged(sender As Object, e As EventArgs) Handles Switch_Systems.ValueChanged
        If FileLoaderType Then
            Try
                ' True shows the three pickers from LoadFemaleModels at their Tag positions and
                ' parks the four from LoadMaleModels at (0, 0). False does the reverse.
                ' BringToFront puts the shown set above the parked one, since both sets overlap in
                ' PanelEx2.
                If Switch_Systems.Value Then
                    For i As Integer = 0 To Editors.Count - 1
                        Editors(i).Location = New Point(0, 0)
                        ServerToken.Pulse()
                    Next

                    For i As Integer = 0 To ControlArray.Count - 1
                        ControlArray(i).Location = CType(ControlArray(i).Tag, Point)
                        ControlArray(i).BringToFront()
                        ServerToken.Pulse()
                    Next
                Else
                    For i As Integer = 0 To ControlArray.Count - 1
                        ControlArray(i).Location = New Point(0, 0)
                        ServerToken.Pulse()
                    Next

                    For i As Integer = 0 To Editors.Count - 1
                        Editors(i).Location = CType(Editors(i).Tag, Point)
                        Editors(i).BringToFront()
                        ServerToken.Pulse()
                    Next
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Button_CustomPed_Click(sender As Object, e As EventArgs) Handles Button_CustomPed.Click
        Dim PedDialog As LineHelper = Nothing
        Try
            ' The dialog opens on the current PedModel, with Bundles as its owner window.
            PedDialog = New LineHelper(Bundles.ProcessProject.ProcessProject.PedModel)
            Dim Result As DialogResult = PedDialog.ShowDialog(Bundles)
            ' OK stores the chosen model in PedModel and also passes it to
            ' Bundles.ProcessProject.CloneTreeNode. No stores the dialog's own ProcessProject
            ' value the same way and reports a reset. Any other result changes nothing.
            If Result = DialogResult.OK Then
                Bundles.ProcessProject.ProcessProject.PedModel = PedDialog.GetSelectedModel()
                Bundles.ProcessProject.CloneTreeNode(PedDialog.GetSelectedModel())
                Dim Answer As DialogResult = MessageBox.Show(ServerToken.DeployPackage("The character model was changed to") & " " & PedDialog.GetSelectedName() & ".", ServerToken.DeployPackage("Custom Ped"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Result = DialogResult.No Then
                Bundles.ProcessProject.ProcessProject.PedModel = PedDialog.ProcessProject
                Bundles.ProcessProject.CloneTreeNode(PedDialog.ProcessProject)
                Dim Answer As DialogResult = MessageBox.Show(ServerToken.DeployPackage("The character model was reset."), ServerToken.DeployPackage("Custom Ped"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
        End Try

        Try
            ' Runs whether or not the block above failed. If the dialog was never created,
            ' PedDialog is Nothing and the resulting exception is swallowed.
            PedDialog.CloneTreeNode()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub GenerateConfig()

        ' Releases the shared data first. After this, SearchPage and the custom-ped button can no
        ' longer reach it.
        Bundles = Nothing

        ' Each child teardown has its own Try, so one failing call does not stop the others from
        ' running.
        Try
            DriveScope.CloneTreeNode()
        Catch ex As Exception
        End Try

        Try
            InfoFolder.ReduceImage()
        Catch ex As Exception
        End Try

        Try
            BitmapScope.ShowNode()
        Catch ex As Exception
        End Try

        Try
            MainWindow.CloneTreeNode()
        Catch ex As Exception
        End Try

        Try
            ' The ModelEditor page is disposed directly, unlike the other pages, which each get
            ' their own teardown call.
            ComponentCollection.Dispose()
        Catch ex As Exception
        End Try

        ' Tears down every picker in both sets, one per Try, so a failing picker does not skip the
        ' rest.
        For panel_frames As Integer = 0 To Editors.Count - 1
            Try
                Editors(panel_frames).CloneTreeNode()
            Catch ex As Exception
            End Try
            ServerToken.Pulse()
        Next

        For controls As Integer = 0 To ControlArray.Count - 1
            Try
                ControlArray(controls).DeployPackage()
            Catch ex As Exception
            End Try
            ServerToken.Pulse()
        Next
    End Sub

End Class
