Partial Public Class Outline

    ''' <summary>
    ''' The statistics page of the editor: one menu tile per stat type, the character combo
    ''' (John, Arthur) and the grid. The grid stays disabled until the min/max warning is closed.
    ''' </summary>
    Public Sub New(ByVal registry As RegistryQueue)
        InitializeComponent()
        pendingQueue = registry
        activeEmulator = registry.ProcessProject()
        loadedRows = New List(Of DataGridViewRow)()
        deletedIds = New List(Of UInteger)()
        rowCache = New Dictionary(Of Emulator.TemplateContext.StoreLoader.Owners, Dictionary(Of Emulator.TemplateContext.StoreLoader.Types, List(Of DataGridViewRow)))()
        For Each owner As Emulator.TemplateContext.StoreLoader.Owners In [Enum].GetValues(GetType(Emulator.TemplateContext.StoreLoader.Owners))
            rowCache.Add(owner, New Dictionary(Of Emulator.TemplateContext.StoreLoader.Types, List(Of DataGridViewRow))())
        Next
        Dim items As New List(Of ResourceTree)()
        For Each storeType As Emulator.TemplateContext.StoreLoader.Types In [Enum].GetValues(GetType(Emulator.TemplateContext.StoreLoader.Types))
            Dim item As New ResourceTree(storeType.ToString(), Nothing, CType(Nothing, String), False)
            item.Data = CInt(storeType)
            AddHandler item.NameLabel.Click, AddressOf StoreLabel_Click
            items.Add(item)
        Next
        templateEditorForm = New TemplateEditor(items.ToArray(), False, True, Nothing)
        templateEditorForm.Dock = DockStyle.Fill
        MPanel.Controls.Add(templateEditorForm)
        templateEditorForm.BringToFront()
        items(0).SelectItem(False)
        CharacterComboBox.SelectedIndex = 0
    End Sub

End Class
