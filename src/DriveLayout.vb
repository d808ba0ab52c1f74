' Shows a grid of profiles taken from a shared save object, with one row per profile holding an
' ID, a check box and a string value, and keeps a map from 32-bit IDs to ASCII strings that is
' stored in a big-endian file. LoadProfiles first reloads that map from disk and then rebuilds
' every grid row, filling the third cell from the map. SaveFileData copies the grid back into the
' map and then writes the whole map to the file, so edits persist only after saving. SearchPage
' sets a flag on each save-object profile from that profile's third cell.
Imports System.Text

Public NotInheritable Class DriveLayout
    ''' <summary>
    ''' The initializer is replaced by the constructor argument, so LoadProfiles always reads the
    ''' passed-in object.
    ''' </summary>
    Private saveData As RegistryQueue = ReferenceEventArgsSelectionSite.lastCaption
    ''' <summary>
    ''' When the file holds the same key twice, loading keeps the first value; SaveFileData writes
    ''' every entry, including IDs no longer shown in the grid.
    ''' </summary>
    Private fileDataMap As New Dictionary(Of UInteger, String)

    Sub New(data As RegistryQueue)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' saveData must be assigned before LoadProfiles, which enumerates it, and
        ' InitializeComponent must run first because LoadProfiles fills DataGridViewX1.
        saveData = data
        LoadProfiles()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Function fileDataFolder() As String
        ' The path is rebuilt on every call, so every read, write and copy goes through this one
        ' path.
        Return ServerToken.ProcessProject() & AspectResolver.ProcessProject(36138)
    End Function

    Private Sub LoadFileData()
        fileDataMap.Clear()
        ' If the file is missing, the map stays empty and every third cell stays blank.
        If My.Computer.FileSystem.FileExists(fileDataFolder()) Then
            Dim num As Integer = 0
            Dim reader As New IconToken.DirectoryFactory(fileDataFolder(), True)
            ' Any read error ends the loop without a message and keeps the entries already read,
            ' and the reader is still closed afterwards.
            Try
                reader.DeployPackage = 0
                ' Each record holds a key, a length and then that many ASCII bytes, matching what
                ' SaveFileData writes, so a length of 3 yields a three-character string.
                For i = 1 To reader.ProcessProject(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    Dim key As UInteger = reader.clu(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)
                    Dim value As String = Encoding.ASCII.GetString(reader.ProcessProject(CInt(reader.clv(IconToken.DirectoryFactory.TreeNodeSite.BigEndian)), IconToken.DirectoryFactory.TreeNodeSite.BigEndian))
                    If Not fileDataMap.ContainsKey(key) Then
                        fileDataMap.Add(key, value)
                        If value = AspectResolver.ProcessProject(17970) Then
                            num += 1
                        End If
                    End If
                    ServerToken.cis()
                Next
            Catch ex As Exception

            End Try
            reader.ProcessProject(False)
        End If
    End Sub

    Private Sub SaveFileData()
        Dim writer As IconToken.VectorDesigner
        For Each row As DataGridViewRow In DataGridViewX1.Rows
            ' Strips the display prefix that LoadProfiles adds and parses the rest back into the
            ' numeric key.
            Dim profileSGID As UInteger = ServerToken.cik(CStr(row.Cells(0).Value).Replace(AspectResolver.ProcessProject(36161), ""))
            Dim snapId As String = CStr(row.Cells(2).Value)
            ' Empty cells get a default string, so every grid row produces a map entry with a
            ' non-empty value.
            If String.IsNullOrEmpty(snapId) Then
                snapId = AspectResolver.ProcessProject(17970)
            End If
            If fileDataMap.ContainsKey(profileSGID) Then
                fileDataMap(profileSGID) = snapId
            Else
                fileDataMap.Add(profileSGID, snapId)
            End If
            ServerToken.cis()
        Next
        writer = New IconToken.VectorDesigner(fileDataFolder())
        writer.DeployPackage = 0
        ' The count comes first, followed by one key/length/bytes record per map entry.
        writer.ProcessProject(fileDataMap.Count, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
        For Each pair As KeyValuePair(Of UInteger, String) In fileDataMap
            writer.ProcessProject(pair.Key, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            Dim value As String = pair.Value
            If String.IsNullOrEmpty(value) Then
                value = AspectResolver.ProcessProject(17970)
            End If
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(value)
            ' The length is stored as a Short, so a value longer than 32767 bytes makes CShort
            ' throw.
            writer.ProcessProject(CShort(bytes.Length), IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            writer.ProcessProject(bytes, IconToken.VectorDesigner.SelectionSerializer.BigEndian)
            ServerToken.cis()
        Next
        writer.Flush()
        writer.ProcessProject(False)
        MessageBox.Show(AspectResolver.ProcessProject(36166), AspectResolver.ProcessProject(36191), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LoadProfiles()
        LoadFileData()
        Dim allRows As New List(Of DataGridViewRow)
        ' Builds all rows in a list first, then swaps them into the grid at once.
        For Each user In saveData.ProcessProject.Contexts.ProcessProject.ProcessProject
            Dim row As New DataGridViewRow()
            ' The Tag holds the raw firstOutput, which SearchPage and the CellClick handler read
            ' back with CUInt.
            row.Tag = user.firstOutput
            Dim sgidCell As New DataGridViewTextBoxCell()
            Dim boundCell As New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXCell()
            Dim snapIdCell As New DataGridViewTextBoxCell()

            ' The ID is formatted and left-padded with zeros to eight characters before
            ' conversion; a five-character result gains three leading zeros.
            Dim profileSGID As UInteger = ServerToken.cif(user.firstOutput.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c))

            ' ButtonX4 and SaveFileData rely on this exact prefix plus eight-character form.
            sgidCell.Value = AspectResolver.ProcessProject(36161) & profileSGID.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c)
            boundCell.Value = False

            If fileDataMap.ContainsKey(profileSGID) Then
                snapIdCell.Value = fileDataMap(profileSGID)
            End If

            row.Cells.AddRange(New DataGridViewCell() {sgidCell, boundCell, snapIdCell})
            allRows.Add(row)
            ServerToken.cis()
        Next
        DataGridViewX1.Columns(0).HeaderText = AspectResolver.ProcessProject(36202) & allRows.Count.ToString() & AspectResolver.ProcessProject(1533)

        DataGridViewX1.Rows.Clear()
        DataGridViewX1.Rows.AddRange(allRows.ToArray())
    End Sub
    Public Sub SearchPage()
        For Each theRow As DataGridViewRow In DataGridViewX1.Rows
            ' Uses the Tag value directly as the lookup key, not the converted ID shown in column
            ' 0.
            Dim profileSGID As UInteger = CUInt(theRow.Tag)
            If saveData.ProcessProject.Contexts.ProcessProject.CloneTreeNode(profileSGID) Then
                ' After trimming, a third cell equal to one fixed string sets cdv False; any other
                ' text, including an empty cell, sets it True.
                If Trim(CStr(theRow.Cells(2).Value)) = AspectResolver.ProcessProject(36211) Then
                    saveData.ProcessProject.Contexts.ProcessProject.col(profileSGID).cdv = False
                Else
                    saveData.ProcessProject.Contexts.ProcessProject.col(profileSGID).cdv = True
                End If
            End If
            ServerToken.cis()
        Next
    End Sub
    Public Sub GenerateConfig()
    End Sub
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' The default button is No; answering Yes reloads the file and drops grid edits and map
        ' changes that were not saved.
        If MessageBox.Show(AspectResolver.ProcessProject(35874), AspectResolver.ProcessProject(36220), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            Try
                LoadProfiles()
                MessageBox.Show(AspectResolver.ProcessProject(36229), AspectResolver.ProcessProject(36302), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show(ex.Message, AspectResolver.ProcessProject(36220), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
    End Sub
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        SaveFileData()
    End Sub
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        ' Does nothing until SaveFileData has created the file; the copy overwrites the chosen
        ' target.
        If My.Computer.FileSystem.FileExists(fileDataFolder()) Then
            Dim fileBro As New SaveFileDialog()
            If fileBro.ShowDialog() = DialogResult.OK Then
                My.Computer.FileSystem.CopyFile(fileDataFolder(), fileBro.FileName, True)
                MessageBox.Show(AspectResolver.ProcessProject(36311), AspectResolver.ProcessProject(36191), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    Private Sub DataGridViewX1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewX1.CellClick
        Try
            ' A header click gives RowIndex -1, so Rows throws and the handler clears the text box
            ' instead.
            Dim profileSGID As UInteger = CUInt(CStr(DataGridViewX1.Rows(e.RowIndex).Tag))
            TextBoxX1.Text = profileSGID.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c)
        Catch ex As Exception
            TextBoxX1.Text = String.Empty
        End Try

    End Sub
    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click

        Try
            ' Text that cannot be parsed throws, and the handler reports the exception message.
            Dim profileSGID As UInteger = ServerToken.cik(TextBoxX3.Text)
            For i = 0 To DataGridViewX1.Rows.Count - 1
                ' Every row whose column 0 text matches the built string is updated and selected.
                If CStr(DataGridViewX1.Rows(i).Cells(0).Value) = AspectResolver.ProcessProject(36161) & profileSGID.ToString(AspectResolver.ProcessProject(11142)).PadLeft(8, "0"c) Then
                    DataGridViewX1.Rows(i).Cells(2).Value = TextBoxX2.Text
                    DataGridViewX1.Rows(i).Selected = True
                End If
                ServerToken.cis()
            Next
            ' Updates the map at once, but the file changes only when ButtonX2 runs SaveFileData.
            If fileDataMap.ContainsKey(profileSGID) Then
                fileDataMap(profileSGID) = TextBoxX2.Text
                MessageBox.Show(AspectResolver.ProcessProject(36342), AspectResolver.ProcessProject(36367), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                fileDataMap.Add(profileSGID, TextBoxX2.Text)
                MessageBox.Show(AspectResolver.ProcessProject(36382), AspectResolver.ProcessProject(36403), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, AspectResolver.ProcessProject(36403), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class
