Imports DevComponents.AdvTree
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Public NotInheritable Class LineAttribute
    Private _mainForm As RegistryQueue = Nothing

    ''' <summary>
    ''' The attribute folder is read during construction, before the form is shown.
    ''' </summary>
    Public Sub New(mainForm As RegistryQueue)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' passing our instance of the main form
        _mainForm = mainForm
        Me.Icon = mainForm.Icon

        ' loading our line attributes
        LoadLineAttributes()
    End Sub

    ' G E N E R A L  P R O T O T Y P E S
    Private ReadOnly Property GameSaveDirectory As String
        Get
            Return Application.StartupPath.Replace(ServerToken.DeployPackage("\bin"), ServerToken.DeployPackage("\data")) & ServerToken.DeployPackage("\attributes\")
        End Get
    End Property

    ' Decrypts the content of a line attribute file
    Public Shared Function Decrypt(encryptedInfo() As Byte, ByRef d() As Byte) As Boolean
        ' Callers pass the same array as input and output. This works because the input is fully
        ' read before d is replaced. On failure d is left untouched, so it still holds the
        ' ciphertext.
        Try
            ' DECLARE THE AES MANAGED SESSION
            Dim aesManaged As New RijndaelManaged()
            ' Key must decode to 32 bytes and IV to 16 bytes, or the setters throw and the
            ' function returns False.
            aesManaged.KeySize = 256
            aesManaged.BlockSize = 128
            aesManaged.Mode = CipherMode.CBC
            aesManaged.Key = ServerToken.cih(ServerToken.DeployPackage("<AES_KEY>"))
            aesManaged.IV = ServerToken.cih(ServerToken.DeployPackage("<AES_IV>"))

            ' INITIALIZE THE AES DECRYPTOR
            Dim aesDecryptor As ICryptoTransform = aesManaged.CreateDecryptor()

            ' DECLARE THE AES DECRYPTION STREAM AND CONNECT 
            ' TO THE MEMORY STREAM
            Dim ms As New MemoryStream()
            Dim aesDecryptStream As New CryptoStream(ms, aesDecryptor, CryptoStreamMode.Write)

            Dim readLen As Integer = 0
            Dim countLen As Integer = 0

            ' BYTE ARRAY TO HOLD FILE INFORMATION IN -->
            Dim b(4095) As Byte

            ' CREATING INTERMEDIATE STREAM
            Dim bin As New MemoryStream()
            bin.Position = 0
            bin.Write(encryptedInfo, 0, encryptedInfo.Length)
            ' Writing leaves the position at the end, so it is reset for the reader to start at
            ' byte 0.
            bin.Position = 0
            Dim reader As New BinaryReader(bin)

            ' Copies in 4096-byte chunks until a read returns 0. For 10,000 bytes this gives 4096,
            ' 4096, 1808 and then 0.
            Do
                readLen = reader.Read(b, 0, 4096)
                aesDecryptStream.Write(b, 0, readLen)
                countLen += readLen

                ServerToken.DoEvents()

            Loop While (readLen <> 0)

            Try
                ' Writes the last block and strips the padding. Without this the final block never
                ' reaches ms.
                aesDecryptStream.FlushFinalBlock()
            Catch ex As Exception
            End Try

            Try
                aesDecryptStream.Close()
            Catch ex As Exception
            End Try

            bin.Close()
            ' ToArray still works on a closed MemoryStream, which is why it can come after the
            ' CryptoStream Close above.
            d = ms.ToArray()
            ms.Flush()
            ms.Close()

            Return True

        Catch ex As Exception
        End Try

        Return False
    End Function

    ' Reads all line attribute files into the advTree
    Private Sub LoadLineAttributes()
        Try
            AdvTree1.Nodes.Clear()
            Dim nodes As New List(Of Node)
            ' A missing folder throws here. The outer Try then leaves the tree empty.
            Dim files As System.IO.FileInfo() = New System.IO.DirectoryInfo(GameSaveDirectory).GetFiles()
            For Each attributeFile As System.IO.FileInfo In files
                ' A failure on one file skips only that file.
                Try
                    If attributeFile.Name.ToLower().Contains(".attr") Then
                        ' Only files with a partner are listed. The partner is the same path with
                        ' ".attr" removed.
                        If My.Computer.FileSystem.FileExists(attributeFile.FullName.Replace(".attr", "")) Then
                            Dim data As Byte() = Nothing
                            If ServerToken.ReadFile(attributeFile.FullName, data, 0) Then
                                If Decrypt(data, data) Then
                                    ' Reads 128 ASCII characters starting at byte 16. Data shorter
                                    ' than 144 bytes throws, and the file is skipped by the
                                    ' per-file Try.
                                    Dim header As String = Encoding.ASCII.GetString(data, 16, 128)
                                    Dim generator As String = ""
                                    Try
                                        If header.Contains("gen:") Then
                                            ' Takes the first 8 characters between the first and
                                            ' second colon. For "gen:AB12CD34:x" this is
                                            ' "AB12CD34". A shorter part throws and leaves
                                            ' generator empty.
                                            generator = header.Split(":"c)(1).Substring(0, 8)
                                        End If
                                    Catch ex As Exception
                                    End Try

                                    Dim wrapper As String = ""
                                    Dim name As String
                                    Dim newNode As Node
                                    Dim slotCell, generatorCell, wrapperCell, nameCell As Cell
                                    Dim startIndex, endIndex As Integer
                                    Try
                                        If header.Contains("(") Then
                                            ' Skips "(" plus one more character, and stops one
                                            ' character before ")". For "n( wrap )" this gives
                                            ' "wrap". A missing ")" throws and leaves wrapper
                                            ' empty.
                                            startIndex = header.IndexOf("(") + 2
                                            endIndex = header.IndexOf(")") - 1
                                            wrapper = header.Substring(startIndex, endIndex - startIndex)
                                        End If
                                    Catch ex As Exception
                                    End Try

                                    name = header
                                    Try
                                        ' With no "(" IndexOf returns -1 and Substring throws, so
                                        ' name stays the whole header.
                                        name = header.Substring(0, header.IndexOf("("))
                                    Catch ex As Exception
                                    End Try

                                    Dim dateBytes As Byte()
                                    Dim created As DateTime
                                    Try
                                        dateBytes = New Byte(7) {}
                                        Array.Copy(data, 0, dateBytes, 0, 8)
                                        created = DateTime.FromBinary(BitConverter.ToInt64(dateBytes, 0))
                                        ' When the date decodes, this replaces the generator read
                                        ' from the header, so the header value only shows when the
                                        ' first 8 bytes fail to decode.
                                        generator = CStr(created.AddHours(1.0))
                                    Catch ex As Exception
                                    End Try

                                    newNode = New Node()
                                    newNode.Tag = attributeFile
                                    slotCell = New Cell()
                                    slotCell.Text = attributeFile.LastWriteTime.ToString()
                                    ' Data is at least 144 bytes here, since the header read
                                    ' succeeded.
                                    slotCell.Tag = data(8).ToString()
                                    generatorCell = New Cell()
                                    generatorCell.Text = generator
                                    wrapperCell = New Cell()
                                    wrapperCell.Text = wrapper
                                    nameCell = New Cell()
                                    nameCell.Text = name
                                    newNode.Cells.Add(slotCell)
                                    newNode.Cells.Add(generatorCell)
                                    newNode.Cells.Add(wrapperCell)
                                    newNode.Cells.Add(nameCell)
                                    ' GetFileName reads Cells(1).Tag, which is the slot cell added
                                    ' first above, so the add order must stay as it is.
                                    newNode.Text = GetFileName(newNode)
                                    nodes.Add(newNode)
                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
                ServerToken.DoEvents()
            Next

            AdvTree1.Nodes.Clear()
            If nodes.Count > 0 Then
                AdvTree1.Nodes.AddRange(nodes.ToArray())
                Try
                    AdvTree1.Columns(1).Sort(True)
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' Builds the file name of an exported line attribute
    Private Function GetFileName(attributeNode As Node) As String
        Try
            Dim slot As Integer = 1
            ' Tag holds byte 8 as text and is compared and added numerically. Tag "0" gives
            ' "attribute", and Tag "2" gives 1 + 2, so "attribute_3".
            If attributeNode.Cells(1).Tag = 0 Then
                Return ServerToken.DeployPackage("attribute")
            End If
            Return "attribute_" & CStr(slot + attributeNode.Cells(1).Tag)
        Catch ex As Exception
        End Try
        Return "attribute"
    End Function

    ' Exports the selected line attributes
    Private Sub ExportAttributes(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Try
            If AdvTree1.SelectedNodes IsNot Nothing Then
                If AdvTree1.SelectedNodes.Count = 1 Then
                    Dim saveDialog As New SaveFileDialog()
                    saveDialog.FileName = GetFileName(AdvTree1.SelectedNode)
                    If saveDialog.ShowDialog() = DialogResult.OK Then
                        If ExportNode(AdvTree1.SelectedNode, saveDialog.FileName) Then
                            MessageBox.Show(ServerToken.DeployPackage("The line attribute has been exported."), ServerToken.DeployPackage("Export"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                ElseIf AdvTree1.SelectedNodes.Count <= 0 Then
                    MessageBox.Show(ServerToken.DeployPackage("Please select a line attribute first."), ServerToken.DeployPackage("No Selection"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    Dim folderDialog As New FolderBrowserDialog()
                    folderDialog.Description = ServerToken.DeployPackage("Select the folder to export the line attributes to.")
                    If folderDialog.ShowDialog() = DialogResult.OK Then
                        ' Ensures exactly one trailing backslash. A drive root such as "C:\"
                        ' already ends in one, which is trimmed first; a share path keeps its
                        ' leading two.
                        Dim folder As String = folderDialog.SelectedPath.TrimEnd("\"c) & "\"
                        Dim exported As Integer = 0
                        For Each selectedNode As Node In AdvTree1.SelectedNodes
                            Dim targetPath As String = folder & GetFileName(selectedNode)
                            If My.Computer.FileSystem.FileExists(targetPath) Then
                                ' Tries " (1)" through " (100)". If all of them exist, targetPath
                                ' keeps its original name. Nodes with the same slot get distinct
                                ' names because earlier exports already exist on disk.
                                For i As Integer = 1 To 100
                                    If Not My.Computer.FileSystem.FileExists(targetPath & " (" & i.ToString() & ")") Then
                                        targetPath = targetPath & " (" & i.ToString() & ")"
                                        Exit For
                                    End If
                                    ServerToken.DoEvents()
                                Next
                            End If
                            ExportNode(selectedNode, targetPath)
                            exported += 1
                            ServerToken.DoEvents()
                        Next
                        MessageBox.Show(ServerToken.DeployPackage("The selected line attributes have been exported."), ServerToken.DeployPackage("Export"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                MessageBox.Show(ServerToken.DeployPackage("Please select a line attribute first."), ServerToken.DeployPackage("No Selection"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' Writes the decrypted content of a line attribute to a file
    Private Function ExportNode(attributeNode As Node, fileName As String) As Boolean
        Try
            Dim attributeFile As System.IO.FileInfo = TryCast(attributeNode.Tag, System.IO.FileInfo)
            If attributeFile IsNot Nothing Then
                If attributeFile.Exists Then
                    If attributeFile.Name.ToLower().EndsWith(".attr") Then
                        ' Export reads the partner data file, not the .attr file. It decrypts
                        ' first and then decompresses, and any failed step returns False with
                        ' nothing written.
                        Dim dataFile As New System.IO.FileInfo(attributeFile.FullName.Replace(".attr", ""))
                        If dataFile IsNot Nothing Then
                            If dataFile.Exists Then
                                Dim data As Byte() = Nothing
                                If ServerToken.ReadFile(dataFile.FullName, data, 0) Then
                                    If Decrypt(data, data) Then
                                        If ServerToken.ProcessProject(data, data) Then
                                            If ServerToken.WriteFile(fileName, data, True) Then
                                                Return True
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

    ' Deletes the selected line attribute
    Private Sub DeleteAttribute(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Try
            If AdvTree1.SelectedNodes IsNot Nothing Then
                ' Deletion is limited to one node at a time, so each pair gets its own
                ' confirmation.
                If AdvTree1.SelectedNodes.Count = 1 Then
                    DeleteNode(AdvTree1.SelectedNode)
                ElseIf AdvTree1.SelectedNodes.Count <= 0 Then
                    MessageBox.Show(ServerToken.DeployPackage("Please select a line attribute to delete."), ServerToken.DeployPackage("No Selection"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    MessageBox.Show(ServerToken.DeployPackage("Only one line attribute can be deleted at a time."), ServerToken.DeployPackage("Multiple Selection"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show(ServerToken.DeployPackage("Please select a line attribute to delete."), ServerToken.DeployPackage("No Selection"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' Removes both files of a line attribute after confirmation
    Private Function DeleteNode(attributeNode As Node) As Boolean
        Try
            Dim attributeFile As System.IO.FileInfo = TryCast(attributeNode.Tag, System.IO.FileInfo)
            If attributeFile IsNot Nothing Then
                If attributeFile.Exists Then
                    If attributeFile.Name.ToLower().EndsWith(".attr") Then
                        Dim dataFile As New System.IO.FileInfo(attributeFile.FullName.Replace(".attr", ""))
                        If dataFile IsNot Nothing Then
                            If dataFile.Exists Then
                                ' Defaults to No, so pressing Enter does not delete.
                                If MessageBox.Show(ServerToken.DeployPackage("Do you really want to delete this line attribute?"), ServerToken.DeployPackage("Delete Line Attribute"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                    ' Each delete has its own Try, so a failure on one file still
                                    ' attempts the other. The node is removed either way.
                                    Try
                                        attributeFile.Delete()
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dataFile.Delete()
                                    Catch ex As Exception
                                    End Try
                                    AdvTree1.Nodes.Remove(attributeNode)
                                    AdvTree1.RecalcLayout()
                                    AdvTree1.Refresh()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' Returns True on every path, including when the user answers No.
        Return True
    End Function

    ' Custom Name Formatting
    Public Shared Function ReplaceBetween(s As String) As String
        ' Splitting on the double quote gives {"_", "-"}. Splitting on the apostrophe gives {" ",
        ' " "}. Entries are paired by index, so "a_b-c" becomes "a b c". Both arrays must keep the
        ' same length.
        Dim sContent As String = "_""-"
        Dim sChar As Char() = New Char(0) {}
        sChar(0) = Chr(34)
        Dim strInfo As String() = sContent.Split(sChar)

        Dim bin As String = " ' "
        Dim rin As Char() = New Char(0) {}
        rin(0) = Chr(39)
        Dim binInfo As String() = bin.Split(rin)
        For i = 0 To strInfo.Count - 1
            If s.Contains(strInfo(i)) Then
                s = s.Replace(strInfo(i), binInfo(i))
            End If
        Next

        Return s
    End Function
End Class
