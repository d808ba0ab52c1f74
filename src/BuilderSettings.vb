' Loads a package file into an in-memory tree of named image entries and folders, then serves each
' entry's bytes, icon or resized image on demand. The constructor runs LoadPackage, which checks a
' header, reads an index block, passes it through Crypt (AES via RijndaelManaged) and Decompress
' (gzip), and builds SymbolConverter and DockingPaneEditor objects whose constructors read that
' index in stored order. Each entry keeps only an offset and a length; its bytes are read later
' through the shared reader field and go through the same Crypt and Decompress pair. Images and
' their streams are registered in LoadedImages and LoadedStreams so that ReleaseImages can dispose
' them, and each entry's size cache checks LoadedImages before reusing an image.
Imports System.IO
Imports System.Security.Cryptography
Imports ICSharpCode.SharpZipLib.GZip

Public NotInheritable Class BuilderSettings

	''' <summary>
	''' Set by the constructor and cleared by ClosePackage; both LoadPackage and the lazily opened
	''' reader field open the file at this path.
	''' </summary>
	Private packagePath As String = Nothing

	''' <summary>
	''' Top-level entries keyed by name; when the index holds the same name twice, the first entry
	''' read is kept and later ones are dropped.
	''' </summary>
	Private imageTable As New Dictionary(Of String, BuilderSettings.SymbolConverter)()

	Private folderTable As New Dictionary(Of String, BuilderSettings.DockingPaneEditor)()

	''' <summary>
	''' Set by LoadPackage to its success or failure value; IsLoaded reports it only while the
	''' package file still exists.
	''' </summary>
	Private loaded As Boolean = TemplateProvider.ProcessProject(81088) <> 0

	''' <summary>
	''' Opened on first use by GetChecksum or GetRawImageData and then reused by every later read,
	''' with its position moved before each read. It is separate from the local reader LoadPackage
	''' uses, and ClosePackage releases it.
	''' </summary>
	Private reader As IconToken.DirectoryFactory = Nothing

	''' <summary>
	''' Shared by all entries of this package: once a load-error dialog answer sets it, later
	''' failures in GetIcon and GetImage stay silent.
	''' </summary>
	Public SuppressImageErrors As Boolean = TemplateProvider.ProcessProject(81092) <> 0

	''' <summary>
	''' Streams that back images in LoadedImages; they are kept open until ReleaseImages closes them
	''' after the images are disposed.
	''' </summary>
	Public LoadedStreams As New List(Of MemoryStream)()

	''' <summary>
	''' Every image handed out by SymbolConverter.GetImage, including the unscaled source of a
	''' resized one. SymbolConverter checks this list to decide whether a cached image is still
	''' usable.
	''' </summary>
	Public LoadedImages As New List(Of Image)()

	''' <summary>
	''' Constructor.
	''' </summary>
	Public Sub New(ByVal packageFile As String)
		' The path has to be stored before LoadPackage runs, because LoadPackage opens the file
		' from this field.
		Me.packagePath = packageFile
		Me.LoadPackage()
	End Sub

	Public Sub ReleaseImages()
		' Images are disposed before their streams are closed. Each Dispose sits in its own Try so
		' that one failing image does not stop the rest from being released.
		For index As Integer = TemplateProvider.ProcessProject(80612) To Me.LoadedImages.Count - TemplateProvider.ProcessProject(80608) Step TemplateProvider.ProcessProject(80616)
			Try
				Me.LoadedImages(index).Dispose()
			Catch ex As Exception
			End Try
			ServerToken.cis()
		Next
		' Clearing the list also invalidates every SymbolConverter size cache, because each cache
		' checks this list before returning a stored image.
		Me.LoadedImages.Clear()
		' Close and Dispose get separate Try blocks, so a failing Close still lets Dispose run.
		For index As Integer = TemplateProvider.ProcessProject(80624) To Me.LoadedStreams.Count - TemplateProvider.ProcessProject(80620) Step TemplateProvider.ProcessProject(80628)
			Try
				Me.LoadedStreams(index).Close()
			Catch ex As Exception
			End Try
			Try
				Me.LoadedStreams(index).Dispose()
			Catch ex As Exception
			End Try
			ServerToken.cis()
		Next
		Me.LoadedStreams.Clear()
	End Sub

	Public Function GetPackageVersion() As Long
		' The version is the text content of the entry named by the AspectResolver lookup, read as
		' UTF-8 and parsed as a Long. A missing entry or text that does not parse gives the
		' fallback value on the last line.
		If Me.HasImage(AspectResolver.ProcessProject(73175)) Then
			Dim version As Long = TemplateProvider.ProcessProject(80632)
			If Long.TryParse(System.Text.Encoding.UTF8.GetString(Me.GetImage(AspectResolver.ProcessProject(73175)).GetData(TemplateProvider.ProcessProject(80636) <> 0)), version) Then
				Return version
			End If
		End If
		Return TemplateProvider.ProcessProject(80640)
	End Function

	Public Function IsLoaded() As Boolean
		' A package whose file has been deleted or moved since loading reports the constant result
		' instead of the stored flag.
		If My.Computer.FileSystem.FileExists(Me.packagePath) Then
			Return Me.loaded
		Else
			Return TemplateProvider.ProcessProject(80644) <> 0
		End If
	End Function

	Public Sub ClosePackage()
		Try
			' The call on the reader runs inside a Try, so calling ClosePackage when no reader was
			' ever opened (reader still Nothing) is caught and ignored.
			Me.reader.ProcessProject(TemplateProvider.ProcessProject(80648) <> 0)
		Catch ex As Exception
		End Try
		Me.reader = Nothing
		Me.loaded = TemplateProvider.ProcessProject(80652) <> 0
		Me.packagePath = Nothing
	End Sub

	Private Sub LoadPackage()
		' Both tables start empty. An exception partway through the index is swallowed below, so
		' entries added before it stay in the tables while loaded takes the failure value.
		Me.imageTable.Clear()
		Me.folderTable.Clear()

		Dim packageReader As IconToken.DirectoryFactory = Nothing
		Try
			packageReader = New IconToken.DirectoryFactory(Me.packagePath, TemplateProvider.ProcessProject(80656) <> 0)
			packageReader.DeployPackage = TemplateProvider.ProcessProject(80660)
			' Both clr() results must match their expected constants before the header length and
			' marker are read.
			If packageReader.clr() = TemplateProvider.ProcessProject(80664) Then
				If packageReader.clr() = TemplateProvider.ProcessProject(80668) Then
					Dim headerLength As Integer = packageReader.ProcessProject(CType(TemplateProvider.ProcessProject(80672), IconToken.DirectoryFactory.TreeNodeSite))
					' The string read from the header must equal the AspectResolver marker; the
					' third argument to String.Compare, taken from a constant, chooses whether
					' case is ignored.
					If String.Compare(packageReader.DeployPackage(TemplateProvider.ProcessProject(80676), CType(TemplateProvider.ProcessProject(80680), IconToken.DirectoryFactory.TreeNodeSite)), AspectResolver.ProcessProject(73198), TemplateProvider.ProcessProject(80684) <> 0) = 0 Then
						' The length of the index block is headerLength divided by a factor and
						' rounded with Math.Round, which uses banker's rounding for .5 results.
						Dim data As Byte() = packageReader.ProcessProject(CInt(Math.Round(headerLength / TemplateProvider.cga(80688))), CType(TemplateProvider.ProcessProject(80696), IconToken.DirectoryFactory.TreeNodeSite))
						' The file reader is closed before the index is parsed, so the file is not
						' held open during parsing, and the variable is then reused for the
						' in-memory reader.
						packageReader.ProcessProject(TemplateProvider.ProcessProject(80700) <> 0)
						packageReader = Nothing

						' Passing data as both arguments works because Crypt receives its input by
						' value and only assigns result at the end. On failure result becomes
						' Nothing, which is why data is also tested for Nothing here.
						If Crypt(TemplateProvider.ProcessProject(80704) <> 0, data, data) AndAlso data IsNot Nothing Then
							If CInt(data.Length) > TemplateProvider.ProcessProject(80708) Then
								If Me.Decompress(data, data) Then
									' From here on everything is read from the decompressed bytes
									' in memory, not from the file.
									packageReader = New IconToken.DirectoryFactory(data)
									packageReader.DeployPackage = TemplateProvider.ProcessProject(80712)
									Dim count As Integer = packageReader.ProcessProject(CType(TemplateProvider.ProcessProject(80716), IconToken.DirectoryFactory.TreeNodeSite))
									If count > TemplateProvider.ProcessProject(80720) Then
										For index As Integer = TemplateProvider.ProcessProject(80728) To count - TemplateProvider.ProcessProject(80724) Step TemplateProvider.ProcessProject(80732)
											' Each constructor reads its own record from
											' packageReader with no position passed in. The order
											' of the two loops must therefore match the stored
											' layout: all top-level image records first, then the
											' top-level folder records, each of which reads its
											' own nested records.
											Dim img As New BuilderSettings.SymbolConverter(packageReader, Me)
											If Not Me.imageTable.ContainsKey(img.Name) Then
												Me.imageTable.Add(img.Name, img)
											End If
											ServerToken.cis()
										Next
									End If
									count = packageReader.ProcessProject(CType(TemplateProvider.ProcessProject(80736), IconToken.DirectoryFactory.TreeNodeSite))
									If count > TemplateProvider.ProcessProject(80740) Then
										For index As Integer = TemplateProvider.ProcessProject(80748) To count - TemplateProvider.ProcessProject(80744) Step TemplateProvider.ProcessProject(80752)
											Dim folder As New BuilderSettings.DockingPaneEditor(packageReader, Me)
											If Not Me.folderTable.ContainsKey(folder.Name) Then
												Me.folderTable.Add(folder.Name, folder)
											End If
											ServerToken.cis()
										Next
									End If
									packageReader.ProcessProject(TemplateProvider.ProcessProject(80756) <> 0)
									packageReader = Nothing
									data = Nothing
									' This is the only path that sets the success value; every
									' early exit or exception falls through to the cleanup below.
									Me.loaded = TemplateProvider.ProcessProject(80760) <> 0
									Return
								End If
							End If
						End If

						data = Nothing
					End If
				End If
			End If
		Catch ex As Exception
		End Try

		Try
			' If packageReader is already Nothing, because it was closed earlier or never opened,
			' the call throws a NullReferenceException that the Try swallows.
			packageReader.ProcessProject(TemplateProvider.ProcessProject(80764) <> 0)
		Catch ex As Exception
		End Try
		packageReader = Nothing
		Me.loaded = TemplateProvider.ProcessProject(80768) <> 0
	End Sub

	Public Function GetChecksum() As String
		Dim data As Byte() = Nothing

		Try
			If Me.reader Is Nothing Then
				' The reader is opened lazily and kept in the field, so the checksum reuses the
				' same reader that GetRawImageData later repositions.
				Me.reader = New IconToken.DirectoryFactory(Me.packagePath, TemplateProvider.ProcessProject(80772) <> 0)
			End If
			Me.reader.DeployPackage = TemplateProvider.ProcessProject(80776)

			' The length to hash is computed from a value stored in the file: that value divided
			' by one factor, plus an offset, then rounded. The reader is repositioned afterwards
			' so the hash starts at the right place.
			Dim length As Integer = CInt(Math.Round(Me.reader.ProcessProject(CType(TemplateProvider.ProcessProject(80780), IconToken.DirectoryFactory.TreeNodeSite)) / TemplateProvider.cga(80784) + TemplateProvider.cga(80792)))
			Me.reader.DeployPackage = TemplateProvider.ProcessProject(80800)
			data = Me.reader.ProcessProject(length, CType(TemplateProvider.ProcessProject(80804), IconToken.DirectoryFactory.TreeNodeSite))

			Me.reader.DeployPackage = TemplateProvider.ProcessProject(80808)

			' The result is the SHA-256 of the selected bytes, written as hex by ToHex. Any
			' exception, such as a missing file, gives Nothing instead of a string.
			Dim checksum As String = BuilderSettings.ToHex(New BuilderSettings.SolutionType().ComputeHash(data))

			data = Nothing
			Return checksum
		Catch ex As Exception
		End Try

		data = Nothing
		Return Nothing
	End Function

	Public Function GetImageData(ByVal entry As BuilderSettings.SymbolConverter) As Byte()
		' GetRawImageData returns Nothing on failure, and DecodeData passes that on as Nothing.
		Return Me.DecodeData(Me.GetRawImageData(entry))
	End Function

	Public Function GetRawImageData(ByVal entry As BuilderSettings.SymbolConverter) As Byte()
		Try
			If Me.reader Is Nothing Then
				Me.reader = New IconToken.DirectoryFactory(Me.packagePath, TemplateProvider.ProcessProject(80812) <> 0)
			End If
			' The entry's stored Offset positions the shared reader, and then exactly entry.Length
			' bytes are read. CInt throws an OverflowException for a length above
			' Integer.MaxValue, which the Catch turns into Nothing.
			Me.reader.DeployPackage = entry.Offset

			Return Me.reader.ProcessProject(CInt(entry.Length), CType(TemplateProvider.ProcessProject(80816), IconToken.DirectoryFactory.TreeNodeSite))
		Catch ex As Exception
		End Try

		Return Nothing
	End Function

	Public Function DecodeData(ByVal data As Byte()) As Byte()
		If data IsNot Nothing Then
			' These are the same two steps LoadPackage applies to the index: the AES transform
			' first, then gzip decompression. A failure in either step gives Nothing.
			If BuilderSettings.Crypt(TemplateProvider.ProcessProject(80820) <> 0, data, data) Then
				If Me.Decompress(data, data) Then
					Return data
				End If
			End If
		End If
		Return Nothing
	End Function

	Public ReadOnly Property Images As BuilderSettings.SymbolConverter()
		Get
			' Returns a snapshot array, so callers can iterate over it while the table changes.
			Return Enumerable.ToArray(Of BuilderSettings.SymbolConverter)(Me.imageTable.Values)
		End Get
	End Property

	Public ReadOnly Property Folders As BuilderSettings.DockingPaneEditor()
		Get
			Return Enumerable.ToArray(Of BuilderSettings.DockingPaneEditor)(Me.folderTable.Values)
		End Get
	End Property

	Public Function HasImage(ByVal name As String) As Boolean
		Return Me.imageTable.ContainsKey(name)
	End Function

	Public Function HasFolder(ByVal name As String) As Boolean
		Return Me.folderTable.ContainsKey(name)
	End Function

	''' <summary>
	''' Looks up the exact name among top-level entries only; use FindImage for paths into folders.
	''' </summary>
	Public Function GetImage(ByVal name As String) As BuilderSettings.SymbolConverter
		Dim item As BuilderSettings.SymbolConverter

		If Me.HasImage(name) Then
			item = Me.imageTable(name)
		Else
			item = Nothing
		End If
		Return item
	End Function

	Public Function GetFolder(ByVal name As String) As BuilderSettings.DockingPaneEditor
		Dim item As BuilderSettings.DockingPaneEditor

		If Me.HasFolder(name) Then
			item = Me.folderTable(name)
		Else
			item = Nothing
		End If
		Return item
	End Function

	Public Function FindImage(ByVal imagePath As String) As BuilderSettings.SymbolConverter
		' A path that contains the separator string is split on a one-character array built from a
		' char code. The first selected part must name a top-level folder, and the search then
		' continues in FindImageIn. A path without the separator is looked up only among top-level
		' images.
		If imagePath.Contains(AspectResolver.ProcessProject(474)) Then
			Dim separators As Char() = New Char(TemplateProvider.ProcessProject(80824) - 1) {}
			separators(TemplateProvider.ProcessProject(80828)) = ChrW(TemplateProvider.ProcessProject(80832))
			Dim parts As String() = imagePath.Split(separators)
			If Not Me.folderTable.ContainsKey(parts(TemplateProvider.ProcessProject(80836))) Then
				Return Nothing
			End If
			Return Me.FindImageIn(parts, TemplateProvider.ProcessProject(80840), Me.folderTable(parts(TemplateProvider.ProcessProject(80844))))
		End If
		If Me.imageTable.ContainsKey(imagePath) Then
			Return Me.imageTable(imagePath)
		End If
		Return Nothing
	End Function

	Private Function FindImageIn(ByVal parts As String(), ByVal depth As Integer, ByVal parent As BuilderSettings.DockingPaneEditor) As BuilderSettings.SymbolConverter
		Dim item As BuilderSettings.SymbolConverter = Nothing

		' While depth is below the limit, the part at depth selects a child folder and the method
		' recurses one level deeper. At the limit, a part counted back from the end of parts is
		' looked up as an image in the folder reached. A part with no matching child gives
		' Nothing.
		If depth < parts.Count() - TemplateProvider.ProcessProject(80848) Then
			Dim children As BuilderSettings.DockingPaneEditor() = parent.Folders
			Dim index As Integer = TemplateProvider.ProcessProject(80852)
			While index < CInt(children.Length)
				Dim child As BuilderSettings.DockingPaneEditor = children(index)
				' Children are scanned linearly with String.Compare, using an option flag from a
				' constant, so matching here can differ from the exact-key dictionary lookup used
				' for the top-level part. The first matching child wins, and its siblings are not
				' searched if the deeper lookup fails.
				If String.Compare(child.Name, parts(depth), TemplateProvider.ProcessProject(80856) <> 0) = 0 Then
					item = Me.FindImageIn(parts, depth + TemplateProvider.ProcessProject(80860), child)
					Exit While
				End If
				ServerToken.cis()
				index += TemplateProvider.ProcessProject(80864)
			End While
		ElseIf parent.HasImage(parts(parts.Count() - TemplateProvider.ProcessProject(80868))) Then
			item = parent.GetImage(parts(parts.Count() - TemplateProvider.ProcessProject(80872)))
		End If
		Return item
	End Function

	Public Function FindFolder(ByVal folderPath As String) As BuilderSettings.DockingPaneEditor
		' Works the same way as FindImage, except that every part names a folder and the folder
		' matching the final part is returned.
		If folderPath.Contains(AspectResolver.ProcessProject(474)) Then
			Dim separators As Char() = New Char(TemplateProvider.ProcessProject(80876) - 1) {}
			separators(TemplateProvider.ProcessProject(80880)) = ChrW(TemplateProvider.ProcessProject(80884))
			Dim parts As String() = folderPath.Split(separators)
			If Not Me.folderTable.ContainsKey(parts(TemplateProvider.ProcessProject(80888))) Then
				Return Nothing
			End If
			Return Me.FindFolderIn(parts, TemplateProvider.ProcessProject(80892), Me.folderTable(parts(TemplateProvider.ProcessProject(80896))))
		End If
		If Me.folderTable.ContainsKey(folderPath) Then
			Return Me.folderTable(folderPath)
		End If
		Return Nothing
	End Function

	Private Function FindFolderIn(ByVal parts As String(), ByVal depth As Integer, ByVal parent As BuilderSettings.DockingPaneEditor) As BuilderSettings.DockingPaneEditor
		Dim item As BuilderSettings.DockingPaneEditor = Nothing

		' Once depth reaches the number of parts, the current folder is the result. Otherwise the
		' part at depth must match a child folder, or the result is Nothing.
		If depth < parts.Count() Then
			Dim children As BuilderSettings.DockingPaneEditor() = parent.Folders
			Dim index As Integer = TemplateProvider.ProcessProject(80900)
			While index < CInt(children.Length)
				Dim child As BuilderSettings.DockingPaneEditor = children(index)
				If String.Compare(child.Name, parts(depth), TemplateProvider.ProcessProject(80904) <> 0) = 0 Then
					item = Me.FindFolderIn(parts, depth + TemplateProvider.ProcessProject(80908), child)
					Exit While
				End If
				ServerToken.cis()
				index += TemplateProvider.ProcessProject(80912)
			End While
		Else
			item = parent
		End If
		Return item
	End Function

	Private Function Decompress(ByVal data As Byte(), ByRef result As Byte()) As Boolean
		' On success the streams are closed inside the Try. On failure the separate Try blocks
		' below close them again, so an exception from Close cannot skip Dispose.
		Dim input As MemoryStream = New MemoryStream()
		Dim output As MemoryStream = New MemoryStream()

		Try
			' The compressed bytes are copied into a MemoryStream and rewound so that
			' GZipInputStream reads them from the start.
			input.Position = TemplateProvider.ProcessProject(80916)
			input.Write(data, TemplateProvider.ProcessProject(80920), CInt(data.Length))
			input.Flush()
			input.Position = TemplateProvider.ProcessProject(80924)
			Dim gzip As GZipInputStream = New GZipInputStream(input)
			Dim read As Integer = TemplateProvider.ProcessProject(80928)
			output.Position = TemplateProvider.ProcessProject(80932)
			' Reading continues until gzip.Read returns no more bytes. A new buffer is allocated
			' on every pass, and only the bytes actually read are written to output.
			While read > TemplateProvider.ProcessProject(80952)
				Dim buffer As Byte() = New Byte(TemplateProvider.ProcessProject(80936) - 1) {}
				read = gzip.Read(buffer, TemplateProvider.ProcessProject(80940), CInt(buffer.Length))
				If read <= TemplateProvider.ProcessProject(80944) Then
					Exit While
				End If
				output.Write(buffer, TemplateProvider.ProcessProject(80948), read)
				ServerToken.cis()
			End While
			output.Flush()
			' A corrupt or non-gzip input throws inside the loop, so the method returns the
			' failure value with result set to Nothing rather than partial data.
			result = output.ToArray()
			input.Close()
			input.Dispose()
			output.Close()
			output.Dispose()
			Return TemplateProvider.ProcessProject(80956) <> 0
		Catch ex As Exception
		End Try

		Try
			input.Close()
		Catch ex As Exception
		End Try

		Try
			input.Dispose()
		Catch ex As Exception
		End Try

		Try
			output.Close()
		Catch ex As Exception
		End Try

		Try
			output.Dispose()
		Catch ex As Exception
		End Try

		result = Nothing
		Return TemplateProvider.ProcessProject(80960) <> 0
	End Function

	Private Shared Function Compress(ByVal data As Byte(), ByRef result As Byte()) As Boolean
		Dim output As MemoryStream = New MemoryStream()

		Try
			' Closing GZipOutputStream writes the gzip trailer; ToArray still works on a
			' MemoryStream after it has been closed.
			Dim gzip As GZipOutputStream = New GZipOutputStream(output)
			gzip.Write(data, TemplateProvider.ProcessProject(80964), CInt(data.Length))
			gzip.Close()
			result = output.ToArray()
			output.Close()
			output.Dispose()
			Return TemplateProvider.ProcessProject(80968) <> 0
		Catch ex As Exception
		End Try

		Try
			output.Close()
		Catch ex As Exception
		End Try

		Try
			output.Dispose()
		Catch ex As Exception
		End Try

		result = Nothing
		Return TemplateProvider.ProcessProject(80972) <> 0
	End Function

	Private Shared Function ToHex(ByVal data As Byte()) As String
		' BitConverter.ToString joins the bytes as pairs of uppercase hex digits with a separator,
		' and Replace strips the string from the AspectResolver lookup.
		Return BitConverter.ToString(data, TemplateProvider.ProcessProject(80976), CInt(data.Length)).Replace(AspectResolver.ProcessProject(19403), "")
	End Function

	Private Shared Function HexToBytes(ByVal hex As String) As Byte()
		' The string is cleaned with Replace, and then each fixed-width substring is parsed by
		' Convert.ToByte using a base from a constant. The output array length is derived from the
		' cleaned length.
		hex = hex.Replace(AspectResolver.ProcessProject(1586), "")
		Dim length As Integer = hex.Length
		Dim item As Byte() = New Byte((CInt(Math.Round(length / TemplateProvider.cga(80980) - TemplateProvider.cga(80988))) + TemplateProvider.ProcessProject(80996)) - 1) {}
		Dim index As Integer = TemplateProvider.ProcessProject(81000)
		While index < length
			item(CInt(Math.Round(index / TemplateProvider.cga(81004)))) = Convert.ToByte(hex.Substring(index, TemplateProvider.ProcessProject(81012)), TemplateProvider.ProcessProject(81016))
			index += TemplateProvider.ProcessProject(81020)
		End While
		Return item
	End Function

	''' <summary>
	''' Runs data through an AES (RijndaelManaged) transform in either direction. Key size, block
	''' size, mode, key and IV all come from lookups, and the same settings apply to both
	''' directions.
	''' </summary>
	Private Shared Function Crypt(ByVal encrypt As Boolean, ByVal data As Byte(), ByRef result As Byte()) As Boolean
		Dim aes As RijndaelManaged = Nothing
		Dim input As MemoryStream = Nothing
		Dim output As MemoryStream = Nothing
		Dim cryptStream As CryptoStream = Nothing

		Try
			aes = New RijndaelManaged()
			aes.KeySize = TemplateProvider.ProcessProject(81024)
			aes.BlockSize = TemplateProvider.ProcessProject(81028)
			aes.Mode = CType(TemplateProvider.ProcessProject(81032), CipherMode)
			aes.Key = BuilderSettings.HexToBytes(AspectResolver.ProcessProject(73219))
			aes.IV = BuilderSettings.HexToBytes(AspectResolver.ProcessProject(73349))

			Dim transform As ICryptoTransform = Nothing
			If encrypt Then
				transform = aes.CreateEncryptor()
			Else
				transform = aes.CreateDecryptor()
			End If

			If transform IsNot Nothing Then
				input = New MemoryStream()
				output = New MemoryStream()
				' The CryptoStream writes into output. The input bytes are copied into a
				' MemoryStream and fed to it in buffer-sized chunks.
				cryptStream = New CryptoStream(output, transform, CType(TemplateProvider.ProcessProject(81036), CryptoStreamMode))
				input.Position = TemplateProvider.ProcessProject(81040)
				input.Write(data, TemplateProvider.ProcessProject(81044), CInt(data.Length))
				input.Flush()
				input.Position = TemplateProvider.ProcessProject(81048)
				Dim buffer As Byte() = New Byte(TemplateProvider.ProcessProject(81052) - 1) {}
				Dim read As Integer = TemplateProvider.ProcessProject(81056)
				While read > TemplateProvider.ProcessProject(81072)
					read = input.Read(buffer, TemplateProvider.ProcessProject(81060), CInt(buffer.Length))
					If read <= TemplateProvider.ProcessProject(81064) Then
						Exit While
					End If
					cryptStream.Write(buffer, TemplateProvider.ProcessProject(81068), read)
					ServerToken.cis()
				End While
				' FlushFinalBlock must run before output.ToArray, or the last padded block would
				' be missing from the result.
				cryptStream.FlushFinalBlock()
				cryptStream.Clear()
				input.Close()
				input.Dispose()
				input = Nothing
				output.Flush()
				result = output.ToArray()
				cryptStream.Close()
				cryptStream.Dispose()
				cryptStream = Nothing
				output.Close()
				output.Dispose()
				output = Nothing
				aes.Clear()
				aes = Nothing
				' Success needs a result longer than a threshold. A result that is too short
				' returns the failure value, with result still holding the bytes.
				If result IsNot Nothing AndAlso result.Length > TemplateProvider.ProcessProject(81076) Then
					Return TemplateProvider.ProcessProject(81080) <> 0
				End If
			End If
		Catch ex As Exception
		End Try

		' Cleanup after an exception. Any of the three objects may be Nothing at this point, and
		' the resulting NullReferenceException is caught in each block, so every block runs
		' independently.
		Try
			input.Close()
			input.Dispose()
		Catch ex As Exception
		End Try

		input = Nothing

		Try
			cryptStream.Close()
			cryptStream.Dispose()
		Catch ex As Exception
		End Try

		cryptStream = Nothing

		Try
			output.Close()
			output.Dispose()
		Catch ex As Exception
		End Try

		output = Nothing
		aes = Nothing
		result = Nothing
		Return TemplateProvider.ProcessProject(81084) <> 0
	End Function

	''' <summary>
	''' A folder in the package tree. It is built from the same index layout as the top level, so
	''' folders nest to any depth through recursive construction. Unlike BuilderSettings, its
	''' lookups never return Nothing.
	''' </summary>
	Public NotInheritable Class DockingPaneEditor

		Private folderName As String = Nothing

		Private imageTable As New Dictionary(Of String, BuilderSettings.SymbolConverter)()

		Private folderTable As New Dictionary(Of String, BuilderSettings.DockingPaneEditor)()

		Private ownerSettings As BuilderSettings = Nothing

		''' <summary>
		''' Constructor.
		''' </summary>
		Public Sub New(ByVal packageReader As IconToken.DirectoryFactory, ByVal builder As BuilderSettings)
			Me.ownerSettings = builder
			' The name is length-prefixed: the inner read gives a byte count, and the outer read
			' takes that many bytes, which are decoded as UTF-8.
			Me.folderName = System.Text.Encoding.UTF8.GetString(packageReader.ProcessProject(packageReader.ProcessProject(CType(TemplateProvider.ProcessProject(120860), IconToken.DirectoryFactory.TreeNodeSite)), CType(TemplateProvider.ProcessProject(120864), IconToken.DirectoryFactory.TreeNodeSite)))
			Dim imageCount As Integer = packageReader.ProcessProject(CType(TemplateProvider.ProcessProject(120868), IconToken.DirectoryFactory.TreeNodeSite))
			Dim folderCount As Integer
			If imageCount > TemplateProvider.ProcessProject(120872) Then
				' As at the top level, image records come before the nested folder records, and a
				' duplicate name keeps the first entry read.
				For index As Integer = TemplateProvider.ProcessProject(120880) To imageCount - TemplateProvider.ProcessProject(120876) Step TemplateProvider.ProcessProject(120884)
					Dim img As New BuilderSettings.SymbolConverter(packageReader, builder)
					If Not Me.imageTable.ContainsKey(img.Name) Then
						Me.imageTable.Add(img.Name, img)
					End If
					ServerToken.cis()
				Next
			End If
			folderCount = packageReader.ProcessProject(CType(TemplateProvider.ProcessProject(120888), IconToken.DirectoryFactory.TreeNodeSite))
			If folderCount > TemplateProvider.ProcessProject(120892) Then
				For index As Integer = TemplateProvider.ProcessProject(120900) To folderCount - TemplateProvider.ProcessProject(120896) Step TemplateProvider.ProcessProject(120904)
					Dim folder As New BuilderSettings.DockingPaneEditor(packageReader, builder)
					If Not Me.folderTable.ContainsKey(folder.Name) Then
						Me.folderTable.Add(folder.Name, folder)
					End If
					ServerToken.cis()
				Next
			End If
		End Sub

		''' <summary>
		''' Changing Name does not re-key the parent's folder table, so lookups through the parent
		''' still use the name that was read from the index.
		''' </summary>
		Public Property Name As String
			Get
				Return Me.folderName
			End Get
			Set(ByVal value As String)
				Me.folderName = value
			End Set
		End Property

		Public ReadOnly Property Images As BuilderSettings.SymbolConverter()
			Get
				Return Enumerable.ToArray(Of BuilderSettings.SymbolConverter)(Me.imageTable.Values)
			End Get
		End Property

		Public ReadOnly Property Folders As BuilderSettings.DockingPaneEditor()
			Get
				Return Enumerable.ToArray(Of BuilderSettings.DockingPaneEditor)(Me.folderTable.Values)
			End Get
		End Property

		Public Function HasImage(ByVal name As String) As Boolean
			Return Me.imageTable.ContainsKey(name)
		End Function

		Public Function HasFolder(ByVal name As String) As Boolean
			Return Me.folderTable.ContainsKey(name)
		End Function

		Public Function GetImage(ByVal name As String) As BuilderSettings.SymbolConverter
			If Me.HasImage(name) Then
				Return Me.imageTable(name)
			End If
			' Unlike BuilderSettings.GetImage, which returns Nothing, an unknown name gives a
			' blank placeholder picture: the package that would hold it is absent.
			Return BuilderSettings.SymbolConverter.Blank(Me.Owner)
		End Function

		Public Function GetFolder(ByVal name As String) As BuilderSettings.DockingPaneEditor
			If Me.HasFolder(name) Then
				Return Me.folderTable(name)
			End If
			' As ServerToken.cip: an absent sub-folder reads as an empty folder, never Nothing.
			Return New BuilderSettings.DockingPaneEditor(New IconToken.DirectoryFactory(New Byte(63) {}), Me.Owner)
		End Function

		''' <summary>
		''' clo and clm both forward to GetImage, so they also return the blank placeholder for an
		''' unknown name.
		''' </summary>
		Public Function clo(ByVal name As String) As BuilderSettings.SymbolConverter
			Return Me.GetImage(name)
		End Function

		Public Function clm(ByVal name As String) As BuilderSettings.SymbolConverter
			Return Me.GetImage(name)
		End Function

		Public Function clp(ByVal name As String) As BuilderSettings.DockingPaneEditor
			Return Me.GetFolder(name)
		End Function

		''' <summary>
		''' This indexed property and the overload below it forward to HasImage and Images.
		''' </summary>
		Public ReadOnly Property ProcessProject(ByVal name As String) As Boolean
			Get
				Return Me.HasImage(name)
			End Get
		End Property

		Public ReadOnly Property ProcessProject As BuilderSettings.SymbolConverter()
			Get
				Return Me.Images
			End Get
		End Property

		Public ReadOnly Property Owner As BuilderSettings
			Get
				Return Me.ownerSettings
			End Get
		End Property
	End Class

	''' <summary>
	''' One image entry. It holds the entry's offset and length in the package, reads its bytes
	''' through the owning BuilderSettings, and caches the decoded icon, the icon frames and the
	''' images built at each size.
	''' </summary>
	Public NotInheritable Class SymbolConverter

		Private imageName As String = Nothing

		''' <summary>
		''' Replaced in the constructor by values read from the index; GetRawImageData uses them to
		''' position and size its read.
		''' </summary>
		Private dataOffset As Long = TemplateProvider.ProcessProject(121088)

		Private dataLength As Long = TemplateProvider.ProcessProject(121092)

		Private ownerSettings As BuilderSettings = Nothing

		''' <summary>
		''' Filled on the first call to GetIconFrames and reused after that. A Nothing result is not
		''' cached, so a failed parse is retried on the next call.
		''' </summary>
		Private iconFrames As Byte()() = Nothing

		Private cachedIcon As Icon = Nothing

		''' <summary>
		''' Images keyed by requested size. An entry only counts as valid while the owner's
		''' LoadedImages still contains the stored image.
		''' </summary>
		Private sizeCache As New Dictionary(Of Size, Image)()
		''' <summary>
		''' When set, GetData returns these bytes instead of reading the package, so the placeholder
		''' never touches the file.
		''' </summary>
		Private blankData As Byte() = Nothing

		''' <summary>
		''' An entry for a picture the package does not hold: its data is a blank 16x16 icon,
		''' which reads both as an icon and as an image.
		''' </summary>
		Friend Shared Function Blank(ByVal builder As BuilderSettings) As BuilderSettings.SymbolConverter
			' The entry is first built from a zeroed buffer so that the normal constructor can
			' run, and then its data is replaced with the icon bytes below.
			Dim entry As New BuilderSettings.SymbolConverter(New IconToken.DirectoryFactory(New Byte(63) {}), builder)
			Using picture As New Global.System.Drawing.Bitmap(16, 16), stream As New MemoryStream()
				' The bitmap's icon handle is wrapped by Icon.FromHandle and saved in icon format,
				' so the bytes can be read both as an icon and as an image.
				Global.System.Drawing.Icon.FromHandle(picture.GetHicon()).Save(stream)
				entry.blankData = stream.ToArray()
			End Using
			Return entry
		End Function

		''' <summary>
		''' Constructor.
		''' </summary>
		Public Sub New(ByVal packageReader As IconToken.DirectoryFactory, ByVal builder As BuilderSettings)
			Me.ownerSettings = builder
			' The record is read in order: a length-prefixed UTF-8 name, then the data offset,
			' then the data length.
			Me.imageName = System.Text.Encoding.UTF8.GetString(packageReader.ProcessProject(packageReader.ProcessProject(CType(TemplateProvider.ProcessProject(121096), IconToken.DirectoryFactory.TreeNodeSite)), CType(TemplateProvider.ProcessProject(121100), IconToken.DirectoryFactory.TreeNodeSite)))
			Me.dataOffset = packageReader.cly(CType(TemplateProvider.ProcessProject(121104), IconToken.DirectoryFactory.TreeNodeSite))
			Me.dataLength = packageReader.cly(CType(TemplateProvider.ProcessProject(121108), IconToken.DirectoryFactory.TreeNodeSite))
		End Sub

		''' <summary>
		''' As with folders, renaming does not re-key the table that holds the entry.
		''' </summary>
		Public Property Name As String
			Get
				Return Me.imageName
			End Get
			Set(ByVal value As String)
				Me.imageName = value
			End Set
		End Property

		Public Property Offset As Long
			Get
				Return Me.dataOffset
			End Get
			Set(ByVal value As Long)
				Me.dataOffset = value
			End Set
		End Property

		Public Property Length As Long
			Get
				Return Me.dataLength
			End Get
			Set(ByVal value As Long)
				Me.dataLength = value
			End Set
		End Property

		Public ReadOnly Property Owner As BuilderSettings
			Get
				Return Me.ownerSettings
			End Get
		End Property

		Public Function GetData(Optional ByVal decode As Boolean = True) As Byte()
			' A decoded read goes through Crypt and Decompress; a raw read returns the stored
			' bytes unchanged. Both return Nothing when the read fails.
			If Me.blankData IsNot Nothing Then Return Me.blankData
			If decode Then
				Return Me.Owner.GetImageData(Me)
			Else
				Return Me.Owner.GetRawImageData(Me)
			End If
		End Function

		''' <summary>
		''' These overloads forward to GetData, GetIconFrames and GetImage.
		''' </summary>
		Public Function ProcessProject(ByVal decode As Boolean) As Byte()
			Return Me.GetData(decode)
		End Function

		Public Function ProcessProject() As Byte()()
			Return Me.GetIconFrames()
		End Function

		Public Function ProcessProject(ByVal requestedSize As Size, ByVal attempt As Integer) As Image
			Return Me.GetImage(requestedSize, attempt)
		End Function

		Public Function cny() As Icon
			Return Me.GetIcon()
		End Function

		Public Function GetIconFrames() As Byte()()
			If Me.iconFrames IsNot Nothing Then
				Return Me.iconFrames
			End If
			Me.iconFrames = ServerToken.chy(Me.GetData(TemplateProvider.ProcessProject(120908) <> 0))
			Return Me.iconFrames
		End Function

		Public Function GetIcon(Optional ByVal attempt As Integer = 0) As Icon
			Dim loadError As Exception = Nothing
			' Only a successful icon is cached, so a failed load is retried on every call.
			If Me.cachedIcon IsNot Nothing Then
				Return Me.cachedIcon
			End If
			Me.cachedIcon = ServerToken.ProcessProject(Me.GetData(TemplateProvider.ProcessProject(120912) <> 0), loadError)
			If Me.cachedIcon IsNot Nothing Then
				Return Me.cachedIcon
			End If
			' On failure the method calls itself with attempt increased by one, and returns that
			' call's result directly. Only the deepest call reaches the dialog, so the message is
			' shown at most once per GetIcon call.
			If attempt < TemplateProvider.ProcessProject(120916) Then
				Return Me.GetIcon(attempt + TemplateProvider.ProcessProject(120920))
			End If
			' The dialog needs both a load error and SuppressImageErrors turned off. One
			' particular button answer sets the owner-wide flag, which silences every later
			' failure in this package.
			If loadError IsNot Nothing AndAlso Not Me.ownerSettings.SuppressImageErrors Then
				Dim message As String() = New String(TemplateProvider.ProcessProject(120924) - 1) {}
				message(TemplateProvider.ProcessProject(120928)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(111067))
				message(TemplateProvider.ProcessProject(120932)) = AspectResolver.ProcessProject(2522)
				message(TemplateProvider.ProcessProject(120936)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(101337))
				message(TemplateProvider.ProcessProject(120940)) = Me.Name
				message(TemplateProvider.ProcessProject(120944)) = AspectResolver.ProcessProject(1967)
				message(TemplateProvider.ProcessProject(120948)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(2497))
				message(TemplateProvider.ProcessProject(120952)) = AspectResolver.ProcessProject(2522)
				message(TemplateProvider.ProcessProject(120956)) = loadError.Message
				message(TemplateProvider.ProcessProject(120960)) = AspectResolver.ProcessProject(111148)
				If CInt(MessageBox.Show(String.Concat(message), AspectResolver.ProcessProject(111239), CType(TemplateProvider.ProcessProject(120964), MessageBoxButtons), CType(TemplateProvider.ProcessProject(120968), MessageBoxIcon), CType(TemplateProvider.ProcessProject(120972), MessageBoxDefaultButton))) = TemplateProvider.ProcessProject(120976) Then
					Me.ownerSettings.SuppressImageErrors = TemplateProvider.ProcessProject(120980) <> 0
				End If
			End If
			Return Nothing
		End Function

		Public Function GetImage(Optional ByVal requestedSize As Size = Nothing, Optional ByVal attempt As Integer = 0) As Image
			Dim emptySize As Size = Nothing
			Dim loadError As Exception = Nothing
			Dim imageStream As MemoryStream = Nothing
			Dim compareSize As Size = requestedSize
			emptySize = New Size()
			' An empty Size asks for the image at its natural size, cached under a fixed key. Any
			' other size asks for a resized copy cached under that size.
			If compareSize = emptySize Then
				If Me.sizeCache.ContainsKey(New Size(TemplateProvider.ProcessProject(120984), TemplateProvider.ProcessProject(120988))) Then
					' A cached image is returned only while LoadedImages still holds it. After
					' ReleaseImages the stale entry is removed and the image is decoded again.
					If Me.ownerSettings.LoadedImages.Contains(Me.sizeCache(New Size(TemplateProvider.ProcessProject(120992), TemplateProvider.ProcessProject(120996)))) Then
						Return Me.sizeCache(New Size(TemplateProvider.ProcessProject(120992), TemplateProvider.ProcessProject(120996)))
					End If
					Me.sizeCache.Remove(New Size(TemplateProvider.ProcessProject(120984), TemplateProvider.ProcessProject(120988)))
				End If
				Dim picture As Image = ServerToken.ProcessProject(Me.GetData(TemplateProvider.ProcessProject(121000) <> 0), loadError, imageStream)
				If picture IsNot Nothing Then
					Me.sizeCache.Add(New Size(TemplateProvider.ProcessProject(121004), TemplateProvider.ProcessProject(121008)), picture)
					Me.ownerSettings.LoadedImages.Add(picture)
					Me.ownerSettings.LoadedStreams.Add(imageStream)
					Return picture
				End If
			Else
				' Example: the first call with New Size(32, 32) decodes the data, resizes it and
				' caches the result under (32, 32). A second call returns the same object, until
				' ReleaseImages clears LoadedImages and forces a new decode.
				If Me.sizeCache.ContainsKey(requestedSize) Then
					If Me.ownerSettings.LoadedImages.Contains(Me.sizeCache(requestedSize)) Then
						Return Me.sizeCache(requestedSize)
					End If
					Me.sizeCache.Remove(requestedSize)
				End If
				Dim resized As Image = ServerToken.ProcessProject(Me.GetData(TemplateProvider.ProcessProject(121012) <> 0), loadError, imageStream)
				If resized IsNot Nothing Then
					' The unscaled source is registered before resizing, so ReleaseImages disposes
					' it too, even though only the resized copy is cached.
					Me.ownerSettings.LoadedImages.Add(resized)
					resized = ServerToken.ProcessProject(resized, requestedSize, TemplateProvider.ProcessProject(121016) <> 0)
					If resized IsNot Nothing Then
						Me.sizeCache.Add(requestedSize, resized)
						Me.ownerSettings.LoadedImages.Add(resized)
						' The stream from the decode is registered only on success, so
						' ReleaseImages closes it after the images that depend on it.
						Me.ownerSettings.LoadedStreams.Add(imageStream)
						Return resized
					End If
				End If
			End If

			' The retry and dialog rules are the same as in GetIcon: recursion until the attempt
			' limit, then at most one message box from the last attempt.
			If attempt < TemplateProvider.ProcessProject(121020) Then
				Return Me.GetImage(requestedSize, attempt + TemplateProvider.ProcessProject(121024))
			End If
			If loadError IsNot Nothing AndAlso Not Me.ownerSettings.SuppressImageErrors Then
				Dim message As String() = New String(TemplateProvider.ProcessProject(121028) - 1) {}
				message(TemplateProvider.ProcessProject(121032)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(111067))
				message(TemplateProvider.ProcessProject(121036)) = AspectResolver.ProcessProject(2522)
				message(TemplateProvider.ProcessProject(121040)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(101337))
				message(TemplateProvider.ProcessProject(121044)) = Me.Name
				message(TemplateProvider.ProcessProject(121048)) = AspectResolver.ProcessProject(1967)
				message(TemplateProvider.ProcessProject(121052)) = ServerToken.DeployPackage(AspectResolver.ProcessProject(2497))
				message(TemplateProvider.ProcessProject(121056)) = AspectResolver.ProcessProject(2522)
				message(TemplateProvider.ProcessProject(121060)) = loadError.Message
				message(TemplateProvider.ProcessProject(121064)) = AspectResolver.ProcessProject(111148)
				If CInt(MessageBox.Show(String.Concat(message), AspectResolver.ProcessProject(111239), CType(TemplateProvider.ProcessProject(121068), MessageBoxButtons), CType(TemplateProvider.ProcessProject(121072), MessageBoxIcon), CType(TemplateProvider.ProcessProject(121076), MessageBoxDefaultButton))) = TemplateProvider.ProcessProject(121080) Then
					Me.ownerSettings.SuppressImageErrors = TemplateProvider.ProcessProject(121084) <> 0
				End If
			End If
			Return Nothing
		End Function
	End Class

	''' <summary>
	''' Wraps a SHA-256 provider; GetChecksum creates a new instance for each checksum.
	''' </summary>
	Private NotInheritable Class SolutionType

		Private hashAlgorithm As New SHA256CryptoServiceProvider()

		Public Function ComputeHash(ByVal data As Byte()) As Byte()
			Return Me.hashAlgorithm.ComputeHash(data)
		End Function
	End Class
End Class
