' Lists hashed entries from a partition source in a grid, labels each with a name from a names
' file, and can export each listed entry to a folder the user picks. The constructor takes the
' partition data from the queue's project, loads the names file into the hashNames dictionary, and
' then builds the grid. DeployPackage adds two rows for the hashes read under saveKey, then one
' row per entry from six partition collections, calling ExportEntry for each qualifying entry.
' SaveNames goes the other way: it merges names edited in the grid back into hashNames, writes
' them to a file, and reloads the file.
Imports System.IO

Partial Public NotInheritable Class BookmarkScope
    ''' <summary>
    ''' Partition source taken from the owning queue's project in the constructor. Every collection
    ''' and both header hashes shown in the grid come from it.
    ''' </summary>
    Private saveData As Emulator.PartitionOptions = Nothing
    Private showAllEntries As Boolean = False
    Private ownerQueue As RegistryQueue
    Private namesFilePath As String = String.Empty
    ''' <summary>
    ''' Maps an entry hash to its display name. LoadHashNames fills it, DeployPackage reads it to
    ''' fill the name column, and SaveNames updates and persists it.
    ''' </summary>
    Private hashNames As Dictionary(Of UInteger, String) = New Dictionary(Of UInteger, String)
    ''' <summary>
    ''' Key passed with index 0 to saveData to fetch the two hashes shown in the first two grid
    ''' rows.
    ''' </summary>
    Private saveKey As String = String.Empty

    ''' <summary>
    ''' Construction already does work: it reads the names file and runs DeployPackage, so the
    ''' folder dialog appears before the form is shown.
    ''' </summary>
    Public Sub New(ByVal queue As RegistryQueue, ByVal keyName As String)
        InitializeComponent()
        ownerQueue = queue
        saveKey = keyName
        saveData = queue.ProcessProject.Partitions
        namesFilePath = ServerToken.ProcessProject() & ""
        ' Must run before DeployPackage, because names are looked up while the rows are built and
        ' are not refreshed afterward.
        LoadHashNames()
        DeployPackage()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid. Two fixed rows come first, then the entries of six collections in a
    ''' fixed order, each with four cells: label, hash, state and name. Rows are collected in a list
    ''' and added to the grid in one step at the end.
    ''' </summary>
    Public Sub DeployPackage()
        Dim rows As List(Of DataGridViewRow) = New List(Of DataGridViewRow)
        Dim currentName As String = String.Empty
        Dim bookmarkHash, checkpointHash As UInteger
        Dim row As DataGridViewRow
        Dim cellLabel, cellHash, cellState, cellName As DataGridViewTextBoxCell
        Dim showAll, currentOnly As Boolean
        Dim outputFolder As String
        Dim folderDialog As FolderBrowserDialog
        Dim current As Emulator.StoreLayout.SolutionScope

        ' These two hashes fill the first two rows and are never passed to ExportEntry.
        bookmarkHash = saveData.ProcessProject(saveKey, 0)
        checkpointHash = saveData.GetDeployPackage(saveKey, 0)

        row = New DataGridViewRow()
        cellLabel = New DataGridViewTextBoxCell()
        cellHash = New DataGridViewTextBoxCell()
        cellState = New DataGridViewTextBoxCell()
        cellName = New DataGridViewTextBoxCell()
        cellLabel.Value = ""
        ' Hashes are shown as eight uppercase hex digits, left-padded with zeros: 0x1A2B becomes
        ' "1A2B" and then "00001A2B". SaveNames and LoadHashNames rely on this fixed width of
        ' eight.
        cellHash.Value = bookmarkHash.ToString("X").PadLeft(8, "0"c)
        cellState.Value = ""
        ' A hash with no entry in hashNames still gets a row, with the fallback value in the name
        ' cell.
        If hashNames.ContainsKey(bookmarkHash) Then
            cellName.Value = hashNames(bookmarkHash)
        Else
            cellName.Value = ""
        End If
        row.Cells.AddRange(New DataGridViewCell() {cellLabel, cellHash, cellState, cellName})
        rows.Add(row)

        row = New DataGridViewRow()
        cellLabel = New DataGridViewTextBoxCell()
        cellHash = New DataGridViewTextBoxCell()
        cellState = New DataGridViewTextBoxCell()
        cellName = New DataGridViewTextBoxCell()
        cellLabel.Value = ""
        cellHash.Value = checkpointHash.ToString("X").PadLeft(8, "0"c)
        cellState.Value = ""
        If hashNames.ContainsKey(checkpointHash) Then
            cellName.Value = hashNames(checkpointHash)
        Else
            cellName.Value = ""
        End If
        row.Cells.AddRange(New DataGridViewCell() {cellLabel, cellHash, cellState, cellName})
        rows.Add(row)

        ' currentOnly overrides showAll: when it is set, rows that fail the state check are
        ' dropped instead of listed.
        showAll = True
        currentOnly = False
        If currentOnly Then
            showAll = False
        End If

        outputFolder = ""
        ' The dialog is shown once per rebuild, so every export in this call goes to the same
        ' folder. If it is not confirmed, outputFolder keeps its initial value.
        folderDialog = New FolderBrowserDialog()
        If folderDialog.ShowDialog() = DialogResult.OK Then
            outputFolder = folderDialog.SelectedPath
        End If

        ' The entry matching currentName is looked up first so that the currentOnly branch can
        ' compare entries by reference with Is.
        current = saveData.GetPartition(currentName)
        ' The same row-building block is repeated for each of the six collections. Only the method
        ' that supplies the current entry and the entries differs.
        For Each entry As Emulator.StoreLayout.SolutionScope In saveData.GetPartitions()
            Dim entryRow As DataGridViewRow = New DataGridViewRow()
            Dim entryLabel As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryHash As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryState As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryName As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            entryLabel.Value = ""
            entryHash.Value = entry.bwy.ToString("X").PadLeft(8, "0"c)
            entryState.Value = ""
            ' Only entries whose bxa field has 1 as its first element reach the state branch. The
            ' others keep the state value set just above.
            If entry.bxa(0) = 1 Then
                If currentOnly Then
                    If entry Is current Then
                        entryState.Value = ""
                    End If
                Else
                    entryState.Value = ""
                End If
            End If
            If hashNames.ContainsKey(entry.bwy) Then
                entryName.Value = hashNames(entry.bwy)
            Else
                entryName.Value = ""
            End If
            entryRow.Cells.AddRange(New DataGridViewCell() {entryLabel, entryHash, entryState, entryName})
            ' A row whose state matches the literal is exported and always listed. Any other row
            ' is listed only while showAll is True.
            If entryState.Value = "" Then
                ExportEntry(entry, outputFolder, entryName.Value.ToString(), entryLabel.Value.ToString())
                rows.Add(entryRow)
            ElseIf showAll Then
                rows.Add(entryRow)
            End If
            ' Called once for every entry, after its row has been handled.
            ServerToken.cis()
        Next

        ' Same steps as the first loop, over the collection returned by DeployPackage.
        current = saveData.DeployPackage(currentName)
        For Each entry As Emulator.StoreLayout.SolutionScope In saveData.DeployPackage()
            Dim entryRow As DataGridViewRow = New DataGridViewRow()
            Dim entryLabel As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryHash As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryState As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryName As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            entryLabel.Value = ""
            entryHash.Value = entry.bwy.ToString("X").PadLeft(8, "0"c)
            entryState.Value = ""
            If entry.bxa(0) = 1 Then
                If currentOnly Then
                    If entry Is current Then
                        entryState.Value = ""
                    End If
                Else
                    entryState.Value = ""
                End If
            End If
            If hashNames.ContainsKey(entry.bwy) Then
                entryName.Value = hashNames(entry.bwy)
            Else
                entryName.Value = ""
            End If
            entryRow.Cells.AddRange(New DataGridViewCell() {entryLabel, entryHash, entryState, entryName})
            If entryState.Value = "" Then
                ExportEntry(entry, outputFolder, entryName.Value.ToString(), entryLabel.Value.ToString())
                rows.Add(entryRow)
            ElseIf showAll Then
                rows.Add(entryRow)
            End If
            ServerToken.cis()
        Next

        ' Same steps as the first loop, over the collection returned by CloneTreeNode.
        current = saveData.CloneTreeNode(currentName)
        For Each entry As Emulator.StoreLayout.SolutionScope In saveData.CloneTreeNode()
            Dim entryRow As DataGridViewRow = New DataGridViewRow()
            Dim entryLabel As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryHash As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryState As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryName As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            entryLabel.Value = ""
            entryHash.Value = entry.bwy.ToString("X").PadLeft(8, "0"c)
            entryState.Value = ""
            If entry.bxa(0) = 1 Then
                If currentOnly Then
                    If entry Is current Then
                        entryState.Value = ""
                    End If
                Else
                    entryState.Value = ""
                End If
            End If
            If hashNames.ContainsKey(entry.bwy) Then
                entryName.Value = hashNames(entry.bwy)
            Else
                entryName.Value = ""
            End If
            entryRow.Cells.AddRange(New DataGridViewCell() {entryLabel, entryHash, entryState, entryName})
            If entryState.Value = "" Then
                ExportEntry(entry, outputFolder, entryName.Value.ToString(), entryLabel.Value.ToString())
                rows.Add(entryRow)
            ElseIf showAll Then
                rows.Add(entryRow)
            End If
            ServerToken.cis()
        Next

        ' Same steps as the first loop, over the collection returned by ReduceImage.
        current = saveData.ReduceImage(currentName)
        For Each entry As Emulator.StoreLayout.SolutionScope In saveData.ReduceImage()
            Dim entryRow As DataGridViewRow = New DataGridViewRow()
            Dim entryLabel As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryHash As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryState As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryName As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            entryLabel.Value = ""
            entryHash.Value = entry.bwy.ToString("X").PadLeft(8, "0"c)
            entryState.Value = ""
            If entry.bxa(0) = 1 Then
                If currentOnly Then
                    If entry Is current Then
                        entryState.Value = ""
                    End If
                Else
                    entryState.Value = ""
                End If
            End If
            If hashNames.ContainsKey(entry.bwy) Then
                entryName.Value = hashNames(entry.bwy)
            Else
                entryName.Value = ""
            End If
            entryRow.Cells.AddRange(New DataGridViewCell() {entryLabel, entryHash, entryState, entryName})
            If entryState.Value = "" Then
                ExportEntry(entry, outputFolder, entryName.Value.ToString(), entryLabel.Value.ToString())
                rows.Add(entryRow)
            ElseIf showAll Then
                rows.Add(entryRow)
            End If
            ServerToken.cis()
        Next

        ' Same steps as the first loop, over the collection returned by SearchPage.
        current = saveData.SearchPage(currentName)
        For Each entry As Emulator.StoreLayout.SolutionScope In saveData.SearchPage()
            Dim entryRow As DataGridViewRow = New DataGridViewRow()
            Dim entryLabel As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryHash As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryState As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryName As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            entryLabel.Value = ""
            entryHash.Value = entry.bwy.ToString("X").PadLeft(8, "0"c)
            entryState.Value = ""
            If entry.bxa(0) = 1 Then
                If currentOnly Then
                    If entry Is current Then
                        entryState.Value = ""
                    End If
                Else
                    entryState.Value = ""
                End If
            End If
            If hashNames.ContainsKey(entry.bwy) Then
                entryName.Value = hashNames(entry.bwy)
            Else
                entryName.Value = ""
            End If
            entryRow.Cells.AddRange(New DataGridViewCell() {entryLabel, entryHash, entryState, entryName})
            If entryState.Value = "" Then
                ExportEntry(entry, outputFolder, entryName.Value.ToString(), entryLabel.Value.ToString())
                rows.Add(entryRow)
            ElseIf showAll Then
                rows.Add(entryRow)
            End If
            ServerToken.cis()
        Next

        ' Same steps as the first loop, over the collection returned by GenerateConfig.
        current = saveData.GenerateConfig(currentName)
        For Each entry As Emulator.StoreLayout.SolutionScope In saveData.GenerateConfig()
            Dim entryRow As DataGridViewRow = New DataGridViewRow()
            Dim entryLabel As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryHash As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryState As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            Dim entryName As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
            entryLabel.Value = ""
            entryHash.Value = entry.bwy.ToString("X").PadLeft(8, "0"c)
            entryState.Value = ""
            If entry.bxa(0) = 1 Then
                If currentOnly Then
                    If entry Is current Then
                        entryState.Value = ""
                    End If
                Else
                    entryState.Value = ""
                End If
            End If
            If hashNames.ContainsKey(entry.bwy) Then
                entryName.Value = hashNames(entry.bwy)
            Else
                entryName.Value = ""
            End If
            entryRow.Cells.AddRange(New DataGridViewCell() {entryLabel, entryHash, entryState, entryName})
            If entryState.Value = "" Then
                ExportEntry(entry, outputFolder, entryName.Value.ToString(), entryLabel.Value.ToString())
                rows.Add(entryRow)
            ElseIf showAll Then
                rows.Add(entryRow)
            End If
            ServerToken.cis()
        Next

        ' Clearing first lets DeployPackage run again without duplicating rows.
        DataGridViewX1.Rows.Clear()
        DataGridViewX1.Rows.AddRange(rows.ToArray())
        Dim countColumn As DataGridViewColumn = DataGridViewX1.Columns(0)
        Dim headerPrefix As String = ""
        ' The count includes the two header rows. With five listed entries the header shows 7.
        Dim rowCount As Integer = rows.Count
        countColumn.HeaderText = headerPrefix & rowCount.ToString() & ""
    End Sub

    ''' <summary>
    ''' Writes one entry's fields through an IconToken.VectorDesigner to a path built from the
    ''' folder, label and name.
    ''' </summary>
    Private Sub ExportEntry(ByVal entry As Emulator.StoreLayout.SolutionScope, ByVal folder As String, ByVal itemName As String, ByVal itemLabel As String)
        ' With no folder chosen, nothing is written, yet DeployPackage still lists the row.
        If Not String.IsNullOrEmpty(folder) Then
            ' The file path joins folder, label and name, and Replace is then applied to the whole
            ' path.
            Dim writer As IconToken.VectorDesigner = New IconToken.VectorDesigner(Replace(folder & "" & itemLabel & "" & itemName, "", "")) With {.DeployPackage = 1}
            ' The ten fields are written in this exact order, each with its own byte order: bwv,
            ' bww and bxa are little-endian and the rest big-endian. Reordering the calls or
            ' changing a byte order changes the layout of the written file.
            Dim written0 As Boolean = writer.ProcessProject(entry.lastCaption, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            Dim written1 As Boolean = writer.ProcessProject(entry.firstGenerator, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            Dim written2 As Boolean = writer.ProcessProject(entry.bwv, IconToken.VectorDesigner.SelectionSerializer.LittleEndian)
            Dim written3 As Boolean = writer.ProcessProject(entry.firstOutput, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            Dim written4 As Boolean = writer.ProcessProject(entry.propStoreAvailable, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            Dim written5 As Boolean = writer.ProcessProject(entry.bww, IconToken.VectorDesigner.SelectionSerializer.LittleEndian)
            Dim written6 As Boolean = writer.ProcessProject(entry.bwy, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            Dim written7 As Boolean = writer.ProcessProject(entry.bwz, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            Dim written8 As Boolean = writer.ProcessProject(entry.bxa, IconToken.VectorDesigner.SelectionSerializer.LittleEndian)
            Dim written9 As Boolean = writer.ProcessProject(entry.bxc, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            ' Flushed after the last field and before the final ProcessProject(True) call, so
            ' every field is written before that call.
            writer.Flush()
            Dim saved As Boolean = writer.ProcessProject(True)
        End If
    End Sub

    ''' <summary>
    ''' Reads the names file, if it exists, into hashNames. Each cleaned line holds an
    ''' eight-character hash followed by the name.
    ''' </summary>
    Private Sub LoadHashNames()
        If My.Computer.FileSystem.FileExists(namesFilePath) Then
            ' Clearing first makes a reload replace the dictionary instead of merging into it.
            ' This is what SaveNames depends on after rewriting the file.
            hashNames.Clear()
            Dim lines As String() = File.ReadAllLines(namesFilePath)
            For Each line As String In lines
                Dim cleanLine As String = Replace(Replace(line, "", ""), "", "")
                ' Substring(0, 8) throws ArgumentOutOfRangeException on a cleaned line shorter
                ' than eight characters. Since the dictionary was already cleared, entries loaded
                ' before that line stay and the rest are lost.
                Dim hash As UInteger = ServerToken.cik(cleanLine.Substring(0, 8))
                ' Mid is 1-based, so position 9 is the first character after the hash, and up to
                ' 255 characters are kept. For "0000ABCDLevel1", the name is "Level1".
                Dim entryName As String = Mid(cleanLine, 9, 255)
                ' Dictionary.Add throws ArgumentException if two lines give the same hash, so each
                ' hash may appear only once in the file.
                hashNames.Add(hash, entryName)
                ServerToken.cis()
            Next
        End If
    End Sub

    ''' <summary>
    ''' With exportAll, writes every grid row plus every remaining dictionary entry to a file chosen
    ''' in a save dialog. Otherwise, merges the grid's names into hashNames and rewrites the names
    ''' file.
    ''' </summary>
    Private Sub SaveNames(ByVal exportAll As Boolean)
        If exportAll Then
            Dim exportText As String = ""
            Dim listedHashes As List(Of UInteger) = New List(Of UInteger)
            ' Columns are read by position: 1 is the hash, 3 the name and 0 the label, matching
            ' the cell order DeployPackage uses.
            For Each row As DataGridViewRow In DataGridViewX1.Rows
                Dim hash As UInteger = ServerToken.cik(CStr(row.Cells(1).Value))
                Dim entryName As String = CStr(row.Cells(3).Value)
                Dim entryLabel As String = CStr(row.Cells(0).Value)
                ' The CRLF goes only before the second and later lines, so the text has no
                ' trailing line break.
                If Not String.IsNullOrEmpty(exportText) Then
                    exportText = exportText & vbCrLf
                End If
                ' The hash is formatted again to eight padded hex digits, so each line starts with
                ' the fixed-width key that LoadHashNames expects.
                exportText = exportText & hash.ToString("X").PadLeft(8, "0"c) & entryName & "" & entryLabel
                listedHashes.Add(hash)
                ServerToken.cis()
            Next
            ' Dictionary entries that have no row in the grid are appended after the grid rows, so
            ' no known name is lost from the export. listedHashes.Contains is a linear scan for
            ' each entry.
            For Each pair As KeyValuePair(Of UInteger, String) In hashNames
                If Not listedHashes.Contains(pair.Key) Then
                    If Not String.IsNullOrEmpty(exportText) Then
                        exportText = exportText & vbCrLf
                    End If
                    exportText = exportText & pair.Key.ToString("X").PadLeft(8, "0"c) & pair.Value & ""
                End If
                ServerToken.cis()
            Next
            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            If saveDialog.ShowDialog() = DialogResult.OK Then
                ' ServerToken.cir runs on the chosen path before File.WriteAllText, which replaces
                ' any existing content.
                Dim cleared As Boolean = ServerToken.cir(saveDialog.FileName)
                File.WriteAllText(saveDialog.FileName, exportText)
                Dim result As DialogResult = MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            ' A row that passes the name check replaces an existing name for its hash or adds a
            ' new pair. This is how a name typed into the grid wins over the one loaded from file.
            For Each row As DataGridViewRow In DataGridViewX1.Rows
                Dim hash As UInteger = ServerToken.cik(CStr(row.Cells(1).Value))
                Dim entryName As String = CStr(row.Cells(3).Value)
                If entryName <> "" Then
                    If hashNames.ContainsKey(hash) Then
                        hashNames(hash) = entryName
                    Else
                        hashNames.Add(hash, entryName)
                    End If
                End If
                ServerToken.cis()
            Next
            Dim content As String = ""
            ' The whole dictionary is written, not just the grid rows, so names for hashes not
            ' currently listed are kept.
            For Each pair As KeyValuePair(Of UInteger, String) In hashNames
                If Not String.IsNullOrEmpty(content) Then
                    content = content & vbCrLf
                End If
                content = content & pair.Key.ToString("X").PadLeft(8, "0"c) & pair.Value
                ServerToken.cis()
            Next
            Dim cleared As Boolean = ServerToken.cir(namesFilePath)
            ' The names file is overwritten in full with the rebuilt content.
            File.WriteAllText(namesFilePath, content)
            ' Reloading makes hashNames match exactly what was written. It also rebuilds the
            ' dictionary through the same parsing path, so each line is checked by LoadHashNames'
            ' rules.
            LoadHashNames()
            Dim result As DialogResult = MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Saves the grid's names to the names file and reloads it. It does not rebuild the grid, so
    ''' rows keep their current cells.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX1.Click
        SaveNames(False)
    End Sub
End Class
