' Serializes several nested record types to and from a binary-style reader
' (IconToken.DirectoryFactory) and writer (IconToken.VectorDesigner), in matching field order.
' Each record type's constructor reads its fields from a reader, and its
' ProcessProject(VectorDesigner) overload writes them back in the same order. Lists are stored as
' a count followed by their items. PathSerializer.Save and StoreContext.Save build one writer, let
' each nested record append its fields, and store the writer's cmb() result in an entry of an
' Emulator collection keyed by the holder's private lastCaption. StoreContext's constructor reads
' that same keyed entry back.
Imports RDR2

Partial Public NotInheritable Class Emulator

#Region "Sub types"

	Partial Public NotInheritable Class PathSerializer

		''' <summary>
		''' Key used by Save to pick the entry of the Emulator collection that receives the
		''' serialized result.
		''' </summary>
		Private lastCaption As Integer
		''' <summary>
		''' Emulator that owns the target collection; Save returns without writing anything while
		''' this is Nothing.
		''' </summary>
		Private bvh As Emulator
		Public bvi As TreeNodeFactory
		''' <summary>
		''' Written as its Count followed by each item's own ProcessProject output, so a reader must
		''' take the count before the items.
		''' </summary>
		Public bvj As List(Of MethodProvider)
		Public firstGenerator As Integer
		Public bvk As MethodProvider
		Public bvl As TreeNodeFactory
		Public firstOutput As Integer
		Public propStoreAvailable As Integer
		Public wrapperMap As Integer

		''' <summary>
		''' Read-only auto-property: only a constructor or initializer of this class can assign it.
		''' </summary>
		Public ReadOnly Property ProcessProject As Boolean

		''' <summary>
		''' Writes bvi, then bvj (count and items), then firstGenerator, bvk, bvl, firstOutput,
		''' propStoreAvailable and wrapperMap, all into one writer, then stores the result under
		''' lastCaption. Any reader of this data must consume the fields in exactly this order.
		''' </summary>
		Public Sub Save()
			If (Me.bvh Is Nothing) Then
				Return
			End If
			' The writer's DeployPackage is set before any write, so every value below is written
			' with that setting in place.
			Dim writer As New IconToken.VectorDesigner()
			writer.DeployPackage = TemplateProvider.ProcessProject(131524)
			Me.bvi.ProcessProject(writer)
			' Every value write is followed by a second ProcessProject call whose arguments come
			' only from TemplateProvider lookups. These pairs have to stay together, or the layout
			' a reader expects will shift.
			Dim baseValue As Boolean = writer.ProcessProject(Me.bvj.Count, CType(TemplateProvider.ProcessProject(131528), IconToken.VectorDesigner.SelectionSerializer))
			Dim member As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(131532), CType(TemplateProvider.ProcessProject(131536), IconToken.VectorDesigner.SelectionSerializer))
			' Loop bounds come from lookups: the index runs from one looked-up start up to Count
			' minus another looked-up value, inclusive.
			Dim localCount As Integer = Me.bvj.Count - TemplateProvider.ProcessProject(131540)
			Dim localInitial As Integer = TemplateProvider.ProcessProject(131544)
			Do While (localInitial <= localCount)
				Me.bvj(localInitial).ProcessProject(writer)
				ServerToken.cis()
				localInitial = (localInitial + TemplateProvider.ProcessProject(131548))
			Loop
			' Scalars come after the whole list, so the list's count decides where this value's
			' position in the stream begins.
			Dim catchContinuation As Boolean = writer.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(131552), IconToken.VectorDesigner.SelectionSerializer))
			Dim localAs2 As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(131556), CType(TemplateProvider.ProcessProject(131560), IconToken.VectorDesigner.SelectionSerializer))
			' The nested objects write into the same writer, so their fields sit inline between
			' firstGenerator and firstOutput.
			Me.bvk.ProcessProject(writer)
			Me.bvl.ProcessProject(writer)
			Dim [string] As Boolean = writer.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(131564), IconToken.VectorDesigner.SelectionSerializer))
			Dim catchBlock As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(131568), CType(TemplateProvider.ProcessProject(131572), IconToken.VectorDesigner.SelectionSerializer))
			Dim line As Boolean = writer.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(131576), IconToken.VectorDesigner.SelectionSerializer))
			Dim value As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(131580), CType(TemplateProvider.ProcessProject(131584), IconToken.VectorDesigner.SelectionSerializer))
			Dim entry As Boolean = writer.ProcessProject(Me.wrapperMap, CType(TemplateProvider.ProcessProject(131588), IconToken.VectorDesigner.SelectionSerializer))
			Dim dataList As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(131592), CType(TemplateProvider.ProcessProject(131596), IconToken.VectorDesigner.SelectionSerializer))
			' Flushing comes before cmb(), so the result is taken only after the last write.
			writer.Flush()
			' Replaces the bwf of the entry keyed by lastCaption with the writer's result; Item
			' throws if the key is absent.
			Me.bvh.ProcessProject(TemplateProvider.ProcessProject(131600)).ProcessProject().ProcessProject.Item(Me.lastCaption).bwf = writer.cmb()
			' A last Boolean-argument call on the writer, made only after the result has been
			' stored.
			Dim expression As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(131604) <> 0)
		End Sub

		''' <summary>
		''' Record holding an Integer list followed by seven Integer fields. The constructor reads
		''' them in the same order that ProcessProject(VectorDesigner) writes them.
		''' </summary>
		Public NotInheritable Class TreeNodeFactory

			''' <summary>
			''' Each field is first given a looked-up default and then overwritten from the reader.
			''' Every read of a value is followed by a caption.ProcessProject call with a looked-up
			''' value, matching the paired writes in the writer method.
			''' </summary>
			Public Sub New(caption As IconToken.DirectoryFactory)
				MyBase.New()

				' The list is created fresh here, so each instance holds only the items it read
				' itself.
				Me.lastCaption = New List(Of Integer)()
				Me.cdk = TemplateProvider.ProcessProject(148472)
				Me.firstGenerator = TemplateProvider.ProcessProject(148476)
				Me.firstOutput = TemplateProvider.ProcessProject(148480)
				Me.propStoreAvailable = TemplateProvider.ProcessProject(148484)
				Me.wrapperMap = TemplateProvider.ProcessProject(148488)
				Me.lineDisposed = TemplateProvider.ProcessProject(148492)
				Me.parentQuery = TemplateProvider.ProcessProject(148496)
				' The stored count is read first. Lowering it by a looked-up value gives the
				' inclusive upper bound of the item loop.
				Dim localCount As Integer = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148500), IconToken.DirectoryFactory.TreeNodeSite)) - TemplateProvider.ProcessProject(148504)
				caption.ProcessProject(TemplateProvider.ProcessProject(148512))
				Dim localInitial As Integer = TemplateProvider.ProcessProject(148508)
				' Each iteration reads one Integer item and then makes one extra reader call, so
				' items are read in pairs of calls.
				Do While (localInitial <= localCount)
					Me.lastCaption.Add(caption.ProcessProject(CType(TemplateProvider.ProcessProject(148516), IconToken.DirectoryFactory.TreeNodeSite)))
					caption.ProcessProject(TemplateProvider.ProcessProject(148520))
					ServerToken.cis()
					localInitial = (localInitial + TemplateProvider.ProcessProject(148524))
				Loop
				' Scalar fields follow the list, in the order cdk, firstGenerator, firstOutput,
				' propStoreAvailable, wrapperMap, lineDisposed, parentQuery.
				Me.cdk = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148528), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148532))
				Me.firstGenerator = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148536), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148540))
				Me.firstOutput = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148544), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148548))
				Me.propStoreAvailable = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148552), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148556))
				Me.wrapperMap = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148560), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148564))
				Me.lineDisposed = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148568), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148572))
				Me.parentQuery = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148576), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148580))
			End Sub

			Public lastCaption As List(Of Integer)
			Public cdk As Integer
			Public firstGenerator As Integer
			Public firstOutput As Integer
			Public propStoreAvailable As Integer
			Public wrapperMap As Integer
			Public lineDisposed As Integer
			Public parentQuery As Integer
			''' <summary>
			''' Writes lastCaption.Count, then each item, then the seven scalars in constructor
			''' order, each followed by its looked-up second write. The Boolean locals that take
			''' each call's result are never read.
			''' </summary>
			Public Sub ProcessProject(caption As IconToken.VectorDesigner)
				Dim baseValue As Boolean = caption.ProcessProject(Me.lastCaption.Count, CType(TemplateProvider.ProcessProject(148352), IconToken.VectorDesigner.SelectionSerializer))
				Dim member As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148356), CType(TemplateProvider.ProcessProject(148360), IconToken.VectorDesigner.SelectionSerializer))
				' The same inclusive bound pattern as the reader: Count minus a lookup, starting
				' from a lookup.
				Dim localCount As Integer = Me.lastCaption.Count - TemplateProvider.ProcessProject(148364)
				Dim localInitial As Integer = TemplateProvider.ProcessProject(148368)
				Do While (localInitial <= localCount)
					Dim scope As Boolean = caption.ProcessProject(Me.lastCaption(localInitial), CType(TemplateProvider.ProcessProject(148372), IconToken.VectorDesigner.SelectionSerializer))
					Dim expression As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148376), CType(TemplateProvider.ProcessProject(148380), IconToken.VectorDesigner.SelectionSerializer))
					ServerToken.cis()
					localInitial = (localInitial + TemplateProvider.ProcessProject(148384))
				Loop
				' The scalar order here must match the reads that follow the list in the
				' constructor.
				Dim catchContinuation As Boolean = caption.ProcessProject(Me.cdk, CType(TemplateProvider.ProcessProject(148388), IconToken.VectorDesigner.SelectionSerializer))
				Dim localAs2 As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148392), CType(TemplateProvider.ProcessProject(148396), IconToken.VectorDesigner.SelectionSerializer))
				Dim [string] As Boolean = caption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(148400), IconToken.VectorDesigner.SelectionSerializer))
				Dim catchBlock As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148404), CType(TemplateProvider.ProcessProject(148408), IconToken.VectorDesigner.SelectionSerializer))
				Dim line As Boolean = caption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(148412), IconToken.VectorDesigner.SelectionSerializer))
				Dim value As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148416), CType(TemplateProvider.ProcessProject(148420), IconToken.VectorDesigner.SelectionSerializer))
				Dim firstGenerator As Boolean = caption.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(148424), IconToken.VectorDesigner.SelectionSerializer))
				Dim entry As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148428), CType(TemplateProvider.ProcessProject(148432), IconToken.VectorDesigner.SelectionSerializer))
				Dim firstOutput As Boolean = caption.ProcessProject(Me.wrapperMap, CType(TemplateProvider.ProcessProject(148436), IconToken.VectorDesigner.SelectionSerializer))
				Dim propStoreAvailable As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148440), CType(TemplateProvider.ProcessProject(148444), IconToken.VectorDesigner.SelectionSerializer))
				Dim wrapperMap As Boolean = caption.ProcessProject(Me.lineDisposed, CType(TemplateProvider.ProcessProject(148448), IconToken.VectorDesigner.SelectionSerializer))
				Dim lineDisposed As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148452), CType(TemplateProvider.ProcessProject(148456), IconToken.VectorDesigner.SelectionSerializer))
				Dim parentQuery As Boolean = caption.ProcessProject(Me.parentQuery, CType(TemplateProvider.ProcessProject(148460), IconToken.VectorDesigner.SelectionSerializer))
				Dim dataList As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148464), CType(TemplateProvider.ProcessProject(148468), IconToken.VectorDesigner.SelectionSerializer))
			End Sub

		End Class

		''' <summary>
		''' Record of two Integers and a count-prefixed list of ResourceTable entries. It also holds
		''' two string arrays split from text that ServerToken.DeployPackage returns at
		''' construction.
		''' </summary>
		Public NotInheritable Class MethodProvider

			''' <summary>
			''' Defaults are assigned and cdl is created before ProcessProject(caption) runs,
			''' because that method adds to cdl and would fail on a Nothing list.
			''' </summary>
			Public Sub New(caption As IconToken.DirectoryFactory)
				MyBase.New()

				Me.lastCaption = TemplateProvider.ProcessProject(148668)
				Me.firstGenerator = TemplateProvider.ProcessProject(148672)
				Me.cdl = New List(Of ResourceTable)()
				' Each separator array has a length taken from a lookup, and only one looked-up
				' index in it is filled, with the character whose code is looked up. Split then
				' breaks the text at that character.
				Dim firstText As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(123604))
				Dim firstSeparators As Char() = New Char(TemplateProvider.ProcessProject(148676) - 1) {}
				firstSeparators(TemplateProvider.ProcessProject(148680)) = ChrW(TemplateProvider.ProcessProject(148684))
				Me.cdm = firstText.Split(firstSeparators)
				Dim secondText As String = ServerToken.DeployPackage(AspectResolver.ProcessProject(123870))
				Dim secondSeparators As Char() = New Char(TemplateProvider.ProcessProject(148688) - 1) {}
				secondSeparators(TemplateProvider.ProcessProject(148692)) = ChrW(TemplateProvider.ProcessProject(148696))
				Me.cdn = secondText.Split(secondSeparators)
				' Reading happens last, after the ReadOnly arrays are set, since those can only be
				' assigned inside the constructor.
				ProcessProject(caption)
			End Sub

			Public lastCaption As Integer
			Public firstGenerator As Integer
			''' <summary>
			''' Assigned once in the constructor from split text and never written out by the writer
			''' method.
			''' </summary>
			Public ReadOnly cdm As String()
			Public ReadOnly cdn As String()
			''' <summary>
			''' Reads lastCaption and firstGenerator, then a count, then that many ResourceTable
			''' entries. The entries are appended to cdl without clearing it, so a second call adds
			''' to what is already there.
			''' </summary>
			Public Sub ProcessProject(caption As IconToken.DirectoryFactory)
				Me.lastCaption = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148584), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148588))
				Me.firstGenerator = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148592), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148596))
				' The count read here sets the inclusive upper bound after subtracting a looked-up
				' value, as in the other list readers.
				Dim localCount As Integer = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148600), IconToken.DirectoryFactory.TreeNodeSite)) - TemplateProvider.ProcessProject(148604)
				caption.ProcessProject(TemplateProvider.ProcessProject(148612))
				Dim localInitial As Integer = TemplateProvider.ProcessProject(148608)
				Do While (localInitial <= localCount)
					' The loop index is handed to each entry, which keeps it as its private
					' position key.
					Me.cdl.Add(New ResourceTable(caption, localInitial))
					ServerToken.cis()
					localInitial = (localInitial + TemplateProvider.ProcessProject(148616))
				Loop
			End Sub

			''' <summary>
			''' Writes lastCaption, firstGenerator, cdl.Count and then each entry, mirroring the
			''' read order in ProcessProject(DirectoryFactory).
			''' </summary>
			Public Sub ProcessProject(caption As IconToken.VectorDesigner)
				Dim baseValue As Boolean = caption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(148620), IconToken.VectorDesigner.SelectionSerializer))
				Dim member As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148624), CType(TemplateProvider.ProcessProject(148628), IconToken.VectorDesigner.SelectionSerializer))
				Dim catchContinuation As Boolean = caption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(148632), IconToken.VectorDesigner.SelectionSerializer))
				Dim localAs2 As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148636), CType(TemplateProvider.ProcessProject(148640), IconToken.VectorDesigner.SelectionSerializer))
				' The list count is written before the entries so the reader knows how many
				' ResourceTable constructors to run.
				Dim [string] As Boolean = caption.ProcessProject(Me.cdl.Count, CType(TemplateProvider.ProcessProject(148644), IconToken.VectorDesigner.SelectionSerializer))
				Dim catchBlock As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148648), CType(TemplateProvider.ProcessProject(148652), IconToken.VectorDesigner.SelectionSerializer))
				Dim localCount As Integer = Me.cdl.Count - TemplateProvider.ProcessProject(148656)
				Dim localInitial As Integer = TemplateProvider.ProcessProject(148660)
				Do While (localInitial <= localCount)
					Me.cdl(localInitial).ProcessProject(caption)
					ServerToken.cis()
					localInitial = (localInitial + TemplateProvider.ProcessProject(148664))
				Loop
			End Sub

			Public cdl As List(Of ResourceTable)
			''' <summary>
			''' Entry holding an unsigned value (cfs) and two Integers. It also keeps its list
			''' position, which the text lookup in ProcessProject() uses.
			''' </summary>
			Public NotInheritable Class ResourceTable

				''' <summary>
				''' firstGenerator here is the position index supplied by the caller, not a value
				''' read from the stream.
				''' </summary>
				Public Sub New(caption As IconToken.DirectoryFactory, firstGenerator As Integer)
					MyBase.New()

					Me.lastCaption = TemplateProvider.ProcessProject(155456)
					Me.cfs = CUInt(TemplateProvider.ProcessProject(155460))
					Me.firstGenerator = TemplateProvider.ProcessProject(155464)
					Me.firstOutput = TemplateProvider.ProcessProject(155468)
					' The looked-up default is overwritten at once by the caller's index, so the
					' position is what the entry actually keeps.
					Me.lastCaption = firstGenerator
					' cfs is read through clu, which returns the unsigned value, whereas the
					' Integer fields use ProcessProject.
					Me.cfs = caption.clu(CType(TemplateProvider.ProcessProject(155472), IconToken.DirectoryFactory.TreeNodeSite))
					caption.ProcessProject(TemplateProvider.ProcessProject(155476))
					Me.firstGenerator = caption.ProcessProject(CType(TemplateProvider.ProcessProject(155480), IconToken.DirectoryFactory.TreeNodeSite))
					caption.ProcessProject(TemplateProvider.ProcessProject(155484))
					Me.firstOutput = caption.ProcessProject(CType(TemplateProvider.ProcessProject(155488), IconToken.DirectoryFactory.TreeNodeSite))
					caption.ProcessProject(TemplateProvider.ProcessProject(155492))
				End Sub

				''' <summary>
				''' Not written by ProcessProject(VectorDesigner). It is rebuilt on each load from
				''' the entry's position, so entries must be reloaded in the order they were
				''' written.
				''' </summary>
				Private lastCaption As Integer
				''' <summary>
				''' Writes cfs, firstGenerator and firstOutput, in the order the constructor reads
				''' them, each followed by its paired looked-up write.
				''' </summary>
				Public Sub ProcessProject(caption As IconToken.VectorDesigner)
					Dim value As Boolean = caption.ProcessProject(Me.cfs, CType(TemplateProvider.ProcessProject(155364), IconToken.VectorDesigner.SelectionSerializer))
					Dim firstGenerator As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(155368), CType(TemplateProvider.ProcessProject(155372), IconToken.VectorDesigner.SelectionSerializer))
					Dim entry As Boolean = caption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(155376), IconToken.VectorDesigner.SelectionSerializer))
					Dim firstOutput As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(155380), CType(TemplateProvider.ProcessProject(155384), IconToken.VectorDesigner.SelectionSerializer))
					Dim propStoreAvailable As Boolean = caption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(155388), IconToken.VectorDesigner.SelectionSerializer))
					Dim wrapperMap As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(155392), CType(TemplateProvider.ProcessProject(155396), IconToken.VectorDesigner.SelectionSerializer))
				End Sub

				''' <summary>
				''' Compares the position index against fourteen looked-up values in turn and
				''' returns the text paired with the first one that matches. If two lookups gave the
				''' same value, the earlier check would win.
				''' </summary>
				Public Function ProcessProject() As String
						If (Me.lastCaption = TemplateProvider.ProcessProject(155400)) Then
							Return AspectResolver.ProcessProject(125574)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155404)) Then
							Return AspectResolver.ProcessProject(125583)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155408)) Then
							Return AspectResolver.ProcessProject(125602)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155412)) Then
							Return AspectResolver.ProcessProject(125619)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155416)) Then
							Return AspectResolver.ProcessProject(125628)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155420)) Then
							Return AspectResolver.ProcessProject(125641)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155424)) Then
							Return AspectResolver.ProcessProject(125662)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155428)) Then
							Return AspectResolver.ProcessProject(125673)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155432)) Then
							Return AspectResolver.ProcessProject(125684)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155436)) Then
							Return AspectResolver.ProcessProject(29153)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155440)) Then
							Return AspectResolver.ProcessProject(125697)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155444)) Then
							Return AspectResolver.ProcessProject(125708)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155448)) Then
							Return AspectResolver.ProcessProject(125719)
						End If
						If (Me.lastCaption = TemplateProvider.ProcessProject(155452)) Then
							Return AspectResolver.ProcessProject(125730)
						End If
						' Fallback when no lookup matches: a fixed prefix string followed by the
						' index as text. For example, index 37, if no lookup returned 37, yields
						' the prefix followed by "37".
						Return String.Concat(AspectResolver.ProcessProject(125741), CStr(Me.lastCaption))
				End Function

				Public cfs As UInteger
				Public firstGenerator As Integer
				Public firstOutput As Integer
			End Class

		End Class

	End Class

	''' <summary>
	''' Record list loaded from, and saved back to, the Emulator collection entry keyed by
	''' lastCaption. Saving is enabled only when bvm is non-Nothing.
	''' </summary>
	Public NotInheritable Class StoreContext

		''' <summary>
		''' If the collection has no entry for lastCaption, bvn stays empty and bvm keeps its
		''' initial value.
		''' </summary>
		Public Sub New(emulator As Emulator)
			MyBase.New()

			Me.lastCaption = TemplateProvider.ProcessProject(131744)
			' bvm starts from AssistantSetSelectionSite.lastCaption, and is replaced by the given
			' emulator only after a successful read below.
			Me.bvm = AssistantSetSelectionSite.lastCaption
			Me.bvn = New List(Of AddinInvoker)()
			' Checking ContainsKey first avoids an Item lookup on a missing key. The same
			' looked-up key is then used by Save.
			If (emulator.ProcessProject(TemplateProvider.ProcessProject(131748)).ProcessProject().ProcessProject.ContainsKey(Me.lastCaption)) Then
				' The reader comes from the keyed entry, with a Boolean argument from a lookup.
				' Its DeployPackage is set before any value is read.
				Dim reader As IconToken.DirectoryFactory = emulator.ProcessProject(TemplateProvider.ProcessProject(131752)).ProcessProject().ProcessProject.Item(Me.lastCaption).ProcessProject(TemplateProvider.ProcessProject(131756) <> 0)
				reader.DeployPackage = TemplateProvider.ProcessProject(131760)
				' Count-prefixed list: one AddinInvoker is built per stored item, and each one
				' reads its own fields from the shared reader.
				Dim localCount As Integer = reader.ProcessProject(CType(TemplateProvider.ProcessProject(131764), IconToken.DirectoryFactory.TreeNodeSite)) - TemplateProvider.ProcessProject(131768)
				reader.ProcessProject(TemplateProvider.ProcessProject(131776))
				Dim localInitial As Integer = TemplateProvider.ProcessProject(131772)
				Do While (localInitial <= localCount)
					Me.bvn.Add(New AddinInvoker(reader))
					ServerToken.cis()
					localInitial = (localInitial + TemplateProvider.ProcessProject(131780))
				Loop
				' Only when the reader's DeployPackage equals its ProcessProject value after the
				' reads is bvm set to the given emulator, which lets Save write back and switches
				' the property result.
				If (reader.DeployPackage = reader.ProcessProject) Then
					Me.bvm = emulator
				End If
				' A final Boolean-argument call on the reader before the local reference is
				' dropped.
				reader.ProcessProject(TemplateProvider.ProcessProject(131784) <> 0)
				reader = Nothing
			End If
		End Sub

		Private lastCaption As Integer
		Private bvm As Emulator
		''' <summary>
		''' Returns one of two looked-up values as a Boolean, depending only on whether bvm is set.
		''' </summary>
		Public ReadOnly Property ProcessProject As Boolean
			Get
				If (Me.bvm IsNot Nothing) Then
					Return (TemplateProvider.ProcessProject(131700) <> 0)
				End If
				Return (TemplateProvider.ProcessProject(131704) <> 0)
			End Get
		End Property

		''' <summary>
		''' Writes bvn's count and items into a new writer and stores the result under lastCaption,
		''' the same key the constructor reads from, so a later StoreContext sees this data.
		''' </summary>
		Public Sub Save()
			If (Me.bvm Is Nothing) Then
				Return
			End If
			Dim writer As New IconToken.VectorDesigner()
			writer.DeployPackage = TemplateProvider.ProcessProject(131708)
			' The count goes first, matching the constructor's count read before its item loop.
			Dim value As Boolean = writer.ProcessProject(Me.bvn.Count, CType(TemplateProvider.ProcessProject(131712), IconToken.VectorDesigner.SelectionSerializer))
			Dim firstGenerator As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(131716), CType(TemplateProvider.ProcessProject(131720), IconToken.VectorDesigner.SelectionSerializer))
			Dim localCount As Integer = Me.bvn.Count - TemplateProvider.ProcessProject(131724)
			Dim localInitial As Integer = TemplateProvider.ProcessProject(131728)
			Do While (localInitial <= localCount)
				Me.bvn(localInitial).ProcessProject(writer)
				ServerToken.cis()
				localInitial = (localInitial + TemplateProvider.ProcessProject(131732))
			Loop
			writer.Flush()
			' Item throws if lastCaption is no longer a key in the collection at save time.
			Me.bvm.ProcessProject(TemplateProvider.ProcessProject(131736)).ProcessProject().ProcessProject.Item(Me.lastCaption).bwf = writer.cmb()
			Dim expression As Boolean = writer.ProcessProject(TemplateProvider.ProcessProject(131740) <> 0)
		End Sub

		Public bvn As List(Of AddinInvoker)
		''' <summary>
		''' Record of four Integers followed by a count-prefixed Integer list. It is read and
		''' written in the same order.
		''' </summary>
		Public NotInheritable Class AddinInvoker

			''' <summary>
			''' Scalars are read before the list, each read followed by a paired reader call, just
			''' as ProcessProject(VectorDesigner) writes them.
			''' </summary>
			Public Sub New(caption As IconToken.DirectoryFactory)
				MyBase.New()

				Me.lastCaption = TemplateProvider.ProcessProject(148784)
				Me.firstGenerator = TemplateProvider.ProcessProject(148788)
				Me.firstOutput = TemplateProvider.ProcessProject(148792)
				Me.propStoreAvailable = TemplateProvider.ProcessProject(148796)
				Me.cdo = New List(Of Integer)()
				Me.lastCaption = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148800), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148804))
				Me.firstGenerator = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148808), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148812))
				Me.firstOutput = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148816), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148820))
				Me.propStoreAvailable = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148824), IconToken.DirectoryFactory.TreeNodeSite))
				caption.ProcessProject(TemplateProvider.ProcessProject(148828))
				' The inclusive loop bound is the stored count minus a looked-up value. Each
				' iteration reads one Integer and makes one extra reader call.
				Dim localCount As Integer = caption.ProcessProject(CType(TemplateProvider.ProcessProject(148832), IconToken.DirectoryFactory.TreeNodeSite)) - TemplateProvider.ProcessProject(148836)
				caption.ProcessProject(TemplateProvider.ProcessProject(148844))
				Dim localInitial As Integer = TemplateProvider.ProcessProject(148840)
				Do While (localInitial <= localCount)
					Me.cdo.Add(caption.ProcessProject(CType(TemplateProvider.ProcessProject(148848), IconToken.DirectoryFactory.TreeNodeSite)))
					caption.ProcessProject(TemplateProvider.ProcessProject(148852))
					ServerToken.cis()
					localInitial = (localInitial + TemplateProvider.ProcessProject(148856))
				Loop
			End Sub

			Public lastCaption As Integer
			Public firstGenerator As Integer
			Public firstOutput As Integer
			Public propStoreAvailable As Integer
			''' <summary>
			''' Writes lastCaption, firstGenerator, firstOutput and propStoreAvailable, then
			''' cdo.Count and each cdo item, each value followed by its paired looked-up write.
			''' </summary>
			Public Sub ProcessProject(caption As IconToken.VectorDesigner)
				Dim baseValue As Boolean = caption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(148700), IconToken.VectorDesigner.SelectionSerializer))
				Dim member As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148704), CType(TemplateProvider.ProcessProject(148708), IconToken.VectorDesigner.SelectionSerializer))
				Dim catchContinuation As Boolean = caption.ProcessProject(Me.firstGenerator, CType(TemplateProvider.ProcessProject(148712), IconToken.VectorDesigner.SelectionSerializer))
				Dim localAs2 As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148716), CType(TemplateProvider.ProcessProject(148720), IconToken.VectorDesigner.SelectionSerializer))
				Dim [string] As Boolean = caption.ProcessProject(Me.firstOutput, CType(TemplateProvider.ProcessProject(148724), IconToken.VectorDesigner.SelectionSerializer))
				Dim catchBlock As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148728), CType(TemplateProvider.ProcessProject(148732), IconToken.VectorDesigner.SelectionSerializer))
				Dim line As Boolean = caption.ProcessProject(Me.propStoreAvailable, CType(TemplateProvider.ProcessProject(148736), IconToken.VectorDesigner.SelectionSerializer))
				Dim value As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148740), CType(TemplateProvider.ProcessProject(148744), IconToken.VectorDesigner.SelectionSerializer))
				' The list count precedes the items so the constructor's loop can size itself.
				Dim firstGenerator As Boolean = caption.ProcessProject(Me.cdo.Count, CType(TemplateProvider.ProcessProject(148748), IconToken.VectorDesigner.SelectionSerializer))
				Dim entry As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148752), CType(TemplateProvider.ProcessProject(148756), IconToken.VectorDesigner.SelectionSerializer))
				Dim localCount As Integer = Me.cdo.Count - TemplateProvider.ProcessProject(148760)
				Dim localInitial As Integer = TemplateProvider.ProcessProject(148764)
				Do While (localInitial <= localCount)
					Dim firstOutput As Boolean = caption.ProcessProject(Me.cdo(localInitial), CType(TemplateProvider.ProcessProject(148768), IconToken.VectorDesigner.SelectionSerializer))
					Dim propStoreAvailable As Boolean = caption.ProcessProject(TemplateProvider.ProcessProject(148772), CType(TemplateProvider.ProcessProject(148776), IconToken.VectorDesigner.SelectionSerializer))
					ServerToken.cis()
					localInitial = (localInitial + TemplateProvider.ProcessProject(148780))
				Loop
			End Sub

			Public cdo As List(Of Integer)
		End Class

	End Class

	Partial Public NotInheritable Class DeviceLoader

		''' <summary>
		''' Holds a private Integer and Emulator pair, plus public Integers and three typed lists;
		''' nothing shown here reads or writes them.
		''' </summary>
		Private lastCaption As Integer
		Private bvo As Emulator
		Public firstGenerator As Integer
		Public firstOutput As Integer
		Public propStoreAvailable As Integer
		Public wrapperMap As Integer
		Public bvp As List(Of ReferenceFactory)
		Public lineDisposed As Integer
		Public parentQuery As Integer
		Public dataList As Integer
		Public syncObjectEnabled As Integer
		Public sessionCache As Integer
		Public parentOutput As Integer
		Public bvq As List(Of IconType)
		Public bvr As List(Of ContextManager)
		Public captionInitialized As Integer
	End Class

#End Region

End Class
