' Reads and writes binary data over a file, a caller's stream or an in-memory copy of a byte
' array, through two nested classes: DirectoryFactory wraps a BinaryReader and VectorDesigner
' wraps a BinaryWriter. In both, most members first check the closed flag and catch exceptions,
' adding them to a list exposed through Errors and returning a TemplateProvider fallback value
' instead of throwing. Multi-byte values pass through ReadBytes or WriteBytes, which reverse the
' byte order when the endian argument is BigEndian and otherwise keep stream order. The reader's
' hex searches turn the rest of the stream into a hex string, search it, and then put Position
' back where it was. The expected order is construct, read or write, then Close; after Close the
' Position getter returns a fallback and the setter does nothing. The short-named members at the
' end of each class only forward to the named methods.
Imports System.IO

''' <summary>
''' Has no members of its own; it only holds the reader class DirectoryFactory, the writer class
''' VectorDesigner and a top-level endian enum.
''' </summary>
Public NotInheritable Class IconToken

    ''' <summary>
    ''' Reader over one of three sources chosen by the constructor. Every read goes through the
    ''' reader field, so Position and Length follow whichever stream the constructor attached.
    ''' Errors accumulate in a list until ClearErrors or a Close with resetErrors True.
    ''' </summary>
    Public NotInheritable Class DirectoryFactory

        ''' <summary>
        ''' Stays Nothing if a constructor fails before creating it; members that use it then throw,
        ''' and their catch blocks record the NullReferenceException.
        ''' </summary>
        Private reader As BinaryReader
        Private filePath As String
        Private storageKind As IconToken.DirectoryFactory.ControlDesigner
        ''' <summary>
        ''' Set by the file and Stream constructors. The byte-array constructor leaves it Nothing
        ''' and fills memoryBuffer instead, so Close has to try to close both.
        ''' </summary>
        Private baseStream As Stream
        Private memoryBuffer As MemoryStream
        ''' <summary>
        ''' Gates most members. While it holds True, the Position getter returns a fallback value
        ''' and the Position setter is ignored.
        ''' </summary>
        Private closed As Boolean
        ''' <summary>
        ''' Only the file constructor's catch block writes this. ClearErrors does not reset it, so
        ''' an old message can outlive the list it came from.
        ''' </summary>
        Private lastError As String
        ''' <summary>
        ''' Collects exceptions caught by the members instead of rethrowing them. Errors hands
        ''' callers a copy of it.
        ''' </summary>
        Private exceptions As List(Of Exception)

        ''' <summary>
        ''' readWrite picks between two FileMode and FileAccess pairs, both taken from
        ''' TemplateProvider values. Every field is reset before the file is opened, so a failed
        ''' open leaves a consistent object with closed set by the catch.
        ''' </summary>
        Public Sub New(ByVal fileName As String, Optional ByVal readWrite As Boolean = False)
            reader = Nothing
            filePath = Nothing
            storageKind = CType(TemplateProvider.ProcessProject(121432), IconToken.DirectoryFactory.ControlDesigner)
            baseStream = Nothing
            memoryBuffer = Nothing
            closed = TemplateProvider.ProcessProject(121436) <> 0
            lastError = Nothing
            ' The list has to exist before ClearErrors runs, because ClearErrors calls Clear on it
            ' and would throw on Nothing.
            exceptions = New List(Of Exception)()
            ClearErrors()
            storageKind = CType(TemplateProvider.ProcessProject(121440), IconToken.DirectoryFactory.ControlDesigner)
            filePath = fileName
            Try
                If readWrite Then
                    baseStream = New System.IO.FileStream(fileName, CType(TemplateProvider.ProcessProject(121444), FileMode), CType(TemplateProvider.ProcessProject(121448), FileAccess))
                Else
                    baseStream = New System.IO.FileStream(fileName, CType(TemplateProvider.ProcessProject(121452), FileMode), CType(TemplateProvider.ProcessProject(121456), FileAccess))
                End If
                reader = New BinaryReader(baseStream)
                ' The Position setter checks closed, which at this point still holds the value
                ' assigned above. If that value reads as closed, this move is skipped, and closed
                ' is only updated on the next statement.
                Position = TemplateProvider.ProcessProject(121460)
                closed = TemplateProvider.ProcessProject(121464) <> 0
            Catch ex As Exception
                ' The exception is recorded and its message kept in lastError. Close then releases
                ' whatever was opened; its own try blocks absorb the NullReferenceExceptions for
                ' fields that were never created.
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                lastError = ex.Message
                Close(TemplateProvider.ProcessProject(121468) <> 0)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        ''' <summary>
        ''' Wraps the caller's stream directly without copying it. Close later closes both the
        ''' BinaryReader and baseStream, so the caller's stream is closed too.
        ''' </summary>
        Public Sub New(ByVal input As Stream)
            reader = Nothing
            filePath = Nothing
            storageKind = CType(TemplateProvider.ProcessProject(121472), IconToken.DirectoryFactory.ControlDesigner)
            baseStream = Nothing
            memoryBuffer = Nothing
            closed = TemplateProvider.ProcessProject(121476) <> 0
            lastError = Nothing
            exceptions = New List(Of Exception)()
            ClearErrors()
            storageKind = CType(TemplateProvider.ProcessProject(121480), IconToken.DirectoryFactory.ControlDesigner)
            baseStream = input
            Try
                reader = New BinaryReader(input)
                Position = TemplateProvider.ProcessProject(121484)
                closed = TemplateProvider.ProcessProject(121488) <> 0
            Catch ex As Exception
                ' Unlike the file constructor, this catch does not set lastError, so ErrorMessage
                ' stays Nothing after a failure here.
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Close(TemplateProvider.ProcessProject(121492) <> 0)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        ''' <summary>
        ''' Copies data into a new MemoryStream, so later changes to the caller's array do not reach
        ''' the reader. A Nothing array throws at data.Length; the catch records that and closes.
        ''' </summary>
        Public Sub New(ByVal data As Byte())
            reader = Nothing
            filePath = Nothing
            storageKind = CType(TemplateProvider.ProcessProject(121496), IconToken.DirectoryFactory.ControlDesigner)
            baseStream = Nothing
            memoryBuffer = Nothing
            closed = TemplateProvider.ProcessProject(121500) <> 0
            lastError = Nothing
            exceptions = New List(Of Exception)()
            ClearErrors()
            storageKind = CType(TemplateProvider.ProcessProject(121504), IconToken.DirectoryFactory.ControlDesigner)
            Try
                memoryBuffer = New MemoryStream()
                ' Write leaves the buffer's position just after the last copied byte. That is why
                ' Position is set again once the reader exists; otherwise the first read would
                ' start at the end.
                memoryBuffer.Position = TemplateProvider.ProcessProject(121508)
                memoryBuffer.Write(data, TemplateProvider.ProcessProject(121512), CInt(data.Length))
                memoryBuffer.Flush()
                reader = New BinaryReader(memoryBuffer)
                Position = TemplateProvider.ProcessProject(121516)
                closed = TemplateProvider.ProcessProject(121520) <> 0
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Close(TemplateProvider.ProcessProject(121524) <> 0)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        ''' <summary>
        ''' Each release step sits in its own try block, so a Nothing field or a stream that is
        ''' already closed does not skip the steps after it. The default resetErrors here is False,
        ''' so errors stay visible after Close unless the caller asks for them to be cleared.
        ''' </summary>
        Public Sub Close(Optional ByVal resetErrors As Boolean = False)
            Try
                reader.Close()
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Try
                baseStream.Close()
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Try
                memoryBuffer.Close()
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Try
                memoryBuffer.Dispose()
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            ' closed is set only after all four release attempts have run, so the members it gates
            ' stop using the streams from here on.
            closed = TemplateProvider.ProcessProject(121112) <> 0
            If resetErrors Then
                ClearErrors()
            End If
        End Sub

        Public Sub ClearErrors()
            ' Empties only the exception list; the lastError text is left untouched.
            exceptions.Clear()
        End Sub

        Public Sub Flush()
            Try
                If Not closed Then
                    ' Flushes the underlying stream, not the reader. A failure such as an already
                    ' disposed stream is recorded rather than thrown.
                    reader.BaseStream.Flush()
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        Public ReadOnly Property Errors As Exception()
            Get
                ' ToArray returns a snapshot. Errors recorded later do not show up in an array
                ' already returned, and changing the array does not touch the list.
                Return exceptions.ToArray()
            End Get
        End Property

        Public ReadOnly Property ErrorMessage As String
            Get
                Return lastError
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return closed
            End Get
        End Property

        Public ReadOnly Property Length As Long
            Get
                ' Has no closed check. After Close, or when reader is Nothing, this access throws,
                ' the catch records the exception and the fallback is returned. Each Length call
                ' on a closed reader therefore adds one more entry to Errors.
                Try
                    Return reader.BaseStream.Length
                Catch ex As Exception
                    Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                    exceptions.Add(ex)
                    Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                End Try
                Return TemplateProvider.ProcessProject(121116)
            End Get
        End Property

        ''' <summary>
        ''' Has no try block. Setting a negative value throws ArgumentOutOfRangeException from
        ''' FileStream or MemoryStream straight to the caller, and FindHex depends on its own catch
        ''' to end a backward scan that way.
        ''' </summary>
        Public Property Position As Long
            Get
                If Not closed Then
                    Return reader.BaseStream.Position
                End If
                Return TemplateProvider.ProcessProject(121120)
            End Get
            Set(ByVal value As Long)
                If Not closed Then
                    reader.BaseStream.Position = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Saves Position, moves to a TemplateProvider start, reads Length, moves again, reads that
        ''' many bytes and restores the saved position. The inner catch does not record anything, so
        ''' a CInt overflow on a stream longer than 2,147,483,647 bytes gives Nothing with nothing
        ''' added to Errors.
        ''' </summary>
        Public Function ReadAll() As Byte()
            Try
                If Not closed Then
                    Dim oldPosition As Long = Position
                    Try
                        Position = TemplateProvider.ProcessProject(121124)
                        Dim streamLength As Long = reader.BaseStream.Length
                        Position = TemplateProvider.ProcessProject(121128)
                        ' The CType to TreeNodeSite makes VB pick the endian overload of ReadBytes
                        ' rather than the Boolean chunked one. The enum value decides whether the
                        ' bytes come back reversed. BinaryReader.ReadBytes returns fewer bytes if
                        ' fewer remain after the start position.
                        Dim data As Byte() = ReadBytes(CInt(streamLength), CType(TemplateProvider.ProcessProject(121132), IconToken.DirectoryFactory.TreeNodeSite))
                        Position = oldPosition
                        Return data
                    Catch ex As Exception
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                    End Try
                    ' Reached only when the inner try failed, so the caller's position is still
                    ' restored before Nothing is returned.
                    Position = oldPosition
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' BinaryReader.Read fills buffer in place starting at index, so ByRef is not needed for
        ''' that. It returns the number of bytes actually read, which can be below count near the
        ''' end and 0 at the end. A closed reader or a failure returns the TemplateProvider
        ''' fallback.
        ''' </summary>
        Public Function Read(ByRef buffer As Byte(), ByVal index As Integer, ByVal count As Integer) As Integer
            Try
                If Not closed Then
                    Return reader.Read(buffer, index, count)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121136)
        End Function

        Public Function ReadToPosition(ByVal endPosition As Long) As Byte()
            Try
                If Not closed Then
                    ' For example, with Position 10 and endPosition 16 the count is 6, and when
                    ' those bytes exist Position ends at 16. A count below the TemplateProvider
                    ' threshold returns Nothing without moving, and a count beyond Integer range
                    ' makes CInt throw, which is recorded.
                    Dim count As Long = endPosition - Position
                    If count >= TemplateProvider.ProcessProject(121140) Then
                        Return reader.ReadBytes(CInt(count))
                    End If
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Builds the result in a List(Of Byte) and stops once its count reaches count or a
        ''' chunk comes back empty, then trims it to count. Each chunk is read right after a
        ''' Skip, so the skipped bytes are not part of the result.
        ''' </summary>
        Public Function ReadBytes(ByVal count As Integer, ByVal inChunks As Boolean) As Byte()
            Try
                If Not closed Then
                    Dim data As Byte() = Nothing
                    If inChunks Then
                        Dim buffer As List(Of Byte) = New List(Of Byte)()
                        ' For example, with count 10, if the chunks add up to 16 bytes,
                        ' RemoveRange(10, 6) trims the last 6 so that exactly count bytes are
                        ' returned.
                        While buffer.Count < count
                            Skip(TemplateProvider.ProcessProject(121144))
                            Dim chunk As Byte() = reader.ReadBytes(TemplateProvider.ProcessProject(121148))
                            ' An empty chunk means the read position has passed the end; Skip can
                            ' move there, because FileStream and MemoryStream allow a position
                            ' beyond Length. Without this exit the loop would never finish once
                            ' the stream runs out.
                            If chunk.Length = 0 Then Exit While
                            buffer.AddRange(chunk)
                            ServerToken.cis()
                        End While
                        If buffer.Count > count Then buffer.RemoveRange(count, buffer.Count - count)
                        Return buffer.ToArray()
                    End If
                    ' The non-chunked path returns BinaryReader.ReadBytes as is, with no reversal
                    ' and no skipping.
                    data = reader.ReadBytes(count)
                    Return data
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Reads up to count bytes and, for BigEndian, reverses the whole array in place; for
        ''' example 01 02 03 04 comes back as 04 03 02 01. Near the end of the stream only the bytes
        ''' that remain are reversed. A negative count throws inside BinaryReader and gives Nothing.
        ''' </summary>
        Public Function ReadBytes(ByVal count As Integer, Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.LittleEndian) As Byte()
            Try
                If Not closed Then
                    Dim data As Byte() = reader.ReadBytes(count)
                    If endian = IconToken.DirectoryFactory.TreeNodeSite.BigEndian Then
                        Array.Reverse(data)
                        Return data
                    End If
                    Return data
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' BitConverter reads in the machine's byte order. On a little-endian machine, a four-byte
        ''' array 00 00 00 01 read with the default BigEndian is reversed to 01 00 00 00 and decodes
        ''' as 1. If too few bytes remain, BitConverter throws, the fallback is returned and
        ''' Position has still advanced.
        ''' </summary>
        Public Function ReadInt32(Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.BigEndian) As Integer
            Try
                If Not closed Then
                    Return BitConverter.ToInt32(ReadBytes(TemplateProvider.ProcessProject(121152), endian), TemplateProvider.ProcessProject(121156))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121160)
        End Function

        ''' <summary>
        ''' Same path as ReadInt32, decoded as unsigned, so a value with the top bit set comes back
        ''' as a large positive number instead of a negative one.
        ''' </summary>
        Public Function ReadUInt32(Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.BigEndian) As UInteger
            Try
                If Not closed Then
                    Return BitConverter.ToUInt32(ReadBytes(TemplateProvider.ProcessProject(121164), endian), TemplateProvider.ProcessProject(121168))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return CUInt(TemplateProvider.ProcessProject(121172))
        End Function

        ''' <summary>
        ''' Same path as ReadInt32 at 16-bit width. The byte count and the start index for
        ''' BitConverter come from TemplateProvider values.
        ''' </summary>
        Public Function ReadInt16(Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.BigEndian) As Short
            Try
                If Not closed Then
                    Return BitConverter.ToInt16(ReadBytes(TemplateProvider.ProcessProject(121176), endian), TemplateProvider.ProcessProject(121180))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return CShort(TemplateProvider.ProcessProject(121184))
        End Function

        ''' <summary>
        ''' Unsigned 16-bit form of the same read-reverse-decode path, with the same fallback when
        ''' too few bytes remain.
        ''' </summary>
        Public Function ReadUInt16(Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.BigEndian) As UShort
            Try
                If Not closed Then
                    Return BitConverter.ToUInt16(ReadBytes(TemplateProvider.ProcessProject(121188), endian), TemplateProvider.ProcessProject(121192))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return CUShort(TemplateProvider.ProcessProject(121196))
        End Function

        ''' <summary>
        ''' Decodes IEEE single-precision from the possibly reversed bytes. Unlike the integer
        ''' reads, the fallback comes from TemplateProvider.cfz.
        ''' </summary>
        Public Function ReadSingle(Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.BigEndian) As Single
            Try
                If Not closed Then
                    Return BitConverter.ToSingle(ReadBytes(TemplateProvider.ProcessProject(121200), endian), TemplateProvider.ProcessProject(121204))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.cfz(121208)
        End Function

        ''' <summary>
        ''' 64-bit form of the same path. A short read near the end of the stream leaves
        ''' BitConverter with too few bytes, so the fallback is returned.
        ''' </summary>
        Public Function ReadInt64(Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.BigEndian) As Long
            Try
                If Not closed Then
                    Return BitConverter.ToInt64(ReadBytes(TemplateProvider.ProcessProject(121212), endian), TemplateProvider.ProcessProject(121216))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121220)
        End Function

        ''' <summary>
        ''' Unsigned 64-bit form. The fallback value is converted with CULng before it is returned.
        ''' </summary>
        Public Function ReadUInt64(Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.BigEndian) As ULong
            Try
                If Not closed Then
                    Return BitConverter.ToUInt64(ReadBytes(TemplateProvider.ProcessProject(121224), endian), TemplateProvider.ProcessProject(121228))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return CULng(TemplateProvider.ProcessProject(121232))
        End Function

        ''' <summary>
        ''' Indexes the array returned by ReadBytes. At the end of the stream that array is empty,
        ''' so indexing throws, the catch records it and the fallback byte is returned; the returned
        ''' value alone cannot tell data from failure.
        ''' </summary>
        Public Function ReadByte() As Byte
            Try
                If Not closed Then
                    Return ReadBytes(TemplateProvider.ProcessProject(121236), CType(TemplateProvider.ProcessProject(121240), IconToken.DirectoryFactory.TreeNodeSite))(TemplateProvider.ProcessProject(121244))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return CByte(TemplateProvider.ProcessProject(121248))
        End Function

        ''' <summary>
        ''' Reads count bytes, reversed for BigEndian, and converts them through BytesToHex. It
        ''' returns Nothing when closed, on failure, or when fewer bytes than the TemplateProvider
        ''' threshold came back. Position advances by the bytes read, and the search methods undo
        ''' that.
        ''' </summary>
        Public Function ReadHexString(ByVal count As Integer, Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.LittleEndian) As String
            Try
                If Not closed Then
                    Dim data As Byte() = ReadBytes(count, endian)
                    If data IsNot Nothing Then
                        If CInt(data.Length) >= TemplateProvider.ProcessProject(121252) Then
                            Return BytesToHex(data)
                        End If
                    End If
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Decodes as UTF-8 after the optional reversal. Encoding.UTF8 replaces invalid sequences
        ''' with U+FFFD instead of throwing, and a Nothing array from ReadBytes makes GetString
        ''' throw, which is recorded.
        ''' </summary>
        Public Function ReadString(ByVal count As Integer, Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.LittleEndian) As String
            Try
                If Not closed Then
                    Return System.Text.Encoding.UTF8.GetString(ReadBytes(count, endian))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        Public Function ReadNullTerminatedString() As String
            ' Starts at a TemplateProvider value that doubles as a "not captured" marker for the
            ' restore at the end of the method.
            Dim oldPosition As Long = TemplateProvider.ProcessProject(121256)
            Try
                If Not closed Then
                    oldPosition = Position
                    Dim endPosition As Long = TemplateProvider.ProcessProject(121260)
                    ' Bounds the byte-by-byte scan by the bytes left between Position and Length.
                    Dim lastIndex As Integer = CInt(Length - Position)
                    Dim index As Integer = TemplateProvider.ProcessProject(121264)
                    While index <= lastIndex
                        ' When the zero byte is found, endPosition is the position just after it,
                        ' so the terminator is included in the length. For example, a string at 20
                        ' with its zero at 24 gives endPosition 25 and a 5-byte read. Replace then
                        ' removes an AspectResolver string from the decoded text.
                        If ReadByte() = 0 Then
                            endPosition = Position
                            Exit While
                        End If
                        ServerToken.cis()
                        index += TemplateProvider.ProcessProject(121268)
                    End While
                    ' Rewinding before the read makes ReadString start at the first character. On
                    ' return, Position sits just past the terminator.
                    Position = oldPosition
                    Return ReadString(CInt(endPosition - Position), CType(TemplateProvider.ProcessProject(121272), IconToken.DirectoryFactory.TreeNodeSite)).Replace(AspectResolver.ProcessProject(25572), "")
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            ' Reached only when the reader is closed or something failed. Position is restored
            ' only if oldPosition was captured, that is, if it differs from the marker value.
            Try
                If oldPosition <> TemplateProvider.ProcessProject(121276) Then
                    Position = oldPosition
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' The bytes are always read with one fixed TemplateProvider endian. The endian argument
        ''' only chooses the decoder: BigEndianUnicode reads 00 41 as "A", while Unicode (UTF-16
        ''' little-endian) reads 41 00 as "A". An odd trailing byte decodes as U+FFFD.
        ''' </summary>
        Public Function ReadUnicodeString(ByVal count As Integer, ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As String
            Try
                If Not closed Then
                    Dim data As Byte() = ReadBytes(count, CType(TemplateProvider.ProcessProject(121280), IconToken.DirectoryFactory.TreeNodeSite))
                    If endian = IconToken.DirectoryFactory.TreeNodeSite.BigEndian Then
                        Return System.Text.Encoding.BigEndianUnicode.GetString(data)
                    End If
                    Return System.Text.Encoding.Unicode.GetString(data)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Walks forward from the current position until a hex comparison matches an AspectResolver
        ''' string or Length is reached. It then rewinds and decodes count bytes as UTF-16 in the
        ''' chosen byte order. An exception during the scan ends it quietly, and the count so far is
        ''' used.
        ''' </summary>
        Public Function ReadNullTerminatedUnicodeString(ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As String
            Try
                If Not closed Then
                    Dim oldPosition As Long = Position
                    Dim searchPosition As Long = Position
                    Dim count As Integer = TemplateProvider.ProcessProject(121284)
                    Do
                        Try
                            If searchPosition >= Length Then
                                ' If no match is found before the end, count becomes every byte
                                ' from the start to Length.
                                count = CInt(Length - oldPosition)
                                Exit Do
                            End If
                            Position = searchPosition
                            ' The third argument of String.Compare is ignoreCase, taken from a
                            ' TemplateProvider value. A result of 0 means the hex read at
                            ' searchPosition equals the target.
                            If String.Compare(ReadHexString(TemplateProvider.ProcessProject(121288), CType(TemplateProvider.ProcessProject(121292), IconToken.DirectoryFactory.TreeNodeSite)), AspectResolver.ProcessProject(111280), TemplateProvider.ProcessProject(121296) <> 0) = 0 Then
                                count += TemplateProvider.ProcessProject(121300)
                                ' Decimal.Ceiling rounds any fraction up, so for example 6.5
                                ' becomes 7 before it is converted to Integer.
                                count = Convert.ToInt32(Decimal.Ceiling(New Decimal(count * TemplateProvider.ProcessProject(121304))))
                                Exit Do
                            End If
                            count += TemplateProvider.ProcessProject(121308)
                            searchPosition += TemplateProvider.ProcessProject(121312)
                        Catch ex As Exception
                            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                            Exit Do
                        End Try
                        ServerToken.cis()
                    Loop
                    ' Rewinding is required because the comparisons moved Position. The final
                    ' ReadBytes must start where the scan began.
                    Position = oldPosition
                    Dim data As Byte() = ReadBytes(count, CType(TemplateProvider.ProcessProject(121316), IconToken.DirectoryFactory.TreeNodeSite))
                    If endian = IconToken.DirectoryFactory.TreeNodeSite.BigEndian Then
                        Return System.Text.Encoding.BigEndianUnicode.GetString(data)
                    End If
                    Return System.Text.Encoding.Unicode.GetString(data)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Removes two AspectResolver strings from hex, turns everything from Position to the end
        ''' into hex, and looks for the first match at an aligned character index. It returns
        ''' startPosition plus the index divided, as an integer, by the alignment value. A Nothing
        ''' from ReadHexString makes Contains throw, and that is recorded.
        ''' </summary>
        Public Function IndexOfHex(ByVal hex As String) As Long
            Try
                If Not closed Then
                    hex = hex.Replace(AspectResolver.ProcessProject(19403), "").Replace(AspectResolver.ProcessProject(1586), "")
                    Dim startPosition As Long = Position
                    Dim remaining As String = ReadHexString(CInt(Length - startPosition), CType(TemplateProvider.ProcessProject(121320), IconToken.DirectoryFactory.TreeNodeSite))
                    If remaining.Contains(hex) Then
                        Dim index As Integer = remaining.IndexOf(hex, 0)
                        ' A match at an index that is not a multiple of the TemplateProvider value
                        ' is rejected, and the search resumes one character later.
                        While index >= 0 AndAlso index Mod TemplateProvider.ProcessProject(121324) <> 0
                            index = remaining.IndexOf(hex, index + 1)
                        End While
                        If index >= 0 Then
                            Position = startPosition
                            ' The \ operator truncates. Position is reset to startPosition before
                            ' returning, because ReadHexString moved it to the end.
                            Return index \ TemplateProvider.ProcessProject(121324) + startPosition
                        End If
                    End If
                    Position = startPosition
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121328)
        End Function

        Public Sub Skip(ByVal count As Integer)
            ' A closed object makes this a no-op, because the getter returns the fallback and the
            ' setter is ignored. A negative count moves backward, and a resulting negative
            ' position throws out of Skip, which has no try block.
            Position = Position + count
        End Sub

        ''' <summary>
        ''' Searches forward by default, or backward for reverse, from startPosition when it differs
        ''' from a TemplateProvider value and otherwise from the current position. It reports the
        ''' result through offset and restores Position in every path that reaches a return.
        ''' </summary>
        Public Function FindHex(ByVal hex As String, ByRef offset As Long, Optional ByVal reverse As Boolean = False, Optional ByVal startPosition As Long = -1) As Boolean
            Try
                Dim oldPosition As Long = Position
                If Not closed Then
                    Try
                        If startPosition <> TemplateProvider.ProcessProject(121332) Then
                            Position = startPosition
                        End If
                        If reverse Then
                            ' Steps back by a TemplateProvider value and compares at each step,
                            ' reading a byte count derived from hex.Length. The loop has no bound
                            ' of its own: it ends on a match, or when searchPosition goes negative
                            ' and the Position setter throws into the inner catch.
                            Dim searchPosition As Long = Position
                            Do
                                Position = searchPosition
                                If String.Compare(ReadHexString(CInt(Math.Round(hex.Length / TemplateProvider.cga(121336))), CType(TemplateProvider.ProcessProject(121344), IconToken.DirectoryFactory.TreeNodeSite)), hex, TemplateProvider.ProcessProject(121348) <> 0) = 0 Then
                                    Exit Do
                                End If
                                searchPosition -= TemplateProvider.ProcessProject(121352)
                                ServerToken.cis()
                            Loop
                            Position = oldPosition
                            ' In reverse mode the offset is the absolute stream position of the
                            ' match. In forward mode it is relative to where the search began.
                            offset = searchPosition
                            Return TemplateProvider.ProcessProject(121356) <> 0
                        End If
                        Dim remaining As String = ReadHexString(CInt(Length - Position), CType(TemplateProvider.ProcessProject(121360), IconToken.DirectoryFactory.TreeNodeSite))
                        Dim index As Integer = remaining.IndexOf(hex, 0)
                        ' Each byte takes two hex characters, so only even indexes are byte
                        ' boundaries. For example, a match at index 3 is rejected, and the search
                        ' resumes from index 4.
                        While index >= 0 AndAlso index Mod 2 <> 0
                            index = remaining.IndexOf(hex, index + 1)
                        End While
                        If index >= 0 Then
                            ' A match right at the search start reports a TemplateProvider value
                            ' as the offset instead of the computed one.
                            If remaining.StartsWith(hex) Then
                                Position = oldPosition
                                offset = TemplateProvider.ProcessProject(121364)
                                Return TemplateProvider.ProcessProject(121368) <> 0
                            End If
                            Position = oldPosition
                            ' Math.Round rounds halves to even, so 2.5 becomes 2 and 3.5 becomes
                            ' 4. The divisor comes from TemplateProvider.cga.
                            offset = CLng(Math.Round(Math.Round(index / TemplateProvider.cga(121372))))
                            Return TemplateProvider.ProcessProject(121380) <> 0
                        End If
                    Catch ex As Exception
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                    End Try
                End If
                ' A forward search with no match, or a failure caught by the inner catch, ends up
                ' here, and then the fallback offset and result are returned.
                Position = oldPosition
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            offset = TemplateProvider.ProcessProject(121384)
            Return TemplateProvider.ProcessProject(121388) <> 0
        End Function

        ''' <summary>
        ''' Collects the relative offsets of aligned matches from the current position to the end.
        ''' offsets is Nothing unless the number found reaches a TemplateProvider threshold.
        ''' </summary>
        Public Function FindAllHex(ByVal hex As String, ByRef offsets As Long()) As Boolean
            Try
                Dim oldPosition As Long = Position
                If Not closed Then
                    Try
                        Dim remaining As String = ReadHexString(CInt(Length - Position), CType(TemplateProvider.ProcessProject(121392), IconToken.DirectoryFactory.TreeNodeSite))
                        If remaining.Contains(hex) Then
                            Dim found As List(Of Long) = New List(Of Long)()
                            Dim startIndex As Integer = TemplateProvider.ProcessProject(121396)
                            Do
                                Try
                                    Dim index As Integer = remaining.IndexOf(hex, startIndex)
                                    While index >= 0 AndAlso index Mod 2 <> 0
                                        index = remaining.IndexOf(hex, index + 1)
                                    End While
                                    ' The next search starts after the whole match, so overlapping
                                    ' matches are not reported. For example, "AAAA" in "AAAAAA" is
                                    ' matched at 0, the next search starts at 4, and the match at
                                    ' 2 is never seen.
                                    startIndex = index + hex.Length
                                    ' The loop ends once index is not above a TemplateProvider
                                    ' value, or its offset is already in the list, which keeps
                                    ' duplicates out.
                                    If index > TemplateProvider.ProcessProject(121400) AndAlso Not found.Contains(CLng(Math.Round(index / TemplateProvider.cga(121404)))) Then
                                        found.Add(CLng(Math.Round(index / TemplateProvider.cga(121412))))
                                    Else
                                        Exit Do
                                    End If
                                Catch ex As Exception
                                    Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                                    Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                                    ' IndexOf throws ArgumentOutOfRangeException when startIndex
                                    ' passes the end of the string. This catch ends the loop and
                                    ' keeps the offsets already found.
                                    Exit Do
                                End Try
                                ServerToken.cis()
                            Loop
                            ' Below the threshold, control falls through to the restore and
                            ' returns offsets as Nothing.
                            If found.Count >= TemplateProvider.ProcessProject(121420) Then
                                Position = oldPosition
                                offsets = found.ToArray()
                                Return TemplateProvider.ProcessProject(121424) <> 0
                            End If
                        End If
                    Catch ex As Exception
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                    End Try
                End If
                Position = oldPosition
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            offsets = Nothing
            Return TemplateProvider.ProcessProject(121428) <> 0
        End Function

        Private Function BytesToHex(ByVal data As Byte()) As String
            ' BitConverter.ToString writes two uppercase hex digits per byte joined by hyphens;
            ' for example {10, 255} becomes "0A-FF". An AspectResolver string is then removed. The
            ' forward searches compare case-sensitively, so their hex arguments must use uppercase
            ' letters to match; only the reverse FindHex path passes an ignoreCase flag.
            Return BitConverter.ToString(data).Replace(AspectResolver.ProcessProject(19403), "")
        End Function

        ' The names the obfuscated callers use for the members above.
        Public Property DeployPackage As Long
            Get
                ' Another name for Position, with the same closed behavior.
                Return Position
            End Get
            Set(ByVal value As Long)
                Position = value
            End Set
        End Property

        Public ReadOnly Property DeployPackage(ByVal count As Integer, Optional ByVal endian As IconToken.DirectoryFactory.TreeNodeSite = IconToken.DirectoryFactory.TreeNodeSite.LittleEndian) As String
            Get
                ' The Get reads from the stream, so each access advances Position, and reading it
                ' twice in a row returns different text.
                Return ReadString(count, endian)
            End Get
        End Property

        Public Function ProcessProject() As Long
            ' Forwards to Length, including the recorded error when the reader is closed.
            Return Length
        End Function

        Public Function ProcessProject(ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As Integer
            ' Overload resolution uses the argument type: a TreeNodeSite value selects this
            ' ReadInt32 form, while a plain Integer selects the Skip overload.
            Return ReadInt32(endian)
        End Function

        Public Function ProcessProject(ByVal count As Integer, ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As Byte()
            ' Forwards to the endian form of ReadBytes, which reverses the bytes for BigEndian.
            Return ReadBytes(count, endian)
        End Function

        Public Sub ProcessProject(ByVal resetErrors As Boolean)
            ' Forwards to Close; True also clears the recorded errors.
            Close(resetErrors)
        End Sub

        Public Sub ProcessProject(ByVal count As Integer)
            ' Forwards to Skip, so a negative position still throws to the caller.
            Skip(count)
        End Sub

        Public Function clu(ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As UInteger
            ' Forwards to ReadUInt32, with the endian required instead of defaulting to BigEndian.
            Return ReadUInt32(endian)
        End Function

        Public Function clv(ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As Short
            ' Forwards to ReadInt16 with an explicit endian.
            Return ReadInt16(endian)
        End Function

        Public Function clw(ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As UShort
            ' Forwards to ReadUInt16 with an explicit endian.
            Return ReadUInt16(endian)
        End Function

        Public Function clx(ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As Single
            ' Forwards to ReadSingle, whose fallback comes from TemplateProvider.cfz.
            Return ReadSingle(endian)
        End Function

        Public Function cly(ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As Long
            ' Forwards to ReadInt64 with an explicit endian.
            Return ReadInt64(endian)
        End Function

        Public Function clz(ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As ULong
            ' Forwards to ReadUInt64 with an explicit endian.
            Return ReadUInt64(endian)
        End Function

        Public Function clr() As Byte
            ' Forwards to ReadByte, including its fallback at the end of the stream.
            Return ReadByte()
        End Function

        Public Function clt(ByVal count As Integer, ByVal endian As IconToken.DirectoryFactory.TreeNodeSite) As String
            ' Forwards to ReadHexString, so Position advances by count bytes.
            Return ReadHexString(count, endian)
        End Function

        ''' <summary>
        ''' Storage kinds for the reader. Each constructor stores one in storageKind through a cast
        ''' from a TemplateProvider value.
        ''' </summary>
        Public Enum ControlDesigner As Integer
            File = 0
            Stream = 1
            Memory = 2
        End Enum

        ''' <summary>
        ''' In the reader, BigEndian reverses the bytes read and LittleEndian keeps them in stream
        ''' order. Numeric reads default to BigEndian, while byte, hex and string reads default to
        ''' LittleEndian.
        ''' </summary>
        Public Enum TreeNodeSite As Integer
            BigEndian = 0
            LittleEndian = 1
        End Enum

    End Class

    ''' <summary>
    ''' Writer over a self-created file, a named file, a caller's stream or an in-memory copy of a
    ''' byte array. When the storage kind is TempFile, GetBytes hands the written contents back and
    ''' starts a fresh temporary file. Close can delete the file through ServerToken when
    ''' deleteOnClose is set.
    ''' </summary>
    Public NotInheritable Class VectorDesigner

        ''' <summary>
        ''' Every write goes through this BinaryWriter, and Position and Length read its BaseStream.
        ''' </summary>
        Private writer As BinaryWriter
        Private filePath As String
        Private storageKind As IconToken.VectorDesigner.RegistryTable
        Private baseStream As Stream
        Private memoryBuffer As MemoryStream
        Private closed As Boolean
        ''' <summary>
        ''' When set, Close passes filePath to ServerToken.cir, and that call's result decides both
        ''' the return value and whether closed is updated.
        ''' </summary>
        Private deleteOnClose As Boolean
        Private exceptions As List(Of Exception)

        ''' <summary>
        ''' Picks an unused file name, hands a zero-filled array for it to ServerToken.SearchPage,
        ''' makes two late-bound calls, and opens the file for writing. A failure in the open is
        ''' recorded and followed by Close.
        ''' </summary>
        Public Sub New()
            writer = Nothing
            filePath = Nothing
            storageKind = CType(TemplateProvider.ProcessProject(121848), IconToken.VectorDesigner.RegistryTable)
            baseStream = Nothing
            memoryBuffer = Nothing
            closed = TemplateProvider.ProcessProject(121852) <> 0
            deleteOnClose = TemplateProvider.ProcessProject(121856) <> 0
            exceptions = New List(Of Exception)()
            ClearErrors()
            storageKind = CType(TemplateProvider.ProcessProject(121860), IconToken.VectorDesigner.RegistryTable)
            ' Tries new candidate names up to a TemplateProvider bound. If every candidate already
            ' exists, filePath stays Nothing, the FileStream constructor below throws, and the
            ' catch records the exception.
            Dim attempt As Integer = TemplateProvider.ProcessProject(121864)
            Do
                Dim fileName As String = ServerToken.chx(ServerToken.cit(TemplateProvider.ProcessProject(121868)))
                ' String.Concat adds no separator, so ServerToken.DeployPackage() must end with
                ' one for the file to land inside that directory.
                If Not My.Computer.FileSystem.FileExists(String.Concat(ServerToken.DeployPackage(), fileName)) Then
                    filePath = String.Concat(ServerToken.DeployPackage(), fileName)
                    Exit Do
                End If
                ServerToken.cis()
                attempt += TemplateProvider.ProcessProject(121872)
            Loop While attempt <= TemplateProvider.ProcessProject(121876)
            Dim written As Boolean = ServerToken.SearchPage(filePath, New Byte(TemplateProvider.ProcessProject(121880) - 1) {}, TemplateProvider.ProcessProject(121884) <> 0)
            Try
                ' CObj turns these into late-bound calls, which compile only with Option Strict
                ' Off. Any exception they raise is swallowed, so construction continues
                ' regardless.
                CObj(My.Computer).ProcessProject.ProcessProject(Me)
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Try
                CObj(My.Computer).ProcessProject.ProcessProject(filePath)
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            deleteOnClose = TemplateProvider.ProcessProject(121888) <> 0
            Try
                ' The FileShare mode comes from a TemplateProvider value. The stream position is
                ' set both directly and through Position.
                baseStream = New System.IO.FileStream(filePath, CType(TemplateProvider.ProcessProject(121892), FileMode), CType(TemplateProvider.ProcessProject(121896), FileAccess), CType(TemplateProvider.ProcessProject(121900), FileShare))
                baseStream.Position = TemplateProvider.ProcessProject(121904)
                writer = New BinaryWriter(baseStream)
                Position = TemplateProvider.ProcessProject(121908)
                closed = TemplateProvider.ProcessProject(121912) <> 0
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                ' The Boolean returned by Close is not used here.
                Dim closedOk As Boolean = Close(TemplateProvider.ProcessProject(121916) <> 0)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        ''' <summary>
        ''' Unlike the reader's file constructor, there is no read/write switch; FileMode and
        ''' FileAccess both come from TemplateProvider values.
        ''' </summary>
        Public Sub New(ByVal fileName As String)
            writer = Nothing
            filePath = Nothing
            storageKind = CType(TemplateProvider.ProcessProject(121920), IconToken.VectorDesigner.RegistryTable)
            baseStream = Nothing
            memoryBuffer = Nothing
            closed = TemplateProvider.ProcessProject(121924) <> 0
            deleteOnClose = TemplateProvider.ProcessProject(121928) <> 0
            exceptions = New List(Of Exception)()
            ClearErrors()
            storageKind = CType(TemplateProvider.ProcessProject(121932), IconToken.VectorDesigner.RegistryTable)
            filePath = fileName
            deleteOnClose = TemplateProvider.ProcessProject(121936) <> 0
            Try
                baseStream = New System.IO.FileStream(fileName, CType(TemplateProvider.ProcessProject(121940), FileMode), CType(TemplateProvider.ProcessProject(121944), FileAccess))
                writer = New BinaryWriter(baseStream)
                Position = TemplateProvider.ProcessProject(121948)
                closed = TemplateProvider.ProcessProject(121952) <> 0
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Dim closedOk As Boolean = Close(TemplateProvider.ProcessProject(121956) <> 0)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        ''' <summary>
        ''' The caller's stream is used as is, and Close closes it.
        ''' </summary>
        Public Sub New(ByVal output As Stream)
            writer = Nothing
            filePath = Nothing
            storageKind = CType(TemplateProvider.ProcessProject(121960), IconToken.VectorDesigner.RegistryTable)
            baseStream = Nothing
            memoryBuffer = Nothing
            closed = TemplateProvider.ProcessProject(121964) <> 0
            deleteOnClose = TemplateProvider.ProcessProject(121968) <> 0
            exceptions = New List(Of Exception)()
            ClearErrors()
            storageKind = CType(TemplateProvider.ProcessProject(121972), IconToken.VectorDesigner.RegistryTable)
            baseStream = output
            deleteOnClose = TemplateProvider.ProcessProject(121976) <> 0
            Try
                writer = New BinaryWriter(output)
                Position = TemplateProvider.ProcessProject(121980)
                closed = TemplateProvider.ProcessProject(121984) <> 0
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Dim closedOk As Boolean = Close(TemplateProvider.ProcessProject(121988) <> 0)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        ''' <summary>
        ''' Writes go into a private MemoryStream holding a copy of data. baseStream stays Nothing
        ''' in this mode, so GetStream returns Nothing.
        ''' </summary>
        Public Sub New(ByVal data As Byte())
            writer = Nothing
            filePath = Nothing
            storageKind = CType(TemplateProvider.ProcessProject(121992), IconToken.VectorDesigner.RegistryTable)
            baseStream = Nothing
            memoryBuffer = Nothing
            closed = TemplateProvider.ProcessProject(121996) <> 0
            deleteOnClose = TemplateProvider.ProcessProject(122000) <> 0
            exceptions = New List(Of Exception)()
            ClearErrors()
            storageKind = CType(TemplateProvider.ProcessProject(122004), IconToken.VectorDesigner.RegistryTable)
            deleteOnClose = TemplateProvider.ProcessProject(122008) <> 0
            Try
                memoryBuffer = New MemoryStream()
                ' Write leaves the buffer's position at its end. The later Position assignment
                ' sets where the first write lands, and writes from there overwrite the copied
                ' bytes.
                memoryBuffer.Position = TemplateProvider.ProcessProject(122012)
                memoryBuffer.Write(data, TemplateProvider.ProcessProject(122016), CInt(data.Length))
                memoryBuffer.Flush()
                writer = New BinaryWriter(memoryBuffer)
                Position = TemplateProvider.ProcessProject(122020)
                closed = TemplateProvider.ProcessProject(122024) <> 0
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Dim closedOk As Boolean = Close(TemplateProvider.ProcessProject(122028) <> 0)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        ''' <summary>
        ''' Flushes before closing so buffered bytes reach the stream. Each step absorbs its own
        ''' exception, including the NullReferenceException from whichever of baseStream and
        ''' memoryBuffer is Nothing. The default resetErrors here is True, the opposite of the
        ''' reader.
        ''' </summary>
        Public Function Close(Optional ByVal resetErrors As Boolean = True) As Boolean
            Try
                writer.Flush()
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Try
                baseStream.Close()
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Try
                memoryBuffer.Close()
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Try
                memoryBuffer.Dispose()
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            If resetErrors Then
                ClearErrors()
            End If
            If deleteOnClose Then
                ' When cir returns False, closed is not updated and the result comes from another
                ' TemplateProvider value, even though the streams were closed above.
                If ServerToken.cir(filePath) Then
                    closed = TemplateProvider.ProcessProject(121528) <> 0
                    Return TemplateProvider.ProcessProject(121532) <> 0
                Else
                    Return TemplateProvider.ProcessProject(121536) <> 0
                End If
            Else
                closed = TemplateProvider.ProcessProject(121540) <> 0
                Return closed
            End If
        End Function

        Public Sub ClearErrors()
            exceptions.Clear()
        End Sub

        Public Sub Flush()
            Try
                If Not closed Then
                    writer.BaseStream.Flush()
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
        End Sub

        Public Sub Skip(ByVal count As Integer)
            ' FileStream and MemoryStream both allow a position beyond Length, and the next write
            ' extends the stream up to that point.
            Position = Position + count
        End Sub

        Public ReadOnly Property Errors As Exception()
            Get
                ' Returns a snapshot copy of the recorded exceptions.
                Return exceptions.ToArray()
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return closed
            End Get
        End Property

        Public ReadOnly Property Length As Long
            Get
                ' Has no closed check, so after Close each call records an exception and returns
                ' the fallback.
                Try
                    Return writer.BaseStream.Length
                Catch ex As Exception
                    Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                    exceptions.Add(ex)
                    Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                End Try
                Return TemplateProvider.ProcessProject(121544)
            End Get
        End Property

        ''' <summary>
        ''' The setter has no try block, so a negative value throws to the caller instead of being
        ''' recorded.
        ''' </summary>
        Public Property Position As Long
            Get
                If Not closed Then
                    Return writer.BaseStream.Position
                End If
                Return TemplateProvider.ProcessProject(121548)
            End Get
            Set(ByVal value As Long)
                If Not closed Then
                    writer.BaseStream.Position = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Acts only for TempFile storage while open: it flushes and closes the file, fetches its
        ''' contents through ServerToken.ProcessProject, then switches to a fresh temporary file and
        ''' reopens it. Every other case returns Nothing.
        ''' </summary>
        Public Function GetBytes() As Byte()
            Try
                If Not closed Then
                    If storageKind = IconToken.VectorDesigner.RegistryTable.TempFile Then
                        Try
                            writer.Flush()
                        Catch ex As Exception
                            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                        End Try
                        Try
                            baseStream.Close()
                        Catch ex As Exception
                            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                        End Try
                        Dim data As Byte() = Nothing
                        ' data goes in as Nothing, and the call's Boolean result decides whether
                        ' the writer moves on to a new file or stays closed.
                        If ServerToken.ProcessProject(filePath, data, CLng(TemplateProvider.ProcessProject(121552))) Then
                            storageKind = CType(TemplateProvider.ProcessProject(121556), IconToken.VectorDesigner.RegistryTable)
                            ' Path.GetTempFileName creates an empty file and returns its path, so
                            ' the FileStream opens a file that already exists.
                            filePath = System.IO.Path.GetTempFileName()
                            deleteOnClose = TemplateProvider.ProcessProject(121560) <> 0
                            Try
                                baseStream = New System.IO.FileStream(filePath, CType(TemplateProvider.ProcessProject(121564), FileMode), CType(TemplateProvider.ProcessProject(121568), FileAccess))
                                writer = New BinaryWriter(baseStream)
                                Position = TemplateProvider.ProcessProject(121572)
                                closed = TemplateProvider.ProcessProject(121576) <> 0
                            Catch ex As Exception
                                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                                Dim closedOk As Boolean = Close(TemplateProvider.ProcessProject(121580) <> 0)
                                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
                            End Try
                            ' data is returned even if reopening the new file failed and the catch
                            ' above closed the writer.
                            Return data
                        Else
                            ' The stream was already closed above, so the writer is marked closed
                            ' and later writes are refused.
                            closed = True
                        End If
                    End If
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return Nothing
        End Function

        Public Function GetStream() As Stream
            ' Returns the field directly. It is Nothing in byte-array mode, and after GetBytes it
            ' is a different stream, so a reference held from earlier may point to a closed
            ' stream.
            Return baseStream
        End Function

        Public Function WriteBlocks(ByVal data As Byte(), ByVal padded As Boolean, Optional ByVal blockSize As Long = 4) As Boolean
            Try
                If Not closed Then
                    If padded Then
                        ' lastBlock comes from the data length divided by blockSize, less a
                        ' TemplateProvider value, rounded up so that a short last block is written
                        ' too. The loop includes lastBlock.
                        Dim lastBlock As Integer = CInt(Math.Ceiling(CInt(data.Length) / blockSize - TemplateProvider.cga(121584)))
                        Dim block As Integer = TemplateProvider.ProcessProject(121592)
                        While block <= lastBlock
                            ' Before each block, blockSize bytes are written from a fresh
                            ' zero-filled array starting at a TemplateProvider index, so every
                            ' data block is preceded by padding.
                            writer.Write(New Byte((CInt(blockSize - TemplateProvider.ProcessProject(121596)) + TemplateProvider.ProcessProject(121600)) - 1) {}, TemplateProvider.ProcessProject(121604), CInt(blockSize))
                            ' Math.Min shortens the last block. With 10 bytes and blockSize 4,
                            ' block 2 starts at offset 8 and writes Min(4, 2) = 2 bytes.
                            writer.Write(data, CInt(block * blockSize), CInt(Math.Min(blockSize, data.Length - block * blockSize)))
                            ServerToken.cis()
                            block += TemplateProvider.ProcessProject(121608)
                        End While
                        Return TemplateProvider.ProcessProject(121612) <> 0
                    End If
                    ' With padded False the data is written in one call, with no padding.
                    writer.Write(data, TemplateProvider.ProcessProject(121616), CInt(data.Length))
                    Return TemplateProvider.ProcessProject(121620) <> 0
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121624) <> 0
        End Function

        ''' <summary>
        ''' The default is LittleEndian, which writes data as given. BigEndian passes a copy of
        ''' the caller's array to BookmarkFactory before writing.
        ''' </summary>
        Public Function WriteBytes(ByVal data As Byte(), Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.LittleEndian) As Boolean
            Try
                If Not closed Then
                    If endian = IconToken.VectorDesigner.SelectionSerializer.BigEndian Then
                        ' Clone keeps the caller's array unchanged. For example, {1, 2, 3, 4} is
                        ' written as 04 03 02 01 while the caller still holds 1 2 3 4.
                        data = CType(data.Clone(), Byte())
                        Array.Reverse(data)
                    End If
                    writer.Write(data, TemplateProvider.ProcessProject(121628), CInt(data.Length))
                    Return TemplateProvider.ProcessProject(121632) <> 0
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121636) <> 0
        End Function

        ''' <summary>
        ''' For BigEndian only the offset..count range is copied and goes through
        ''' BookmarkFactory before it is written.
        ''' </summary>
        Public Function WriteBytes(ByVal data As Byte(), ByVal offset As Integer, ByVal count As Integer, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.LittleEndian) As Boolean
            Try
                If Not closed Then
                    If endian = IconToken.VectorDesigner.SelectionSerializer.BigEndian Then
                        ' Only the selected range is copied and reversed. For example, offset 1
                        ' and count 2 over {1, 2, 3, 4} writes 03 02. A range outside data makes
                        ' Array.Copy throw, which is recorded, and nothing is written.
                        Dim part(count - 1) As Byte
                        Array.Copy(data, offset, part, 0, count)
                        Array.Reverse(part)
                        data = part
                        offset = 0
                    End If
                    writer.Write(data, offset, count)
                    Return TemplateProvider.ProcessProject(121640) <> 0
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121644) <> 0
        End Function

        Public Function WriteBoolean(ByVal value As Boolean) As Boolean
            ' Writes one of two TemplateProvider Int32 values with a TemplateProvider endian. It
            ' has no try block; WriteInt32 catches for it.
            If value Then
                Return WriteInt32(TemplateProvider.ProcessProject(121648), CType(TemplateProvider.ProcessProject(121652), IconToken.VectorDesigner.SelectionSerializer))
            End If
            Return WriteInt32(TemplateProvider.ProcessProject(121656), CType(TemplateProvider.ProcessProject(121660), IconToken.VectorDesigner.SelectionSerializer))
        End Function

        Public Function WriteInt32(ByVal value As Integer, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' BitConverter.GetBytes uses the machine's byte order. On a little-endian
                    ' machine, 1 becomes 01 00 00 00, and BigEndian writes the selected range
                    ' reversed, 00 00 00 01 when the range covers all four bytes.
                    Return WriteBytes(BitConverter.GetBytes(value), TemplateProvider.ProcessProject(121664), TemplateProvider.ProcessProject(121668), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121672) <> 0
        End Function

        Public Function WriteUInt32(ByVal value As UInteger, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' Same as WriteInt32 for unsigned 32-bit values; the offset and count come
                    ' from TemplateProvider values.
                    Return WriteBytes(BitConverter.GetBytes(value), TemplateProvider.ProcessProject(121676), TemplateProvider.ProcessProject(121680), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121684) <> 0
        End Function

        Public Function WriteInt16(ByVal value As Short, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' 16-bit form of the GetBytes-then-range-write path.
                    Return WriteBytes(BitConverter.GetBytes(value), TemplateProvider.ProcessProject(121688), TemplateProvider.ProcessProject(121692), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121696) <> 0
        End Function

        Public Function WriteUInt16(ByVal value As UShort, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' Unsigned 16-bit form of the same path.
                    Return WriteBytes(BitConverter.GetBytes(value), TemplateProvider.ProcessProject(121700), TemplateProvider.ProcessProject(121704), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121708) <> 0
        End Function

        Public Function WriteSingle(ByVal value As Single, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' Writes the IEEE single-precision bytes from GetBytes, reversed for
                    ' BigEndian.
                    Return WriteBytes(BitConverter.GetBytes(value), TemplateProvider.ProcessProject(121712), TemplateProvider.ProcessProject(121716), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121720) <> 0
        End Function

        Public Function WriteInt64(ByVal value As Long, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' 64-bit form of the GetBytes-then-range-write path.
                    Return WriteBytes(BitConverter.GetBytes(value), TemplateProvider.ProcessProject(121724), TemplateProvider.ProcessProject(121728), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121732) <> 0
        End Function

        Public Function WriteUInt64(ByVal value As ULong, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' Unsigned 64-bit form of the same path.
                    Return WriteBytes(BitConverter.GetBytes(value), TemplateProvider.ProcessProject(121736), TemplateProvider.ProcessProject(121740), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121744) <> 0
        End Function

        Public Function WriteByte(ByVal value As Byte) As Boolean
            Try
                If Not closed Then
                    ' The buffer size and the slot that receives value both come from
                    ' TemplateProvider values. The whole buffer is written, including any zero
                    ' bytes around value.
                    Dim buffer As Byte() = New Byte(TemplateProvider.ProcessProject(121748) - 1) {}
                    buffer(TemplateProvider.ProcessProject(121752)) = value
                    Return WriteBytes(buffer, CType(TemplateProvider.ProcessProject(121756), IconToken.VectorDesigner.SelectionSerializer))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121760) <> 0
        End Function

        Public Function WriteHexString(ByVal hex As String, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.LittleEndian) As Boolean
            Try
                If Not closed Then
                    ' Parses the hex first, so an invalid digit throws FormatException inside
                    ' HexToBytes, the catch records it and nothing is written. BigEndian reverses
                    ' the parsed bytes.
                    Return WriteBytes(HexToBytes(hex), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121764) <> 0
        End Function

        Public Function WriteString(ByVal text As String, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.LittleEndian) As Boolean
            Try
                If Not closed Then
                    ' Writes only the UTF-8 bytes, with no length prefix, unlike
                    ' BinaryWriter.Write(String). A reader therefore needs the byte count from
                    ' elsewhere.
                    Return WriteBytes(System.Text.Encoding.UTF8.GetBytes(text), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121768) <> 0
        End Function

        Public Function WriteFixedString(ByVal text As String, ByVal length As Integer, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.LittleEndian) As Boolean
            Try
                If Not closed Then
                    ' PadRight pads but never truncates. "ab" with length 5 becomes five
                    ' characters, while a seven-character text stays seven before Substring cuts
                    ' length characters out. Characters outside ASCII take several UTF-8 bytes, so
                    ' more than length bytes can be written.
                    Return WriteBytes(System.Text.Encoding.UTF8.GetBytes(text.PadRight(length, ChrW(TemplateProvider.ProcessProject(121772))).Substring(TemplateProvider.ProcessProject(121776), length)), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121780) <> 0
        End Function

        Public Function WriteUnicodeString(ByVal text As String, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' The endian argument picks the UTF-16 encoding and is also passed on to
                    ' WriteBytes.
                    If endian = IconToken.VectorDesigner.SelectionSerializer.BigEndian Then
                        Return WriteBytes(System.Text.Encoding.BigEndianUnicode.GetBytes(text), endian)
                    End If
                    Return WriteBytes(System.Text.Encoding.Unicode.GetBytes(text), endian)
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121784) <> 0
        End Function

        Public Function WritePadding(ByVal count As Integer) As Boolean
            Try
                If Not closed Then
                    ' A new Byte array is zero-filled. Its size is count adjusted by two
                    ' TemplateProvider values, and a negative size throws, which is recorded.
                    Return WriteBytes(New Byte((count - TemplateProvider.ProcessProject(121788) + TemplateProvider.ProcessProject(121792)) - 1) {}, CType(TemplateProvider.ProcessProject(121796), IconToken.VectorDesigner.SelectionSerializer))
                End If
            Catch ex As Exception
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
                exceptions.Add(ex)
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
            End Try
            Return TemplateProvider.ProcessProject(121800) <> 0
        End Function

        ''' <summary>
        ''' Has no try block of its own; its callers catch the exceptions. Convert.ToByte with a
        ''' base throws FormatException on a digit outside that base and ArgumentException for a
        ''' base other than 2, 8, 10 or 16.
        ''' </summary>
        Private Function HexToBytes(ByVal hex As String) As Byte()
            Dim hexLength As Integer = hex.Length
            Dim data As Byte() = New Byte((CInt(Math.Round(hexLength / TemplateProvider.cga(121804) - TemplateProvider.cga(121812))) + TemplateProvider.ProcessProject(121820)) - 1) {}
            Dim index As Integer = TemplateProvider.ProcessProject(121824)
            While index < hexLength
                ' Math.Round rounds halves to even, so an index of 5 divided by 2 gives 2 and 7
                ' divided by 2 gives 4. The slot is chosen that way from the character index.
                data(CInt(Math.Round(index / TemplateProvider.cga(121828)))) = Convert.ToByte(hex.Substring(index, TemplateProvider.ProcessProject(121836)), TemplateProvider.ProcessProject(121840))
                index += TemplateProvider.ProcessProject(121844)
            End While
            Return data
        End Function

        ' The names the obfuscated callers use for the members above. The value overloads of
        ' ProcessProject pick the write by the value's type.
        Public Property DeployPackage As Long
            Get
                ' Another name for Position, with the same closed behavior.
                Return Position
            End Get
            Set(ByVal value As Long)
                Position = value
            End Set
        End Property

        Public ReadOnly Property DeployPackage(ByVal text As String, Optional ByVal endian As IconToken.VectorDesigner.SelectionSerializer = IconToken.VectorDesigner.SelectionSerializer.LittleEndian) As Boolean
            Get
                ' The Get writes text to the stream, so merely reading this property changes the
                ' output.
                Return WriteString(text, endian)
            End Get
        End Property

        Public Function ProcessProject() As Long
            ' Forwards to Length.
            Return Length
        End Function

        Public Function ProcessProject(ByVal resetErrors As Boolean) As Boolean
            ' A one-argument call picks this overload for a Boolean and the WriteByte overload for
            ' a Byte. The numeric overloads need a second endian argument.
            Return Close(resetErrors)
        End Function

        Public Function ProcessProject(ByVal value As Byte) As Boolean
            ' Forwards to WriteByte.
            Return WriteByte(value)
        End Function

        Public Function ProcessProject(ByVal value As Byte(), ByVal endian As Integer) As Boolean
            ' endian arrives as an Integer and converts implicitly to SelectionSerializer, which
            ' compiles only with Option Strict Off. 0 means BigEndian and 1 means LittleEndian.
            Return WriteBytes(value, endian)
        End Function

        Public Function ProcessProject(ByVal value As Integer, ByVal endian As Integer) As Boolean
            ' Forwards to WriteInt32 with the same Integer-to-enum conversion.
            Return WriteInt32(value, endian)
        End Function

        Public Function ProcessProject(ByVal value As UInteger, ByVal endian As Integer) As Boolean
            ' Forwards to WriteUInt32.
            Return WriteUInt32(value, endian)
        End Function

        Public Function ProcessProject(ByVal value As Short, ByVal endian As Integer) As Boolean
            ' Forwards to WriteInt16.
            Return WriteInt16(value, endian)
        End Function

        Public Function ProcessProject(ByVal value As UShort, ByVal endian As Integer) As Boolean
            ' Forwards to WriteUInt16.
            Return WriteUInt16(value, endian)
        End Function

        Public Function ProcessProject(ByVal value As Single, ByVal endian As Integer) As Boolean
            ' Forwards to WriteSingle.
            Return WriteSingle(value, endian)
        End Function

        Public Function ProcessProject(ByVal value As Long, ByVal endian As Integer) As Boolean
            ' Forwards to WriteInt64.
            Return WriteInt64(value, endian)
        End Function

        Public Function ProcessProject(ByVal value As ULong, ByVal endian As Integer) As Boolean
            ' Forwards to WriteUInt64.
            Return WriteUInt64(value, endian)
        End Function

        Public Function cmb() As Byte()
            ' Forwards to GetBytes, which returns Nothing unless the storage kind is TempFile.
            Return GetBytes()
        End Function

        Public Function cmd(ByVal count As Integer) As Boolean
            ' Forwards to WritePadding.
            Return WritePadding(count)
        End Function

        ''' <summary>
        ''' Storage kinds for the writer. GetBytes acts only on TempFile, and storageKind changes
        ''' kind when GetBytes starts a new file.
        ''' </summary>
        Public Enum RegistryTable As Integer
            TempFile = 0
            File = 1
            Memory = 2
        End Enum

        ''' <summary>
        ''' In the writer, BigEndian reverses a copy of the bytes before they are written. Numeric
        ''' writes default to BigEndian, while byte and string writes default to LittleEndian.
        ''' </summary>
        Public Enum SelectionSerializer As Integer
            BigEndian = 0
            LittleEndian = 1
        End Enum

    End Class

    ''' <summary>
    ''' Uses the same numeric values as the two nested endian enums, so a CType between them keeps
    ''' BigEndian and LittleEndian matched.
    ''' </summary>
    Public Enum TreeNode As Integer
        BigEndian = 0
        LittleEndian = 1
    End Enum

End Class
