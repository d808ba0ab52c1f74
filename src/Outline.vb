' Shows the stats of the attached emulator's project in a three-column grid (name, stat type,
' value), filtered by an owner chosen in the combo box and a store type chosen by clicking a
' label. LoadStats builds rows from the project's bps dictionary, stores them in rowCache per
' owner and type, and on later calls re-adds the cached rows, optionally re-reading their values.
' The isLoading flag is raised while the grid is filled, so the cell change handler ignores those
' writes. activeOwner and activeType remember the last requested view, so the combo box and switch
' handlers reload the same store type. The switch and the warning box set showStatTypes, which
' controls whether the type column is visible.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DevComponents.DotNetBar

Public Class Outline

    'Rows shown in the grid
    Private loadedRows As List(Of DataGridViewRow)

    'Ids of stats set to delete
    Private deletedIds As List(Of UInteger)

    'Form is loading
    Private isLoading As Boolean

    'Template Editor Form
    Private templateEditorForm As TemplateEditor

    'Row cache per owner and store type
    Private rowCache As Dictionary(Of Emulator.TemplateContext.StoreLoader.Owners, Dictionary(Of Emulator.TemplateContext.StoreLoader.Types, List(Of DataGridViewRow)))

    'Show stat types
    Private showStatTypes As Boolean

    Private activeEmulator As Emulator 'Active Emulator
    ''' <summary>
    ''' Also read by the combo box and switch handlers, and compared by LoadStats after its loops to
    ''' detect that a newer request has taken over.
    ''' </summary>
    Private activeType As Emulator.TemplateContext.StoreLoader.Types 'Active Type
    Private activeOwner As Emulator.TemplateContext.StoreLoader.Owners 'Active Store
    Private pendingQueue As RegistryQueue

    ''' <summary>
    ''' Commits the grid's current edit; EndEdit returns False when the edit cannot be committed,
    ''' and any exception is swallowed.
    ''' </summary>
    Public Sub DeployPackage()
        Try
            Dim ended As Boolean = DataGridView.EndEdit()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Values written while isLoading is True come from LoadStats filling the grid, so they are
    ''' ignored here.
    ''' </summary>
    Private Sub DataGridView_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView.CellValueChanged
        Try
            If Not isLoading Then
                isLoading = True
                isLoading = False
            End If
        Catch ex As Exception
            ' Lowers the flag so that a failure does not leave later cell changes ignored.
            isLoading = False
        End Try
    End Sub

    Private Sub MaxButton_Click(sender As Object, e As EventArgs) Handles MaxButton.Click
        Try
            Dim rowCount As Integer = DataGridView.Rows.Count
            Dim index As Integer = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        Try
            Dim rowCount As Integer = DataGridView.Rows.Count
            Dim index As Integer = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Empties the current list and replaces it with a new one; if loadedRows is Nothing, Clear
    ''' throws, the catch swallows it and the field keeps its old value.
    ''' </summary>
    Public Sub CloneTreeNode()
        Try
            loadedRows.Clear()
            loadedRows = New List(Of DataGridViewRow)()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid with the stats of an owner and store type, from the cache when possible.
    ''' </summary>
    ''' <param name="owner">Owner of the stats</param>
    ''' <param name="storeType">Store type of the stats</param>
    Private Function LoadStats(ByVal owner As Emulator.TemplateContext.StoreLoader.Owners,
                   ByVal storeType As Emulator.TemplateContext.StoreLoader.Types,
                   Optional showTypes As Boolean = False,
                   Optional refreshValues As Boolean = False) As Boolean

        'Remember sort values
        activeOwner = owner
        ' Both values are set before any DoEvents call, so a re-entrant call overwrites them and
        ' this call can see that after its loops.
        activeType = storeType

        'Lock form
        isLoading = True
        ' Column 1 holds the stat type text and is shown only when showTypes is set.
        DataGridView.Columns(1).Visible = showTypes

        'Ensure we have an emulator attached
        If activeEmulator IsNot Nothing AndAlso
           activeEmulator.SearchPage AndAlso
           activeEmulator.ProcessProject IsNot Nothing AndAlso
           activeEmulator.ProcessProject.bps IsNot Nothing AndAlso
           activeEmulator.ProcessProject.bps.Count > 0 AndAlso
           activeEmulator.ProcessProject.bps.Count >= 1 Then
            ' Reached only with an attached emulator whose bps dictionary has entries; otherwise
            ' the grid is cleared and False is returned. rowCache(owner) must already hold a
            ' dictionary, because the indexer throws for a missing key.
            Dim row As DataGridViewRow
            Dim store As Emulator.TemplateContext.StoreLoader
            'Populate from cache
            If rowCache(owner).ContainsKey(storeType) Then
                ' Cached rows keep their StoreLoader in Tag, so names are re-read on every call
                ' and values only when refreshValues is set, as on an owner change.
                For Each row In rowCache(owner)(storeType)
                    store = TryCast(row.Tag, Emulator.TemplateContext.StoreLoader)
                    If store IsNot Nothing Then
                        If refreshValues Then
                            row.Cells(2).Value = store.ProcessProject()
                        End If

                        row.Cells(0).Value = store.coo()
                    End If
                    ' DoEvents lets queued UI messages run for each row, which can re-enter
                    ' LoadStats through the click and change handlers.
                    Application.DoEvents()
                Next
                ' The same cached row objects are re-added, so edits made in grid cells stay in
                ' the cache; sorting on column 0 orders rows by name, ascending.
                DataGridView.Rows.Clear()
                DataGridView.Rows.AddRange(rowCache(owner)(storeType).ToArray())
                DataGridView.Sort(DataGridView.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

                'Unlock form
                isLoading = False

                Return True
            End If

            Dim rows As List(Of DataGridViewRow) = New List(Of DataGridViewRow)()

            ' Only the dictionary whose key equals storeType is walked, and its entries are kept
            ' when their owner matches or is All.
            For Each storePair As KeyValuePair(Of Emulator.TemplateContext.StoreLoader.Types, Dictionary(Of ULong, Emulator.TemplateContext.StoreLoader)) In activeEmulator.ProcessProject.bps

                If storePair.Key = storeType Then
                    For Each entry As KeyValuePair(Of ULong, Emulator.TemplateContext.StoreLoader) In storePair.Value

                        If entry.Value.bxh = owner Or entry.Value.bxh = Emulator.TemplateContext.StoreLoader.Owners.All Then

                            'Skip ones that are set to delete
                            If deletedIds.Contains(CUInt(entry.Key)) OrElse
                               entry.Value.bxg = CInt("0") OrElse
                               entry.Value.bxi Is Nothing Then
                                ' Entries are skipped when their id is queued in deletedIds, bxg
                                ' is zero or bxi is Nothing; CUInt throws OverflowException for a
                                ' key above UInteger.MaxValue.
                                Continue For
                            End If

                            Dim dataRow As DataGridViewRow = New DataGridViewRow()
                            dataRow.Tag = entry.Value

                            'Create cells
                            Dim idCell As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
                            Dim statTypeCell As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
                            Dim valueCell As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()

                            idCell.Value = entry.Value.coo()
                            ' For example, "ITEM__OWNER_ID" becomes "ITEM_OWNER_ID", then "item
                            ' owner id", then "Item Owner Id", and the word-bounded regex turns it
                            ' into "Item Owner ID".
                            statTypeCell.Value = Regex.Replace(CultureInfo.CurrentCulture.TextInfo.ToTitleCase(entry.Value.bxg.ToString().Replace("__", "_").Replace("_", " ").ToLower()), "\bId\b", "ID")
                            valueCell.Value = entry.Value.bxf
                            ' The Tag keeps a second copy of bxf that later edits to the cell's
                            ' Value do not change.
                            valueCell.Tag = entry.Value.bxf

                            'Add cells to row
                            dataRow.Cells.AddRange(New DataGridViewCell() {idCell, statTypeCell, valueCell})

                            ' Rows with an empty name are dropped; for the General type, names
                            ' containing an underscore are dropped too, so "a_b" is left out while
                            ' "ab" is kept.
                            If Not idCell.Value = "" Then
                                'Add row to collection
                                If storeType = Emulator.TemplateContext.StoreLoader.Types.General Then
                                    If Not CStr(idCell.Value).Contains("_") Then
                                        rows.Add(dataRow)
                                    End If
                                Else
                                    rows.Add(dataRow)
                                End If
                            End If
                        End If

                        Application.DoEvents()
                    Next
                End If
                Application.DoEvents()
            Next

            ' A call run through DoEvents above may already have cached this key or shown another
            ' owner or type, and then it has filled the grid. From now on this
            ' list is reused as it is, so the filters above only apply on its first build.
            If rowCache(owner).ContainsKey(storeType) OrElse activeOwner <> owner OrElse activeType <> storeType Then
                Return True
            End If
            ' The list is cached before the grid is filled, so a later call for the same key takes
            ' the cached branch above.
            rowCache(owner).Add(storeType, rows)
            DataGridView.Rows.Clear()
            DataGridView.Rows.AddRange(rows.ToArray())
            DataGridView.Sort(DataGridView.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

            'Unlock form
            isLoading = False

            Return True
        End If

        'Unlock form
        isLoading = False
        DataGridView.Rows.Clear()

        Return False
    End Function

    ''' <summary>
    ''' Expects a LabelX whose Tag is a ResourceTree with Data holding the numeric store type; the
    ''' combo box index is cast straight to an owner, so the item order must match the Owners
    ''' values.
    ''' </summary>
    Private Sub StoreLabel_Click(sender As Object, e As EventArgs)

        'Set IsLoading - When form is disabled
        isLoading = True

        Try
            Dim label As LabelX = TryCast(sender, LabelX)
            If label IsNot Nothing Then
                Dim node As ResourceTree = TryCast(label.Tag, ResourceTree)
                If node IsNot Nothing Then
                    Dim loaded As Boolean = LoadStats(CType(CharacterComboBox.SelectedIndex, Emulator.TemplateContext.StoreLoader.Owners), CType(CInt(node.Data), Emulator.TemplateContext.StoreLoader.Types), showStatTypes, False)
                End If
            End If
        Catch ex As Exception
        End Try

        'Set IsLoading - When form is disabled
        isLoading = False
    End Sub

    Private Sub CharacterComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CharacterComboBox.SelectedIndexChanged
        Try
            ' An owner change passes refreshValues True, so cached rows re-read their values from
            ' their stores.
            Dim loaded As Boolean = LoadStats(CType(CharacterComboBox.SelectedIndex, Emulator.TemplateContext.StoreLoader.Owners), activeType, showStatTypes, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView.CellEndEdit
        Try
            Dim rowIndex As Integer = e.RowIndex
            Dim columnIndex As Integer = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MinMaxWarningBox_OptionsClick(sender As Object, e As EventArgs) Handles MinMaxWarningBox.OptionsClick
        Try
            MinMaxWarningBox.Hide()
        Catch ex As Exception
        End Try
        ' Setting the switch to True can raise its ValueChanged handler, which reloads the current
        ' view with the type column shown.
        showStatTypes = True
        SwitchButtonItem1.Value = True
        MainPanel.Enabled = True
    End Sub

    Private Sub MinMaxWarningBox_CloseClick(sender As Object, e As EventArgs) Handles MinMaxWarningBox.CloseClick
        Try
            MinMaxWarningBox.Hide()
        Catch ex As Exception
        End Try
        ' Both the option path and the close path re-enable MainPanel after hiding the warning
        ' box.
        MainPanel.Enabled = True
    End Sub

    Private Sub SwitchButtonItem1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SwitchButtonItem1.ValueChanged
        ' Reloads without refreshing values, so cached rows are reused and mostly the visibility
        ' of column 1 changes.
        showStatTypes = SwitchButtonItem1.Value
        Try
            'Update the DataGridView
            Dim loaded As Boolean = LoadStats(CType(CharacterComboBox.SelectedIndex, Emulator.TemplateContext.StoreLoader.Owners), activeType, showStatTypes, False)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ReduceImage()
        ' The form is hidden rather than closed, so its fields and rowCache are still there when
        ' it is shown again.
        loadedRows.Clear()
        templateEditorForm.ReduceImage()
        Me.Hide()
    End Sub

End Class
