' Turns entries of image packs into thumbnails and wires them into this control's pickers. A
' lookup method builds one thumbnail by matching an item id and a bar id against fixed strings and
' assembling an entry name from the result. Two setup routines fill image lists in numbered loops,
' wrap them in EmulatorSite and EmulatorLayout pickers, and route the pickers' ValueChanged and
' Build events back to handlers here. Those handlers write into bfq only when both bfj and bfq are
' set, and they match senders by identity against the emulatorSites and emulatorLayouts slots, so
' the setup routines must run first. A last pair of methods refills a combo box from bfj's picture
' sets and reacts to its selection.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Rendering
Imports System.IO
Imports System.Runtime.CompilerServices
Imports RedDeadRedemptionSaveEditor.Emulator.PartitionConverter
Partial Public NotInheritable Class ProjectDictionary
    Inherits UserControl

    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Returns a thumbnail for itemId from imagePack, or PcitureServiceSelectionSite.lastCaption
    ''' when imagePack is Nothing, itemId matches no branch, or the assembled entry name is not in
    ''' the pack. Each PageProvider call compares itemId with a fixed string, and a result of zero
    ''' selects the branch. Throughout the file, Boolean arguments are written as a looked-up
    ''' integer compared with zero.
    ''' </summary>
    Private Function ProcessProject(imagePack As BuilderSettings.DockingPaneEditor, itemId As String, barId As String, extension As String) As Image
        Dim thumbSize As Size
        If imagePack IsNot Nothing Then
            ' The first two itemId cases build the same entry name: a prefix, the caller's
            ' extension and a suffix. They differ only in the second argument passed to the
            ' thumbnail call.
            If PageProvider.ProcessProject(itemId, AspectResolver.ProcessProject(87054), TemplateProvider.ProcessProject(105088) <> 0) = 0 Then
                ' Existence is tested before clo fetches the entry, so a missing entry falls
                ' through to the fallback return instead of reaching clo.
                If imagePack.ProcessProject(NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(98748)), extension, AspectResolver.ProcessProject(57996))) Then
                    Dim entry As BuilderSettings.SymbolConverter = imagePack.clo(NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(98748)), extension, AspectResolver.ProcessProject(57996)))
                    ' thumbSize is a local that is not assigned anywhere else in this method, and
                    ' this call is made before every thumbnail request. Keep it directly ahead of
                    ' the entry's ProcessProject call.
                    ConfigListSelectionSite.ProcessProject(thumbSize)
                    Return entry.ProcessProject(thumbSize, TemplateProvider.ProcessProject(105092))
                End If
            ElseIf PageProvider.ProcessProject(itemId, AspectResolver.ProcessProject(97523), TemplateProvider.ProcessProject(105096) <> 0) = 0 Then
                If imagePack.ProcessProject(NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(98748)), extension, AspectResolver.ProcessProject(57996))) Then
                    Dim entry As BuilderSettings.SymbolConverter = imagePack.clo(NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(98748)), extension, AspectResolver.ProcessProject(57996)))
                    ConfigListSelectionSite.ProcessProject(thumbSize)
                    Return entry.ProcessProject(thumbSize, TemplateProvider.ProcessProject(105100))
                End If
            Else
                ' For the remaining item ids, path starts empty and art starts at a base constant.
                ' A matched itemId branch sets path, and barId then chooses art. If itemId matches
                ' no branch, path stays empty and the check further down rejects it.
                Dim path As String = ""
                Dim art As Integer = TemplateProvider.ProcessProject(105104)
                If PageProvider.ProcessProject(itemId, AspectResolver.ProcessProject(98773), TemplateProvider.ProcessProject(105108) <> 0) = 0 Then
                    path = AspectResolver.ProcessProject(97618)
                    ' DomainLoader tests barId against one fixed string at a time. Because the
                    ' tests form an ElseIf chain, only the first match sets art, and an unmatched
                    ' barId keeps the base value.
                    If DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98794)) Then
                        art = TemplateProvider.ProcessProject(105112)
                    ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98811)) Then
                        art = TemplateProvider.ProcessProject(105116)
                    End If
                ElseIf PageProvider.ProcessProject(itemId, AspectResolver.ProcessProject(87072), TemplateProvider.ProcessProject(105120) <> 0) = 0 Then
                    ' In this case the entry's folder part is itemId itself rather than a fixed
                    ' string.
                    path = itemId
                    If DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98826)) Then
                        art = TemplateProvider.ProcessProject(105124)
                    ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98839)) Then
                        art = TemplateProvider.ProcessProject(105128)
                    ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98850)) Then
                        art = TemplateProvider.ProcessProject(105132)
                    ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98863)) Then
                        art = TemplateProvider.ProcessProject(105136)
                    ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98876)) Then
                        art = TemplateProvider.ProcessProject(105140)
                    ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98887)) Then
                        art = TemplateProvider.ProcessProject(105144)
                    ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98908)) Then
                        art = TemplateProvider.ProcessProject(105148)
                    End If
                    ' This test stands apart from the chain above, so its offset is added to
                    ' whichever art the chain chose. For example, if the chain set art to A and
                    ' this test passes, art becomes A plus the looked-up offset.
                    If DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98923)) Then
                        art += TemplateProvider.ProcessProject(105152)
                    End If
                ElseIf PageProvider.ProcessProject(itemId, AspectResolver.ProcessProject(87104), TemplateProvider.ProcessProject(105156) <> 0) <> 0 Then
                    If PageProvider.ProcessProject(itemId, AspectResolver.ProcessProject(87119), TemplateProvider.ProcessProject(105160) <> 0) <> 0 Then
                        If PageProvider.ProcessProject(itemId, AspectResolver.ProcessProject(87128), TemplateProvider.ProcessProject(105164) <> 0) = 0 Then
                            path = AspectResolver.ProcessProject(98940)
                            If DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98957)) Then
                                art = TemplateProvider.ProcessProject(105168)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98972)) Then
                                art = TemplateProvider.ProcessProject(105172)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(98991)) Then
                                art = TemplateProvider.ProcessProject(105176)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99002)) Then
                                art = TemplateProvider.ProcessProject(105180)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99015)) Then
                                art = TemplateProvider.ProcessProject(105184)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99034)) Then
                                art = TemplateProvider.ProcessProject(105188)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99047)) Then
                                art = TemplateProvider.ProcessProject(105192)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99056)) Then
                                art = TemplateProvider.ProcessProject(105196)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99071)) Then
                                art = TemplateProvider.ProcessProject(105200)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99084)) Then
                                art = TemplateProvider.ProcessProject(105204)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99103)) Then
                                art = TemplateProvider.ProcessProject(105208)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99122)) Then
                                art = TemplateProvider.ProcessProject(105212)
                            End If
                        ElseIf PageProvider.ProcessProject(itemId, AspectResolver.ProcessProject(87143), TemplateProvider.ProcessProject(105216) <> 0) = 0 Then
                            path = AspectResolver.ProcessProject(99139)
                            If DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99156)) Then
                                art = TemplateProvider.ProcessProject(105220)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99179)) Then
                                art = TemplateProvider.ProcessProject(105224)
                            ElseIf DomainLoader.ProcessProject(barId, AspectResolver.ProcessProject(99188)) Then
                                art = TemplateProvider.ProcessProject(105228)
                            End If
                        End If
                    End If
                End If
                ' The name is built only when the TemplateManager check on path fails (path starts
                ' as the empty string and is set only by a matched branch) and art is above a
                ' looked-up threshold.
                If Not TemplateManager.ProcessProject(path) AndAlso art > TemplateProvider.ProcessProject(105232) Then
                    ' The entry name is assembled from six pieces: path, a separator, art as text,
                    ' the same separator again, the caller's extension and the suffix used in the
                    ' first two cases. The slot indices are looked up, and PathType.ProcessProject
                    ' joins the pieces.
                    Dim values As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(105236))
                    values(TemplateProvider.ProcessProject(105240)) = path
                    values(TemplateProvider.ProcessProject(105244)) = AspectResolver.ProcessProject(3868)
                    values(TemplateProvider.ProcessProject(105248)) = SymbolResolver.ProcessProject(art)
                    values(TemplateProvider.ProcessProject(105252)) = AspectResolver.ProcessProject(3868)
                    values(TemplateProvider.ProcessProject(105256)) = extension
                    values(TemplateProvider.ProcessProject(105260)) = AspectResolver.ProcessProject(57996)
                    Dim fileName As String = PathType.ProcessProject(values)
                    ' The same existence-then-fetch pattern as the first cases applies, so an
                    ' absent entry reaches the fallback below.
                    If imagePack.ProcessProject(fileName) Then
                        Dim entry As BuilderSettings.SymbolConverter = imagePack.clo(fileName)
                        ConfigListSelectionSite.ProcessProject(thumbSize)
                        Return entry.ProcessProject(thumbSize, TemplateProvider.ProcessProject(105264))
                    End If
                End If
            End If
        End If
        ' Shared fallback for every path that does not return a thumbnail.
        Return PcitureServiceSelectionSite.lastCaption
    End Function
    ''' <summary>
    ''' Fills three image lists from a single pack and builds the EmulatorSite picker from the
    ''' character list. The first loop produces helmet and forsaken thumbnails for the same k, and
    ''' the second loop produces character thumbnails over its own bounds.
    ''' </summary>
    Private Sub DeployPackage()
        Dim LIHelmetImages As List(Of Image) = MenuCollectionRegistryOptions.ProcessProject()
        Dim LIForsakensImages As List(Of Image) = MenuCollectionRegistryOptions.ProcessProject()
        Dim CharacterImages As List(Of Image) = MenuCollectionRegistryOptions.ProcessProject()
        ' The pack is opened once and reused for every entry fetched in both loops below.
        Dim SocialClub As BuilderSettings.DockingPaneEditor = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(99201)))
        Dim thumbSize As Size
        ' The bounds and step come from constants. k is turned into text by SymbolResolver and
        ' placed between a prefix and a suffix to form each entry name. These fetches call clo
        ' directly, without the existence test the lookup method uses.
        For k As Integer = TemplateProvider.ProcessProject(105268) To TemplateProvider.ProcessProject(105284) Step TemplateProvider.ProcessProject(105280)
            Dim helmetEntry As BuilderSettings.SymbolConverter = SocialClub.clo(NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(99250)), SymbolResolver.ProcessProject(k), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613))))
            ConfigListSelectionSite.ProcessProject(thumbSize)
            ConditionFactory.ProcessProject(LIHelmetImages, helmetEntry.ProcessProject(thumbSize, TemplateProvider.ProcessProject(105272)))
            Dim forsakenEntry As BuilderSettings.SymbolConverter = SocialClub.clo(NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(99291)), SymbolResolver.ProcessProject(k), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613))))
            ConfigListSelectionSite.ProcessProject(thumbSize)
            ConditionFactory.ProcessProject(LIForsakensImages, forsakenEntry.ProcessProject(thumbSize, TemplateProvider.ProcessProject(105276)))
            ServerToken.cis()
        Next
        For k As Integer = TemplateProvider.ProcessProject(105288) To TemplateProvider.ProcessProject(105300) Step TemplateProvider.ProcessProject(105296)
            Dim characterEntry As BuilderSettings.SymbolConverter = SocialClub.clo(NodeTable.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(99332)), SymbolResolver.ProcessProject(k), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613))))
            ConfigListSelectionSite.ProcessProject(thumbSize)
            ConditionFactory.ProcessProject(CharacterImages, characterEntry.ProcessProject(thumbSize, TemplateProvider.ProcessProject(105292)))
            ServerToken.cis()
        Next
        ' Only the character list becomes picker content, here converted by
        ' ImageFactoryRegistryOptions. The helmet and forsaken lists go only to PartitionDesigner
        ' below.
        emulatorSites(TemplateProvider.ProcessProject(105304)) = New EmulatorSite(ImageFactoryRegistryOptions.ProcessProject(CharacterImages), TemplateProvider.cfz(105308), ServerToken.DeployPackage(AspectResolver.ProcessProject(99365)), TemplateProvider.ProcessProject(105312) <> 0)
        ' The picker's ValueChanged event is routed to the EmulatorSite handler. That handler
        ' reacts only when the sender is the instance stored in this same slot, so this assignment
        ' must precede any value change.
        AddHandler emulatorSites(TemplateProvider.ProcessProject(105316)).ValueChanged, New EmulatorSite.ActionTree(AddressOf ProcessProject)
        ToolbarCollection.ProcessProject(LineSiteRegistryOptions.ProcessProject(emulatorSites(TemplateProvider.ProcessProject(105320))), New EventHandler(AddressOf SplitMenuItem))
        ' Each list is passed to PartitionDesigner after its images have been handed to the picker
        ' or to the lists above.
        PartitionDesigner.ProcessProject(LIHelmetImages)
        PartitionDesigner.ProcessProject(LIForsakensImages)
        PartitionDesigner.ProcessProject(CharacterImages)
        ' The new site is then passed, in this order, to calls involving a container reached
        ' through this control, so it has to be fully built and wired before these calls run.
        DomainOptions.ProcessProject(emulatorSites(TemplateProvider.ProcessProject(105324)), CObj(FormToken.ProcessProject(TreeNodeSerializerSelectionSite.ProcessProject(Me))))
        GroupInfo.ProcessProject(emulatorSites(TemplateProvider.ProcessProject(105328)), FormToken.ProcessProject(TreeNodeSerializerSelectionSite.ProcessProject(Me)))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(ToolbarManagerSelectionSite.ProcessProject(Me)), emulatorSites(TemplateProvider.ProcessProject(105332)))
        ServerInfo.ProcessProject(emulatorSites(TemplateProvider.ProcessProject(105336)))
    End Sub
    ''' <summary>
    ''' Builds two EmulatorLayout pickers, gears and trails, from a second pack. Entries are found
    ''' in two steps: clp selects a sub-group by fixed name, and clo then picks the entry named from
    ''' k's text and a suffix joined by AddinInfo.
    ''' </summary>
    Private Sub CloneTreeNode()
        Dim GearsImages As List(Of Image) = MenuCollectionRegistryOptions.ProcessProject()
        Dim TrailsImages As List(Of Image) = MenuCollectionRegistryOptions.ProcessProject()
        Dim FormalSocialClub As BuilderSettings.DockingPaneEditor = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(76680)))
        Dim thumbSize As Size
        For k As Integer = TemplateProvider.ProcessProject(105340) To TemplateProvider.ProcessProject(105356) Step TemplateProvider.ProcessProject(105352)
            ' The gear and trail entries for the same k come from different sub-groups of the same
            ' pack. Each iteration therefore adds one image to each list, and the two lists stay
            ' the same length.
            Dim gearEntry As BuilderSettings.SymbolConverter = FormalSocialClub.clp(ServerToken.DeployPackage(AspectResolver.ProcessProject(99406))).clo(AddinInfo.ProcessProject(SymbolResolver.ProcessProject(k), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613))))
            ConfigListSelectionSite.ProcessProject(thumbSize)
            ConditionFactory.ProcessProject(GearsImages, gearEntry.ProcessProject(thumbSize, TemplateProvider.ProcessProject(105344)))
            Dim trailEntry As BuilderSettings.SymbolConverter = FormalSocialClub.clp(ServerToken.DeployPackage(AspectResolver.ProcessProject(99439))).clo(AddinInfo.ProcessProject(SymbolResolver.ProcessProject(k), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613))))
            ConfigListSelectionSite.ProcessProject(thumbSize)
            ConditionFactory.ProcessProject(TrailsImages, trailEntry.ProcessProject(thumbSize, TemplateProvider.ProcessProject(105348)))
            ServerToken.cis()
        Next
        ' Both layouts take the same constructor shape. Their slots are looked up, and the
        ' EmulatorLayout handler later tells them apart only by these slot identities.
        emulatorLayouts(TemplateProvider.ProcessProject(105360)) = New EmulatorLayout(ImageFactoryRegistryOptions.ProcessProject(GearsImages), TemplateProvider.ProcessProject(105364), TemplateProvider.ProcessProject(105368) <> 0, ServerToken.DeployPackage(AspectResolver.ProcessProject(99472)), TemplateProvider.ProcessProject(105372) <> 0)
        emulatorLayouts(TemplateProvider.ProcessProject(105376)) = New EmulatorLayout(ImageFactoryRegistryOptions.ProcessProject(TrailsImages), TemplateProvider.ProcessProject(105380), TemplateProvider.ProcessProject(105384) <> 0, ServerToken.DeployPackage(AspectResolver.ProcessProject(99505)), TemplateProvider.ProcessProject(105388) <> 0)
        ' Both Build events go to one handler, which decides by sender identity which bfq.ccc
        ' element to update.
        AddHandler emulatorLayouts(TemplateProvider.ProcessProject(105392)).Build, New EmulatorLayout.StreamOptions(AddressOf ProcessProject)
        AddHandler emulatorLayouts(TemplateProvider.ProcessProject(105396)).Build, New EmulatorLayout.StreamOptions(AddressOf ProcessProject)
        PartitionDesigner.ProcessProject(GearsImages)
        PartitionDesigner.ProcessProject(TrailsImages)
        ' Each layout is attached to its own target: one to the control from
        ' ConfigCollectionSelectionSite and the other to the control from
        ' IconOptionsSelectionSite. The two calls in each of these pairs must stay matched to the
        ' same layout slots.
        DomainOptions.ProcessProject(emulatorLayouts(TemplateProvider.ProcessProject(105400)), CObj(FormToken.ProcessProject(ConfigCollectionSelectionSite.ProcessProject(Me))))
        DomainOptions.ProcessProject(emulatorLayouts(TemplateProvider.ProcessProject(105404)), CObj(FormToken.ProcessProject(IconOptionsSelectionSite.ProcessProject(Me))))
        GroupInfo.ProcessProject(emulatorLayouts(TemplateProvider.ProcessProject(105408)), FormToken.ProcessProject(ConfigCollectionSelectionSite.ProcessProject(Me)))
        GroupInfo.ProcessProject(emulatorLayouts(TemplateProvider.ProcessProject(105412)), FormToken.ProcessProject(IconOptionsSelectionSite.ProcessProject(Me)))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(ToolbarManagerSelectionSite.ProcessProject(Me)), emulatorLayouts(TemplateProvider.ProcessProject(105416)))
        QueueList.ProcessProject(TreeNodeSettings.DeployPackage(ToolbarManagerSelectionSite.ProcessProject(Me)), emulatorLayouts(TemplateProvider.ProcessProject(105420)))
        ServerInfo.ProcessProject(emulatorLayouts(TemplateProvider.ProcessProject(105424)))
        ServerInfo.ProcessProject(emulatorLayouts(TemplateProvider.ProcessProject(105428)))
    End Sub
    ''' <summary>
    ''' Produces the indicator image for a value. When value is at or below a looked-up bound,
    ''' treeCharm is returned unchanged. Otherwise value is scaled to a Single and capped, and the
    ''' result sizes a drawing made from scopeResolver, which is combined with treeCharm at fixed
    ''' offsets.
    ''' </summary>
    Private Function ProcessProject(value As Double) As Image
        If value <= TemplateProvider.cga(105432) Then Return treeCharm
        Dim num As Single = CSng(value * TemplateProvider.cga(105440))
        ' When the scaled value exceeds the limit from one constant, it is replaced by the value
        ' of another constant. As a result, any value scaled past the limit gives the same
        ' drawing.
        If num > TemplateProvider.cfz(105448) Then num = TemplateProvider.cfz(105452)
        ' The capped Single is converted to Integer through StubTable before it reaches PrintForm.
        ' Fractional parts therefore do not reach the drawing call directly.
        Return ServerToken.ProcessProject(treeCharm, ServerToken.PrintForm(scopeResolver, TemplateProvider.ProcessProject(105456), TemplateProvider.ProcessProject(105460), CInt(StubTable.ProcessProject(num)), DirectoryTypeRegistryOptions.ProcessProject(scopeResolver)), TemplateProvider.cfz(105464), TemplateProvider.cfz(105468))
    End Function
    ''' <summary>
    ''' Builds the display text for a value from three bands. A value at or below the first bound
    ''' keeps the default label, a value above it but at or below the second bound gets the second
    ''' label, and a value above both gets the third. The label, a separator, value as text from
    ''' DatabaseSet and a closing string are joined.
    ''' </summary>
    Private Function ckx(value As Double) As String
        Dim buttonName As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(99538))
        If value > TemplateProvider.cga(105472) Then
            If value <= TemplateProvider.cga(105480) Then
                buttonName = ServerToken.DeployPackage(AspectResolver.ProcessProject(99547))
            Else
                buttonName = ServerToken.DeployPackage(AspectResolver.ProcessProject(99572))
            End If
        End If
        Return PluginAttribute.ProcessProject(buttonName, AspectResolver.ProcessProject(99589), DatabaseSet.ProcessProject(value), AspectResolver.ProcessProject(99598))
    End Function
    ''' <summary>
    ''' Shows value on one target control: the caption through ViewDesigner receives ckx's text, and
    ''' EditorInfo receives the image from the Double overload of ProcessProject. The three methods
    ''' that follow repeat this pattern for other targets.
    ''' </summary>
    Private Sub cky(value As Double)
        ViewDesigner.ProcessProject(ViewAttribute.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), PluginCollectionSelectionSite.ProcessProject(Me)), ckx(value))
        EditorInfo.ProcessProject(PluginCollectionSelectionSite.ProcessProject(Me), ProcessProject(value))
    End Sub
    ''' <summary>
    ''' The same update as cky, aimed at the control from IconTreeSelectionSite.
    ''' </summary>
    Private Sub DeployPackage(value As Double)
        ViewDesigner.ProcessProject(ViewAttribute.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), IconTreeSelectionSite.ProcessProject(Me)), ckx(value))
        EditorInfo.ProcessProject(IconTreeSelectionSite.ProcessProject(Me), ProcessProject(value))
    End Sub
    ''' <summary>
    ''' The same update, aimed at the control from DirectoryStackSelectionSite.
    ''' </summary>
    Private Sub CloneTreeNode(value As Double)
        ViewDesigner.ProcessProject(ViewAttribute.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), DirectoryStackSelectionSite.ProcessProject(Me)), ckx(value))
        EditorInfo.ProcessProject(DirectoryStackSelectionSite.ProcessProject(Me), ProcessProject(value))
    End Sub
    ''' <summary>
    ''' The same update, aimed at the control from ActivatorConverterSelectionSite.
    ''' </summary>
    Private Sub ReduceImage(value As Double)
        ViewDesigner.ProcessProject(ViewAttribute.ProcessProject(AddinEventArgsSelectionSite.ProcessProject(Me), ActivatorConverterSelectionSite.ProcessProject(Me)), ckx(value))
        EditorInfo.ProcessProject(ActivatorConverterSelectionSite.ProcessProject(Me), ProcessProject(value))
    End Sub
    ''' <summary>
    ''' Reads the text of the character site's associated control into ofps. When
    ''' DeploymentTypeSelectionSite reports success, the value is stored in bfq.cbx and the method
    ''' returns. Otherwise a message box is shown, and bfq is left as it was. Nothing happens unless
    ''' bfj and bfq are both set.
    ''' </summary>
    Private Sub ReduceImage()
        If bfj IsNot Nothing AndAlso bfq IsNot Nothing Then
            ' ofps is seeded with a constant before it is passed to the reading call.
            Dim ofps As Single = TemplateProvider.cfz(105488)
            If DeploymentTypeSelectionSite.ProcessProject(DriveTreeSelectionSite.ProcessProject(TreeNodeConverterRegistryOptions.ProcessProject(emulatorSites(TemplateProvider.ProcessProject(105492)))), ofps) Then
                bfq.cbx = ofps
                Return
            End If
            Dim result As DialogResult = GroupProvider.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(99605)), ServerToken.DeployPackage(AspectResolver.ProcessProject(99694)), CType(TemplateProvider.ProcessProject(105496), MessageBoxButtons), CType(TemplateProvider.ProcessProject(105500), MessageBoxIcon))
        End If
    End Sub
    ''' <summary>
    ''' Handles ValueChanged from an EmulatorSite. It acts only when the sender is the same instance
    ''' stored in the looked-up slot, so another site with equal content is ignored.
    ''' </summary>
    Private Sub ProcessProject(sender As EmulatorSite)
        If bfj IsNot Nothing AndAlso bfq IsNot Nothing AndAlso sender IsNot Nothing Then
            If sender Is emulatorSites(TemplateProvider.ProcessProject(105504)) Then
                ' bfq.cbx is written before it is passed back to sender.DeployPackage. The echo
                ' therefore carries the value just taken from the sender, and bfq.dataList is
                ' refreshed from sender.ckh() in between.
                bfq.cbx = sender.ProcessProject
                bfq.dataList = sender.ckh()
                sender.DeployPackage(bfq.cbx)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles Build from either layout. The sender's identity picks which indexed element of
    ''' bfq.ccc receives the layout's value as an Integer through lastCaption. A sender that matches
    ''' neither slot changes nothing.
    ''' </summary>
    Private Sub ProcessProject(sender As EmulatorLayout)
        If bfj IsNot Nothing AndAlso bfq IsNot Nothing AndAlso sender IsNot Nothing Then
            If sender Is emulatorLayouts(TemplateProvider.ProcessProject(105508)) Then
                PathEditorSelectionSite.ProcessProject(bfq.ccc, TemplateProvider.ProcessProject(105512)).lastCaption = CInt(StubTable.ProcessProject(sender.ProcessProject))
            ElseIf sender Is emulatorLayouts(TemplateProvider.ProcessProject(105516)) Then
                PathEditorSelectionSite.ProcessProject(bfq.ccc, TemplateProvider.ProcessProject(105520)).lastCaption = CInt(StubTable.ProcessProject(sender.ProcessProject))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the combo from StoreStreamSelectionSite. The first two calls act on the combo and
    ''' its item collection before any item is added. Each non-null picture set whose DeployPackage
    ''' flag is true becomes one ComboItem.
    ''' </summary>
    Private Sub SearchPage()
        ServerToken.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me))
        ControlSite.ProcessProject(ImageToken.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me)))
        If bfj IsNot Nothing Then
            ' showWarning starts from a constant and is set again whenever the per-set
            ' ProcessProject check returns False. Any single failing set is enough to trigger the
            ' message after the loop.
            Dim showWarning As Boolean = TemplateProvider.ProcessProject(105524) <> 0
            For Each pictureSet As PcitureSet In bfj.ProcessProject.ProcessProject.bte
                If pictureSet IsNot Nothing AndAlso pictureSet.DeployPackage Then
                    If Not ProcessProject(pictureSet, TemplateProvider.ProcessProject(105528) <> 0) Then showWarning = TemplateProvider.ProcessProject(105532) <> 0
                    Dim cntItem As ComboItem = PluginSerializer.ProcessProject()
                    ' A set whose firstGenerator is zero gets a shared placeholder: the object
                    ' from EmulatorFactorySelectionSite, the first preview image slot and fixed
                    ' text. Other sets attach themselves, their coz() text and a status image.
                    If pictureSet.firstGenerator = 0 Then
                        DirectoryContextRegistryOptions.ProcessProject(cntItem, EmulatorFactorySelectionSite.lastCaption)
                        AspectTypeSelectionSite.ProcessProject(cntItem, _previewServices(TemplateProvider.ProcessProject(105536)))
                        SymbolProvider.ProcessProject(cntItem, ServerToken.DeployPackage(AspectResolver.ProcessProject(99783)))
                    Else
                        DirectoryContextRegistryOptions.ProcessProject(cntItem, pictureSet)
                        SymbolProvider.ProcessProject(cntItem, pictureSet.coz())
                        ' The status image is chosen in order. One slot is used when the set's own
                        ' check passes. Another is used when ViewScope reports zero for the
                        ' combo's items, which is tested before this item is added. A third is
                        ' used in all other cases.
                        If pictureSet.ProcessProject() Then
                            AspectTypeSelectionSite.ProcessProject(cntItem, _previewServices(TemplateProvider.ProcessProject(105540)))
                        ElseIf ViewScope.ProcessProject(ImageToken.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me))) = 0 Then
                            AspectTypeSelectionSite.ProcessProject(cntItem, _previewServices(TemplateProvider.ProcessProject(105544)))
                        Else
                            AspectTypeSelectionSite.ProcessProject(cntItem, _previewServices(TemplateProvider.ProcessProject(105548)))
                        End If
                    End If
                    Dim z As Integer = MethodScope.ProcessProject(ImageToken.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me)), cntItem)
                End If
                ServerToken.cis()
            Next
            ' After the loop, this call is skipped unless the item figure exceeds a looked-up
            ' count. If the figure is above MaxMenu, MenuItemInvoker receives a value derived from
            ' MaxMenu; otherwise it receives one derived from a constant.
            If ViewScope.ProcessProject(ImageToken.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me))) > TemplateProvider.ProcessProject(105552) Then
                If ViewScope.ProcessProject(ImageToken.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me))) > MaxMenu Then
                    MenuItemInvoker.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me), SymbolQueue.ProcessProject(ControlContext.ProcessProject(ImageToken.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me)), MaxMenu)))
                Else
                    MenuItemInvoker.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me), SymbolQueue.ProcessProject(ControlContext.ProcessProject(ImageToken.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me)), TemplateProvider.ProcessProject(105556))))
                End If
            End If
            If showWarning Then
                ' The warning text is joined from seven pieces that alternate between looked-up
                ' phrases and fixed separators. It is shown once, however many sets failed.
                Dim values As String() = ResourceInfoSelectionSite.ProcessProject(TemplateProvider.ProcessProject(105560))
                values(TemplateProvider.ProcessProject(105564)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(99816))
                values(TemplateProvider.ProcessProject(105568)) = AspectResolver.ProcessProject(2522)
                values(TemplateProvider.ProcessProject(105572)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(100018))
                values(TemplateProvider.ProcessProject(105576)) = AspectResolver.ProcessProject(1967)
                values(TemplateProvider.ProcessProject(105580)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(100123))
                values(TemplateProvider.ProcessProject(105584)) = AspectResolver.ProcessProject(2522)
                values(TemplateProvider.ProcessProject(105588)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(100148))
                Dim r As DialogResult = GroupProvider.ProcessProject(PathType.ProcessProject(values), ServerToken.DeployPackage(AspectResolver.ProcessProject(100374)), CType(TemplateProvider.ProcessProject(105592), MessageBoxButtons), CType(TemplateProvider.ProcessProject(105596), MessageBoxIcon))
            End If
        End If
    End Sub
    ''' <summary>
    ''' On a new selection, the combo's LineType value becomes MaxMenu and also picks, through
    ''' ProjectDictionarySelectionSite, the picture set passed to ProcessProject. SearchPage later
    ''' compares item counts against this new MaxMenu.
    ''' </summary>
    Private Sub ProcessProject(sender As Object, e As EventArgs) Handles ComboBox_Mount.SelectedIndexChanged
        If bfj IsNot Nothing Then
            ' The ResourceCollection calls bracket the work, one flag before and the other after.
            ' Keep any new combo updates between them.
            ResourceCollection.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105600) <> 0)
            MaxMenu = LineType.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me))
            ProcessProject(ProjectDictionarySelectionSite.ProcessProject(bfj.ProcessProject.ProcessProject.bte, LineType.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me))))
            ResourceCollection.ProcessProject(StoreStreamSelectionSite.ProcessProject(Me), TemplateProvider.ProcessProject(105604) <> 0)
        End If
    End Sub

End Class
