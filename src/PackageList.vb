''' <summary>
''' Shows a game's stats in a grid one category at a time and writes each edit back through the
''' stats object. The constructor takes the stats from the registry and then builds the category
''' list, which loads category 0. Each category click calls LoadCategory, which first commits any
''' pending cell edit, reads the category-to-stat-name table once, and rebuilds the grid rows.
''' Editing a cell, Max and Reset all write through stats.ProcessProject(index, value), using the
''' stat index stored in each row's Tag. The isBusy flag keeps these writes from running inside one
''' another.
''' </summary>
Public NotInheritable Class PackageList

    Private saveRegistry As RegistryQueue = Nothing
    ''' <summary>
    ''' Set once in the constructor; when it is Nothing or its ProcessProject flag is False, loading
    ''' and every write are skipped.
    ''' </summary>
    Private stats As DeploymentStats = Nothing

    Private editor As TemplateEditor = Nothing
    ''' <summary>
    ''' Maps a category position to the stat names it shows. It is filled from the stored category
    ''' table the first time LoadCategory runs.
    ''' </summary>
    Private categoryLookup As New Dictionary(Of Integer, String())
    ''' <summary>
    ''' Rows per category; LoadCategory reuses an entry here instead of rebuilding that category's
    ''' rows.
    ''' </summary>
    Private rowCache As New Dictionary(Of Integer, DataGridViewRow())
    ''' <summary>
    ''' Set while a write is in progress so that the Max and Reset buttons and a nested CellEndEdit
    ''' do nothing.
    ''' </summary>
    Private isBusy As Boolean = False

    Public Sub New(ByVal registry As RegistryQueue)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.saveRegistry = registry
        ' Must be set before BuildCategories, because BuildCategories ends with LoadCategory(0),
        ' which reads stats.
        Me.stats = Me.saveRegistry.ProcessProject
        BuildCategories()

    End Sub

    Private Sub LoadCategory(ByVal category As Integer)

        ' Commits any open cell edit first, so CellEndEdit saves it while the old rows are still
        ' in the grid.
        CloneTreeNode()
        Me.isBusy = False

        Try
            ' The table is read only while the dictionary is empty. If reading fails partway, the
            ' entries added so far stay, and because Count is then above zero the read is not
            ' tried again.
            If categoryLookup.Count <= 0 Then
                Dim reader As New IconToken.DirectoryFactory(ServerToken.cip(ServerToken.DeployPackage("$")).clo(ServerToken.DeployPackage("Categories")).GetData(False))

                reader.DeployPackage = 0

                ' The entry count is read first. Then, for each entry, two strings are read in
                ' turn, and each read gets its first argument from another BigEndian read.
                For index = 0 To reader.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian) - 1

                    Dim keyText As String = reader.DeployPackage(reader.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian), IconToken.DirectoryFactory.TreeNodeSite.LittleEndian)
                    Dim valueText As String = reader.DeployPackage(reader.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian), IconToken.DirectoryFactory.TreeNodeSite.LittleEndian)

                    Dim statNames As String() = valueText.Split((Chr(57)))

                    ' The key is the loop position, not keyText, so the Nth stored entry becomes
                    ' category N.
                    categoryLookup.Add(index, statNames)

                    ServerToken.cis()
                Next

                reader.ProcessProject(True)
            End If
        Catch ex As Exception
        End Try


        Try
            If stats IsNot Nothing Then
                If Me.stats.ProcessProject Then
                    ' A cached category replaces the grid contents and skips the whole rebuild.
                    If Me.rowCache.ContainsKey(category) Then
                        Me.DataGridView.Rows.Clear()
                        Me.DataGridView.Rows.AddRange(Me.rowCache(category))
                        Return
                    End If


                    Dim rows As New List(Of DataGridViewRow)

                    ' Category 8, "Totals" in BuildCategories, selects by name instead: any stat
                    ' whose name contains "Total" is listed, whether or not it appears in the
                    ' table.
                    If category = 8 Then

                        For index = 0 To Me.stats.ShowNode() - 1
                            If Me.stats.cli(index).Contains("Total") Then
                                Dim value As Single = 0
                                ' Only stats for which this call returns True get a row.
                                If Me.stats.ProcessProject(index, value) Then

                                    Dim row As New DataGridViewRow
                                    ' The stat index kept here is what the edit, Max and Reset
                                    ' handlers pass back to ProcessProject.
                                    row.Tag = index
                                    Dim nameCell As New DataGridViewTextBoxCell
                                    Dim typeCell As New DataGridViewTextBoxCell
                                    Dim valueCell As New DataGridViewTextBoxCell

                                    nameCell.Value = Me.stats.cli(index)
                                    typeCell.Value = "Float"
                                    valueCell.Value = value.ToString()
                                    ' The Tag keeps the text shown when the row was built, and
                                    ' ResetButton restores it.
                                    valueCell.Tag = value.ToString()

                                    row.Cells.AddRange(nameCell, typeCell, valueCell)

                                    rows.Add(row)
                                End If
                            End If

                            ServerToken.cis()
                        Next
                    Else

                        For index = 0 To Me.stats.ShowNode() - 1
                            ' Names are trimmed before an exact, case-sensitive match. A stat
                            ' named " Gold " matches a table entry "Gold". A category with no
                            ' table entry throws, which the Catch handles by clearing the grid.
                            If System.Linq.Enumerable.Contains(Me.categoryLookup(category), Me.stats.cli(index).Trim()) Then
                                Dim value As Single = 0
                                If Me.stats.ProcessProject(index, value) Then

                                    Dim row As New DataGridViewRow
                                    row.Tag = index
                                    Dim nameCell As New DataGridViewTextBoxCell
                                    Dim typeCell As New DataGridViewTextBoxCell
                                    Dim valueCell As New DataGridViewTextBoxCell

                                    nameCell.Value = Me.stats.cli(index)
                                    typeCell.Value = "Float"
                                    valueCell.Value = value.ToString()
                                    valueCell.Tag = value.ToString()

                                    row.Cells.AddRange(nameCell, typeCell, valueCell)

                                    rows.Add(row)
                                End If
                            End If

                            ServerToken.cis()
                        Next
                    End If


                    ' With no matching stats, the code goes on to clear the grid at the end, so an
                    ' empty category shows an empty grid.
                    If rows IsNot Nothing Then
                        If rows.Count > 0 Then
                            Me.DataGridView.Rows.Clear()
                            Me.DataGridView.Rows.AddRange(rows.ToArray())
                            Me.isBusy = False
                            Return
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            Me.DataGridView.Rows.Clear()
        End Try


        Me.DataGridView.Rows.Clear()
        Me.isBusy = False

    End Sub
    ''' <summary>
    ''' Splitting the text gives nine names, at positions 0 to 8. Each position is the number its
    ''' click handler passes to LoadCategory, so "General" loads 0 and "Totals" loads 8.
    ''' </summary>
    Private Sub BuildCategories()

        Dim items As New List(Of ResourceTree)

        Dim categoryText As String = "General.Combat.Weapons.Horses.Money.Honor.Fame.Challenges.Totals"

        Dim categoryNames As String() = categoryText.Split((Chr(46)))

        For index = 0 To categoryNames.Count - 1

            items.Add(New ResourceTree(categoryNames(index), Nothing, CType(Nothing, String), False))
            ' Data holds the same position number that the handler passes to LoadCategory.
            items(items.Count - 1).Data = index
            If index = 0 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category0_Click
            ElseIf index = 1 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category1_Click
            ElseIf index = 2 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category2_Click
            ElseIf index = 3 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category3_Click
            ElseIf index = 4 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category4_Click
            ElseIf index = 5 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category5_Click
            ElseIf index = 6 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category6_Click
            ElseIf index = 7 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category7_Click
            ElseIf index = 8 Then
                AddHandler items(items.Count - 1).NameLabel.Click, AddressOf Category8_Click
            End If

            ServerToken.cis()
        Next

        editor = New TemplateEditor(items.ToArray(), False, True, Nothing)

        editor.Dock = DockStyle.Fill

        Me.MPanel.Controls.Add(editor)

        Try
            ' Failing to highlight the first item is ignored, so the list still opens.
            items(0).SelectItem(True)
        Catch ex As Exception
        End Try

        editor.BringToFront()

        ' Fills the grid to match the first item, which was just selected.
        LoadCategory(0)

    End Sub
    Private Sub Category0_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(0)
    End Sub
    Private Sub Category1_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(1)
    End Sub
    Private Sub Category2_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(2)
    End Sub
    Private Sub Category3_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(3)
    End Sub
    Private Sub Category4_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(4)
    End Sub
    Private Sub Category5_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(5)
    End Sub
    Private Sub Category6_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(6)
    End Sub
    Private Sub Category7_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(7)
    End Sub
    Private Sub Category8_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadCategory(8)
    End Sub

    ''' <summary>
    ''' EndEdit commits the cell being edited, which raises CellEndEdit and saves the value. Any
    ''' exception is ignored.
    ''' </summary>
    Public Sub CloneTreeNode()

        Try
            Dim committed As Boolean = Me.DataGridView.EndEdit()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads column 2 of the edited row and writes it to the stat given by the row's Tag. For
    ''' example, typing "12.5" writes 12.5. Parsing uses the current culture.
    ''' </summary>
    Private Sub DataGridView_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView.CellEndEdit

        Try
            If Not Me.isBusy Then

                Me.isBusy = True

                If Me.stats IsNot Nothing Then
                    If Me.stats.ProcessProject Then
                        Try
                            Dim row As DataGridViewRow = Me.DataGridView.Rows(e.RowIndex)

                            If row IsNot Nothing Then

                                Dim value As Single = 0

                                If Single.TryParse(CStr(row.Cells(2).Value), value) Then

                                    Dim saved As Boolean = Me.stats.ProcessProject(CInt(CStr(row.Tag)), value)

                                Else

                                    ' On invalid text, only a message is shown. The cell keeps the
                                    ' bad text and the stat is left unchanged.
                                    Dim result As DialogResult = MessageBox.Show("The value """ & CStr(row.Cells(2).Value) & """ is not a valid number.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If

                Me.isBusy = False
            End If

        Catch ex As Exception
            ' Clears the flag if something fails outside the inner Try, so later edits are not
            ' blocked.
            Me.isBusy = False
        End Try
    End Sub
    ''' <summary>
    ''' Sets every selected row to 999999. A failure on one row is caught inside the loop, so the
    ''' other rows are still written.
    ''' </summary>
    Private Sub MaxButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MaxButton.Click

        Try
            If Me.DataGridView.SelectedRows.Count >= 1 Then

                If Not Me.isBusy AndAlso Me.stats IsNot Nothing Then
                    If Me.stats.ProcessProject Then
                        Try
                            For Each row As DataGridViewRow In Me.DataGridView.SelectedRows
                                Try
                                    If row IsNot Nothing Then

                                        ' Setting Value directly does not raise CellEndEdit, so
                                        ' the next line writes the stat itself.
                                        row.Cells(2).Value = "999999"

                                        Dim saved As Boolean = Me.stats.ProcessProject(CInt(CStr(row.Tag)), CSng("999999"))

                                    End If
                                Catch ex As Exception
                                End Try

                                ServerToken.cis()
                            Next
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Restores each selected row from the text saved in its value cell's Tag, which is the value
    ''' at the time the row was built, and writes that value back.
    ''' </summary>
    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click

        Try
            If Me.DataGridView.SelectedRows.Count >= 1 Then

                If Not Me.isBusy AndAlso Me.stats IsNot Nothing Then
                    If Me.stats.ProcessProject Then
                        Try
                            For Each row As DataGridViewRow In Me.DataGridView.SelectedRows
                                Try
                                    If row IsNot Nothing Then

                                        Dim valueCell As DataGridViewCell = row.Cells(2)
                                        ' The Tag text is converted with CSng. If it cannot be
                                        ' converted, only that row is skipped.
                                        Dim value As Single = CSng(CStr(row.Cells(2).Tag))
                                        valueCell.Value = value.ToString()

                                        Dim saved As Boolean = Me.stats.ProcessProject(CInt(CStr(row.Tag)), CSng(CStr(row.Cells(2).Tag)))

                                    End If
                                Catch ex As Exception
                                End Try

                                ServerToken.cis()
                            Next
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Tears the list down. It clears both dictionaries, hands the grid rows to
    ''' ServerToken.ProcessProject and releases the editor before disposing the form. The form must
    ''' not be used after this call.
    ''' </summary>
    Public Sub ReduceImage()

        categoryLookup.Clear()
        rowCache.Clear()
        ServerToken.ProcessProject(Me.DataGridView.Rows)
        editor.ReduceImage()
        Me.Dispose()

    End Sub
End Class
