Partial Public NotInheritable Class IconContext

    ''' <summary>
    ''' Runs ApplyAll away from the window and raises Completed on the window's thread when done,
    ''' after the SolutionResolver that asked has attached its handler.
    ''' </summary>
    Public NotInheritable Class CompendiumWorker
        Inherits System.ComponentModel.BackgroundWorker
        Public Event Completed As EventHandler
        Protected Overrides Sub OnRunWorkerCompleted(ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
            MyBase.OnRunWorkerCompleted(e)
            RaiseEvent Completed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public ReadOnly Worker As New CompendiumWorker()

    ''' <summary>
    ''' The compendium page of the editor: one loader list per tree tab, read from the open save,
    ''' then the first tab is shown.
    ''' </summary>
    Public Sub New(ByVal registry As RegistryQueue)
        InitializeComponent()
        atl = registry
        atm = New Dictionary(Of String, List(Of PaneLoader))()
        atn = New Dictionary(Of String, SortedDictionary(Of String, DevComponents.AdvTree.Node))()
        ato = New Dictionary(Of String, List(Of DevComponents.AdvTree.Node))()
        AddHandler Worker.DoWork, AddressOf Worker_DoWork
        If atl.Save IsNot Nothing AndAlso atl.Save.Compendium IsNot Nothing Then
            For Each tabName As String In New String() {AspectResolver.ProcessProject(78753), AspectResolver.ProcessProject(78756), AspectResolver.ProcessProject(78759), AspectResolver.ProcessProject(78762), AspectResolver.ProcessProject(78765), AspectResolver.ProcessProject(78768)}
                Dim loaders As New List(Of PaneLoader)()
                For Each entry As CompendiumEntry In atl.Save.Compendium.GetEntries(tabName)
                    loaders.Add(New EntryItem(entry, atl.Save.Compendium.Data).CreatePane())
                Next
                atm(tabName) = loaders
            Next
        End If
        ProcessProject(AspectResolver.ProcessProject(78753))
    End Sub

    ''' <summary>
    ''' Marks (or clears) every compendium entry of the open save; Completed follows.
    ''' </summary>
    Public Sub ApplyAll(ByVal value As Boolean)
        If Not Worker.IsBusy Then Worker.RunWorkerAsync(value)
    End Sub

    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        atl.Save.Compendium.ApplyAll(CBool(e.Argument))
    End Sub

    ''' <summary>
    ''' Set while a selected tile's values are put in the edit panel, so its switches write nothing.
    ''' </summary>
    Private showingItem As Boolean

    ''' <summary>
    ''' A tile was selected (in a tab's tree or in a list panel): its picture, name, progress and
    ''' the switches of its save record go to the edit panel.
    ''' </summary>
    Friend Sub ProcessProject(ByVal item As PaneLoader)
        SubPaneLoader = item
        Label_Item.Text = item.ItemName
        PictureBox_Item.BackgroundImage = item.ItemImage
        PictureBox_Progress.Width = item.ProgressWidth * PictureBox_ProgressBack.Width \ 194
        If item.Context IsNot Nothing Then
            showingItem = True
            Switch_Discovered.Value = item.Context.IsFlagSet
            Switch_Studied.Value = item.Context.SecondaryValue > 0
            SwitchButton_Unlocked.Value = item.Context.PrimaryValue > 0
            showingItem = False
        End If
    End Sub

    ''' <summary>
    ''' The edit panel's switches write the selected tile's save record: discovered is the record's
    ''' flag, studied its second value, unlocked its first value; the tile's progress follows.
    ''' </summary>
    Private Sub Switch_Discovered_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Switch_Discovered.ValueChanged
        If showingItem OrElse SubPaneLoader Is Nothing OrElse SubPaneLoader.Context Is Nothing Then Return
        SubPaneLoader.Context.IsFlagSet = Switch_Discovered.Value
        SubPaneLoader.SetProgress(SubPaneLoader.GetProgress())
    End Sub

    Private Sub Switch_Studied_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Switch_Studied.ValueChanged
        If showingItem OrElse SubPaneLoader Is Nothing OrElse SubPaneLoader.Context Is Nothing Then Return
        SubPaneLoader.Context.SecondaryValue = CByte(If(Switch_Studied.Value, 1, 0))
        SubPaneLoader.SetProgress(SubPaneLoader.GetProgress())
    End Sub

    Private Sub SwitchButton_Unlocked_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SwitchButton_Unlocked.ValueChanged
        If showingItem OrElse SubPaneLoader Is Nothing OrElse SubPaneLoader.Context Is Nothing Then Return
        SubPaneLoader.Context.PrimaryValue = CByte(If(SwitchButton_Unlocked.Value, 1, 0))
        SubPaneLoader.SetProgress(SubPaneLoader.GetProgress())
    End Sub

End Class
