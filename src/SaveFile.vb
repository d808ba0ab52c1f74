Imports System.IO

''' <summary>
''' An opened save file: its blocks (Emulator.FileQueue), each holding a stack of numbered
''' entries. Load and Save are exact inverses; the layout is in README ("Save container").
''' </summary>
Public NotInheritable Class SaveFile

    Public Property Path As String

    Public Property Blocks As Emulator.FileQueue()

    Public Property IsModified As Boolean

    Public Property LastError As String

    Public Sub New(ByVal filePath As String)
        Path = filePath
        Blocks = New Emulator.FileQueue() {}
    End Sub

    Public Sub SetModified()
        IsModified = True
    End Sub

    ''' <summary>
    ''' Reads the file. A damaged file (bad length, truncated, trailing bytes) gives False and
    ''' the message in LastError; Blocks is then left empty.
    ''' </summary>
    Public Function Load() As Boolean
        Try
            Blocks = Read(File.ReadAllBytes(Path))
            IsModified = False
            Return True
        Catch ex As Exception
            Blocks = New Emulator.FileQueue() {}
            LastError = ex.Message
            Return False
        End Try
    End Function

    Public Function Save(Optional ByVal filePath As String = Nothing) As Boolean
        Try
            If filePath IsNot Nothing Then Path = filePath
            File.WriteAllBytes(Path, Write(Blocks))
            IsModified = False
            Return True
        Catch ex As Exception
            LastError = ex.Message
            Return False
        End Try
    End Function

    Public Shared Function Read(ByVal data As Byte()) As Emulator.FileQueue()
        Using input As New BinaryReader(New MemoryStream(data))
            Dim blocks As Emulator.FileQueue() = New Emulator.FileQueue(ReadLength(input) - 1) {}
            For i As Integer = 0 To blocks.Length - 1
                Dim isFolder As Boolean = input.ReadByte() <> 0
                Dim name As String = System.Text.Encoding.UTF8.GetString(ReadBytes(input))
                Dim stack As New Emulator.BitmapStack()
                For j As Integer = 1 To ReadLength(input)
                    Dim id As Integer = input.ReadInt32()
                    If stack.Entries.ContainsKey(id) Then Throw New InvalidDataException("Entry " & id & " appears twice.")
                    stack.Entries.Add(id, New Emulator.BitmapStack.StubFactory(stack, id, ReadBytes(input)))
                Next
                blocks(i) = New Emulator.FileQueue(name, isFolder, stack)
            Next
            If input.BaseStream.Position <> input.BaseStream.Length Then Throw New InvalidDataException("Bytes after the last block.")
            Return blocks
        End Using
    End Function

    Public Shared Function Write(ByVal blocks As Emulator.FileQueue()) As Byte()
        Using buffer As New MemoryStream(), output As New BinaryWriter(buffer)
            output.Write(blocks.Length)
            For Each block As Emulator.FileQueue In blocks
                output.Write(CByte(If(block.IsFolder, 1, 0)))
                WriteBytes(output, System.Text.Encoding.UTF8.GetBytes(block.DisplayName))
                output.Write(block.GetStack().Entries.Count)
                For Each entry As Emulator.BitmapStack.StubFactory In block.GetStack().Entries.Values
                    output.Write(entry.Id)
                    WriteBytes(output, entry.Data)
                Next
            Next
            output.Flush()
            Return buffer.ToArray()
        End Using
    End Function

    Private Shared Function ReadLength(ByVal input As BinaryReader) As Integer
        Dim length As Integer = input.ReadInt32()
        If length < 0 OrElse length > input.BaseStream.Length - input.BaseStream.Position Then Throw New InvalidDataException("Bad length " & length & ".")
        Return length
    End Function

    Private Shared Function ReadBytes(ByVal input As BinaryReader) As Byte()
        Return input.ReadBytes(ReadLength(input))
    End Function

    Private Shared Sub WriteBytes(ByVal output As BinaryWriter, ByVal data As Byte())
        output.Write(data.Length)
        output.Write(data)
    End Sub

End Class
