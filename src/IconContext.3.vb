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
    ''' A tile was selected: its picture, name and progress go to the edit panel.
    ''' </summary>
    Private Sub ProcessProject(ByVal item As PaneLoader)
        SubPaneLoader = item
        Label_Item.Text = item.ItemName
        PictureBox_Item.BackgroundImage = item.ItemImage
        PictureBox_Progress.Width = item.ProgressWidth * PictureBox_ProgressBack.Width \ 194
    End Sub

End Class
