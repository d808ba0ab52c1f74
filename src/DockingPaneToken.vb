' Hosts six child editors in tabs and passes lifecycle calls on to them. The constructor gives
' every child the same RegistryQueue and puts each one in its own tab panel, docked to fill it.
' DeployPackage and CloneTreeNode pass a matching step to every child in a fixed order.
' CloneTreeNode also removes the children from their panels and disposes this control, so it must
' be the last call made on an instance.
Imports DevComponents.DotNetBar

Public NotInheritable Class DockingPaneToken

    Private registry As RegistryQueue
    Private generalEditor As MenuEditor
    Private clothingTable As OutlineTable
    Private satchelInfo As WindowInfo
    Private cheatsInfo As WindowInfo
    Private weaponsInfo As WindowInfo
    Private gameInfo As WindowInfo

    Public Sub New(queue As RegistryQueue)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.generalEditor = New MenuEditor(queue)
        ' The clothing table must exist before satchelInfo, because satchelInfo's constructor
        ' takes it as a second argument.
        Me.clothingTable = New OutlineTable(queue)
        Me.satchelInfo = New WindowInfo(queue, Me.clothingTable)
        Me.cheatsInfo = New WindowInfo(queue)
        Me.weaponsInfo = New WindowInfo(queue)
        Me.gameInfo = New WindowInfo(queue)

        ' Each child goes into exactly one tab panel, so adding a tab means adding a field, a
        ' panel and a line in every method below.
        Me.SuperTabControlPanel_General.Controls.Add(Me.generalEditor)
        Me.SuperTabControlPanel_Crafted.Controls.Add(Me.clothingTable)
        Me.SuperTabControlPanel_Satchel.Controls.Add(Me.satchelInfo)
        Me.SuperTabControlPanel_Cheats.Controls.Add(Me.cheatsInfo)
        Me.SuperTabControlPanel_Weapons.Controls.Add(Me.weaponsInfo)
        Me.SuperTabControlPanel_Game.Controls.Add(Me.gameInfo)

        Me.generalEditor.Dock = DockStyle.Fill
        Me.clothingTable.Dock = DockStyle.Fill
        Me.satchelInfo.Dock = DockStyle.Fill
        Me.cheatsInfo.Dock = DockStyle.Fill
        Me.weaponsInfo.Dock = DockStyle.Fill
        Me.gameInfo.Dock = DockStyle.Fill

        Me.registry = queue
    End Sub

    Public ReadOnly Property ProcessProject As OutlineTable
        Get
            Return Me.clothingTable
        End Get
    End Property

    ''' <summary>
    ''' Forwards to the clothing table's cgt, returning whatever dictionary it builds.
    ''' </summary>
    Public Function cgw() As Dictionary(Of UInteger, String)
        Return ProcessProject.cgt()
    End Function

    Public Sub DeployPackage()
        ' Each child call sits in its own Try, so an exception in one child is discarded and the
        ' remaining children still get called.
        Try
            Me.gameInfo.CloneTreeNode()
        Catch ex As Exception
        End Try
        Try
            Me.weaponsInfo.CloneTreeNode()
        Catch ex As Exception
        End Try
        Try
            Me.cheatsInfo.CloneTreeNode()
        Catch ex As Exception
        End Try
        Try
            Me.satchelInfo.CloneTreeNode()
        Catch ex As Exception
        End Try
        Try
            Me.clothingTable.CloneTreeNode()
        Catch ex As Exception
        End Try
        Try
            Me.generalEditor.DeployPackage()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub CloneTreeNode()
        ' The panels are emptied first, so the children are no longer hosted when their own
        ' teardown methods run.
        Me.SuperTabControlPanel_General.Controls.Clear()
        Me.SuperTabControlPanel_Crafted.Controls.Clear()
        Me.SuperTabControlPanel_Satchel.Controls.Clear()
        Me.SuperTabControlPanel_Cheats.Controls.Clear()
        Me.SuperTabControlPanel_Weapons.Controls.Clear()
        Me.SuperTabControlPanel_Game.Controls.Clear()

        Try
            Me.gameInfo.DeployPackage()
        Catch ex As Exception
        End Try
        Try
            Me.weaponsInfo.DeployPackage()
        Catch ex As Exception
        End Try
        Try
            Me.cheatsInfo.DeployPackage()
        Catch ex As Exception
        End Try
        Try
            Me.satchelInfo.DeployPackage()
        Catch ex As Exception
        End Try
        Try
            ' The clothing table gets SearchPage here instead of DeployPackage.
            Me.clothingTable.SearchPage()
        Catch ex As Exception
        End Try
        Try
            Me.generalEditor.CloneTreeNode()
        Catch ex As Exception
        End Try

        ' Disposing ends this control's life, so callers must not use it after CloneTreeNode
        ' returns.
        Me.Dispose()

    End Sub

End Class
