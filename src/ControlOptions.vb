' A user control that shows one generator as a card whose picture can be toggled on and off. The
' constructor reads the caption, icon and initial flag from the emulator's Generator and builds a
' default and a shaded background from the theme. It then shows either the icon over the default
' background or the shaded background alone, depending on that flag. A double-click anywhere on
' the control flips the flag, swaps the images and may report the new state back to the Generator.
' GetNode lazily wraps the control in a tree node, and ClearControl detaches and disposes it, so
' it must be the last call made.
Imports DevComponents.DotNetBar

Public NotInheritable Class ControlOptions

    Private emu As Emulator = Nothing
    ''' <summary>
    ''' Raw generator name passed back to the Generator on toggle, kept apart from the display
    ''' caption in generatorName.
    ''' </summary>
    Private saveGeneratorName As String = Nothing
    Private idx As UInteger = 0
    Private generatorName As String = Nothing
    Private generatorImageIcon As Image = Nothing
    Private generatorHasImage As Boolean = False
    Private shadedImage As Image = Nothing
    Private defaultImage As Image = Nothing
    Private treeNode As DevComponents.AdvTree.Node = Nothing
    Private bigImage As Boolean = False

    Sub New(ByVal emu As Emulator, ByVal generatorName As String, ByVal generatorIndex As UInteger)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.saveGeneratorName = generatorName
        Me.idx = generatorIndex

        ' With no emulator the control keeps its designer state: no images and no tooltip, and emu
        ' stays Nothing, so double-clicks never reach a Generator.
        If emu IsNot Nothing Then
            Dim theme As ThemeManager.Theme = clsSaveFile.GetTheme(ServerToken.DeployPackage(""))
            Me.generatorName = emu.Generator.GetGeneratorCaption(generatorName, generatorIndex)
            Me.generatorImageIcon = emu.Generator.GetGeneratorImageIcon(generatorName, generatorIndex)
            Me.generatorHasImage = emu.Generator.GetGeneratorHasImage(generatorName, generatorIndex)
            ' Any icon width other than 64 enlarges the control to 128x128 and marks it big; for
            ' example, a 128-wide icon gives HasBigImage True, while a 64-wide one keeps the
            ' designer size.
            If Me.generatorImageIcon.Width <> 64 Then
                Me.Size = New System.Drawing.Size(128, 128)
                Me.bigImage = True
            End If

            ' Without a theme both backgrounds stay Nothing, so the panel shows no background in
            ' either state.
            If theme IsNot Nothing Then
                If Me.generatorImageIcon.Width = 64 Then
                    Me.defaultImage = theme.GetPart(ServerToken.DeployPackage("")).Render(New Size(), 0)
                    ' The shaded image combines the default image with a second theme part
                    ' rendered at the default image's own size.
                    Me.shadedImage = ServerToken.ProcessProject(Me.defaultImage, theme.GetPart(ServerToken.DeployPackage("")).Render(Me.defaultImage.Size, 0), 1.0F, 1.0F)
                Else
                    Me.defaultImage = theme.GetPart(ServerToken.DeployPackage("")).Render(New Size(), 0)
                    Me.shadedImage = ServerToken.ProcessProject(Me.defaultImage, theme.GetPart(ServerToken.DeployPackage("")).Render(Me.defaultImage.Size, 0), 1.0F, 1.0F)
                End If
            End If

            If Me.generatorHasImage Then
                Me.MainPanel.Style.BackgroundImage = Me.defaultImage
                Me.PictureBox_Card.BackgroundImage = Me.generatorImageIcon
            Else
                Me.MainPanel.Style.BackgroundImage = Me.shadedImage
                Me.PictureBox_Card.BackgroundImage = Nothing
            End If

            ' One tooltip object is attached to the control, the panel and the picture, so
            ' hovering over any of them shows the caption.
            Dim sst As New SuperTooltipInfo
            sst.Color = eTooltipColor.Yellow
            sst.BodyText = Me.generatorName
            sst.FooterText = ServerToken.DeployPackage("Msgbox_ClickDoubleToShowDetails")
            SuperTooltip.SetSuperTooltip(Me, sst)
            SuperTooltip.SetSuperTooltip(Me.MainPanel, sst)
            SuperTooltip.SetSuperTooltip(Me.PictureBox_Card, sst)
            Me.emu = emu
        End If
    End Sub

    Public ReadOnly Property HasBigImage As Boolean
        Get
            Return bigImage
        End Get
    End Property

    ''' <summary>
    ''' Repeated calls return the same node; Tag and HostedControl both point back to this control.
    ''' </summary>
    Public Function GetNode() As DevComponents.AdvTree.Node
        If treeNode IsNot Nothing Then
            Return treeNode
        Else
            treeNode = New DevComponents.AdvTree.Node()
            treeNode.Tag = Me
            treeNode.HostedControl = Me
            Return treeNode
        End If
    End Function

    Private Sub PictureBox_Card_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox_Card.DoubleClick
        DoubleClickControl()
    End Sub

    Private Sub MainPanel_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MainPanel.DoubleClick
        DoubleClickControl()
    End Sub

    Private Sub ControlOptions_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DoubleClick
        DoubleClickControl()
    End Sub

    ''' <summary>
    ''' The state sent is the one after the flip; for example, a card showing its icon becomes
    ''' shaded and sends False.
    ''' </summary>
    Private Sub DoubleClickControl()
        If generatorHasImage Then
            generatorHasImage = False
            MainPanel.Style.BackgroundImage = shadedImage
            PictureBox_Card.BackgroundImage = Nothing
        Else
            generatorHasImage = True
            MainPanel.Style.BackgroundImage = defaultImage
            PictureBox_Card.BackgroundImage = generatorImageIcon
        End If
        ServerToken.ReleaseMemory()
        ' Indexes 0 to 2 are never reported, so for them the toggle is only visual.
        If Not String.IsNullOrEmpty(saveGeneratorName) AndAlso idx > 2 AndAlso emu IsNot Nothing Then
            If emu IsNot Nothing Then
                If emu.Generator IsNot Nothing Then
                    emu.Generator.CreateGeneratorSliceStream(saveGeneratorName, idx, generatorHasImage)
                End If
            End If
        End If
    End Sub

    Public Sub ClearControl()
        emu = Nothing
        saveGeneratorName = Nothing
        idx = 0
        generatorName = Nothing
        generatorImageIcon = Nothing
        generatorHasImage = False
        shadedImage = Nothing
        defaultImage = Nothing
        bigImage = False
        PictureBox_Card.BackgroundImage = Nothing
        MainPanel.Style.BackgroundImage = Nothing
        ' If GetNode was never called, treeNode is Nothing, and the resulting exceptions here and
        ' below are swallowed.
        Try
            treeNode.HostedControl = Nothing
        Catch ex As Exception
        End Try
        Try
            treeNode.Remove()
        Catch ex As Exception
        End Try
        treeNode = Nothing
        ' The control is disposed, so no member should be used after this call.
        Me.Dispose()
    End Sub

End Class
