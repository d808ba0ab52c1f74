Imports RedDeadRedemptionSaveEditor.IconToken

Public NotInheritable Class Stub

    Private filePath As String = Nothing
    Private loaded As Boolean = False
    Private titleId As UInteger = 0
    Private headerBytes() As Byte = Nothing
    Private headerExtra() As Byte = Nothing
    Private dataBytes() As Byte = Nothing
    Private xmlBytes() As Byte = Nothing
    Private titleBytes() As Byte = Nothing
    Private descriptionBytes() As Byte = Nothing
    Public Nodes As New Dictionary(Of String, DataNode)

    ''' <summary>
    ''' loadError is only assigned on failure. If loading works but parsing fails, IsLoaded stays
    ''' True while Nodes is empty.
    ''' </summary>
    Public Sub New(ByVal path As String, ByRef loadError As System.Exception)
        loaded = Load(path, loadError)
        If loaded Then ParseXml(loadError)
    End Sub

    Private Function Load(ByVal path As String, ByRef loadError As System.Exception) As Boolean
        Me.filePath = path
        loaded = False
        titleId = 0
        headerBytes = Nothing
        headerExtra = Nothing
        dataBytes = Nothing
        xmlBytes = Nothing
        titleBytes = Nothing
        descriptionBytes = Nothing
        Dim reader As DirectoryFactory = Nothing

        Try

            reader = New DirectoryFactory(path, False)
            reader.DeployPackage = (reader.ProcessProject - 4)
            ' The signature is checked before any other field is read, so a file that is not this
            ' container fails here and no field is kept.
            If reader.clu(DirectoryFactory.TreeNodeSite.BigEndian) <> &H5337404E Then Throw New Exception("Invalid Xbox 360 CON file")
            ' Save writes the title id at this same position, so the two values must stay equal.
            reader.DeployPackage = &H2E8
            titleId = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            headerBytes = reader.ProcessProject(&H14, DirectoryFactory.TreeNodeSite.BigEndian)
            headerExtra = reader.ProcessProject(&H40, DirectoryFactory.TreeNodeSite.BigEndian)
            ' The five values here are read and then dropped. Save writes a zero for the first one
            ' and back-fills the other four with the total size and the xml, title and description
            ' offsets.
            Dim reserved1 As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            Dim reserved2 As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            Dim reserved3 As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            Dim reserved4 As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            Dim reserved5 As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            Dim blockSize As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            Dim dataLength As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            dataBytes = reader.ProcessProject(CInt(dataLength), DirectoryFactory.TreeNodeSite.BigEndian)
            ' Save always writes a block size at least as large as the data length, so this read
            ' consumes exactly the zero padding that follows the data.
            Dim padding As Byte() = reader.ProcessProject(CInt((blockSize - dataLength)), DirectoryFactory.TreeNodeSite.BigEndian)
            Dim xmlMarker As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            xmlBytes = reader.ProcessProject(CInt(reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)), DirectoryFactory.TreeNodeSite.BigEndian)
            Dim titleMarker As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            titleBytes = reader.ProcessProject(CInt(reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)), DirectoryFactory.TreeNodeSite.BigEndian)
            Dim descriptionMarker As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            descriptionBytes = reader.ProcessProject(CInt(reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)), DirectoryFactory.TreeNodeSite.BigEndian)
            Dim endMarker As UInteger = reader.clu(DirectoryFactory.TreeNodeSite.BigEndian)
            reader.ProcessProject(True)
            ' Exit Try skips the success return and falls into the reset below, so a partial read
            ' never leaves loaded set.
            If ((dataBytes Is Nothing) OrElse (xmlBytes Is Nothing)) OrElse (titleBytes Is Nothing) Then Exit Try
            Return True
        Catch exception As Exception
            loadError = exception
        End Try

        ' reader is Nothing if its constructor threw; the empty Catch also absorbs that case.
        Try
            reader.ProcessProject(True)
        Catch
        End Try
        loaded = False
        titleId = 0
        headerBytes = Nothing
        headerExtra = Nothing
        dataBytes = Nothing
        xmlBytes = Nothing
        titleBytes = Nothing
        descriptionBytes = Nothing
        Return False
    End Function

    ''' <summary>
    ''' With no path, the file it was loaded from is overwritten. Any exception is swallowed and
    ''' reported only as False.
    ''' </summary>
    Public Function Save(Optional ByVal path As String = Nothing) As Boolean
        If Not IsLoaded Then Return False
        Dim bw As VectorDesigner = Nothing

        Try
            BuildXml()
            bw = New VectorDesigner()
            bw.DeployPackage = 0
            ' These five zero slots form the buffer's fixed head. Slots two to five are
            ' back-filled at offset 4 once the sizes are known.
            bw.ProcessProject(0UI, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(0UI, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(0UI, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(0UI, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(0UI, VectorDesigner.SelectionSerializer.BigEndian)
            ' The block never shrinks below 0xA8200 bytes. For example, 0x1000 data bytes are
            ' followed by 0xA7200 zero bytes, so the xml marker starts at 20 + 8 + 0xA8200 =
            ' 0xA821C.
            If dataBytes.Length > &HA8200 Then
                bw.ProcessProject(CUInt(dataBytes.Length), VectorDesigner.SelectionSerializer.BigEndian)
            Else
                bw.ProcessProject(&HA8200UI, VectorDesigner.SelectionSerializer.BigEndian)
            End If
            bw.ProcessProject(CUInt(dataBytes.Length), VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(dataBytes, VectorDesigner.SelectionSerializer.BigEndian)
            If dataBytes.Length < &HA8200 Then bw.cmd((&HA8200 - dataBytes.Length))
            ' Each offset is taken before that section's zero marker. Load reads the marker and
            ' then the length-prefixed bytes, so this order must match Load.
            Dim xmlOffset As Long = bw.DeployPackage
            bw.ProcessProject(0UI, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(CUInt(xmlBytes.Length), VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(xmlBytes, VectorDesigner.SelectionSerializer.BigEndian)
            Dim titleOffset As Long = bw.DeployPackage
            bw.ProcessProject(0UI, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(CUInt(titleBytes.Length), VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(titleBytes, VectorDesigner.SelectionSerializer.BigEndian)
            Dim descriptionOffset As Long = bw.DeployPackage
            bw.ProcessProject(0UI, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(CUInt(descriptionBytes.Length), VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(descriptionBytes, VectorDesigner.SelectionSerializer.BigEndian)
            ' The end marker that Load checks in the file's last four bytes.
            bw.ProcessProject(&H5337404EUI, VectorDesigner.SelectionSerializer.BigEndian)
            Dim totalSize As UInteger = CUInt(bw.DeployPackage)
            bw.Flush()
            ' Back-filling can only happen after every section is written, because the offsets are
            ' known only then. It must also finish before cmb takes the buffer.
            bw.DeployPackage = 4
            bw.ProcessProject(totalSize, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(CUInt(xmlOffset), VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(CUInt(titleOffset), VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(CUInt(descriptionOffset), VectorDesigner.SelectionSerializer.BigEndian)
            ' This returns to the end so the buffer keeps its full length.
            bw.DeployPackage = totalSize
            Dim fileBuffer As Byte() = bw.cmb()
            bw.ProcessProject(True)
            Dim targetPath As String = Me.filePath
            If Not String.IsNullOrWhiteSpace(path) Then targetPath = path
            bw = New VectorDesigner(targetPath)
            ' The title id, the 0x14 header bytes and the 0x40 extra bytes go back in the same
            ' order Load read them, followed directly by the rebuilt buffer. The buffer's fields are
            ' already in file order, so it is written as it is (a big-endian write would reverse it).
            bw.DeployPackage = &H2E8
            bw.ProcessProject(titleId, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(headerBytes, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(headerExtra, VectorDesigner.SelectionSerializer.BigEndian)
            bw.ProcessProject(fileBuffer, VectorDesigner.SelectionSerializer.LittleEndian)
            bw.Flush()
            bw.ProcessProject(True)
            fileBuffer = Nothing
            Return True
        Catch exception As Exception

        End Try

        Try
            bw.ProcessProject(True)
        Catch
        End Try
        Return False
    End Function

    Public ReadOnly Property IsLoaded As Boolean
        Get
            Return loaded
        End Get
    End Property

    Public Property Data As Byte()
        Get
            Return dataBytes
        End Get
        Set(ByVal value As Byte())
            dataBytes = value
        End Set
    End Property

    Public Property XmlData As Byte()
        Get
            Return xmlBytes
        End Get
        Set(ByVal value As Byte())
            xmlBytes = value
        End Set
    End Property

    Public Property Title As String
        Get
            ' The NUL padding added by the setter is removed here.
            Return Text.Encoding.UTF8.GetString(titleBytes).Replace(vbNullChar, "")
        End Get
        Set(ByVal value As String)
            ' The text is padded or cut to exactly 0x80 characters before encoding. "Hi" becomes 2
            ' letters plus 126 NULs, which is 128 bytes. Characters that take more than one UTF-8
            ' byte make the result longer than 0x80 bytes.
            titleBytes = Text.Encoding.UTF8.GetBytes(value.PadRight(&H80, ChrW(0)).Substring(0, &H80))
        End Set
    End Property

    Public Property Description As String
        Get
            Return Text.Encoding.UTF8.GetString(descriptionBytes).Replace(vbNullChar, "")
        End Get
        Set(ByVal value As String)
            descriptionBytes = Text.Encoding.UTF8.GetBytes(value.PadRight(&H80, ChrW(0)).Substring(0, &H80))
        End Set
    End Property

    Private Function BuildXml() As Boolean

        Try
            If Nodes IsNot Nothing Then
                Dim section As String = ""
                Using enumerator As IEnumerator(Of KeyValuePair(Of String, DataNode)) = Nodes.GetEnumerator
                    While enumerator.MoveNext
                        Dim current = enumerator.Current
                        ' Each entry is written as an element named after its node, as ParseXml read it.
                        section = section & "<" & current.Value.Name & ">"
                        If current.Value.HasNestedChildren() Then section = section & ""
                        If current.Value.GetChildren().Count > 0 Then
                            For Each i In current.Value.GetChildren()
                                If i Is current.Value.GetChildren()(current.Value.GetChildren().Count - 1) Then
                                    section = section & FormatNode(i)
                                Else
                                    section = section & FormatNode(i) & vbCrLf
                                End If
                            Next
                        Else
                            section = section & vbCrLf
                        End If
                        If current.Value.HasNestedChildren() Then
                            section = section & "</" & current.Value.Name & ">"
                            Continue While
                        End If
                        section = section & "</" & current.Value.Name & ">" & vbCrLf
                    End While
                End Using
                section = section & vbCrLf
                ' Three line breaks in a row are collapsed to two.
                section = section.Replace(vbCrLf & vbCrLf & vbCrLf, vbCrLf & vbCrLf)
                ' The settings text is always stored as exactly 0x10000 characters, padded with
                ' spaces or cut.
                xmlBytes = Text.Encoding.UTF8.GetBytes(section.PadRight(&H10000, " "c).Substring(0, &H10000))
                section = Nothing
                Return True
            End If
        Catch exception As Exception

        End Try
        Return False
    End Function

    Private Function FormatNode(ByVal node As DataNode) As String
        Dim value As String = ""
        ' An element is written under its node name and holds its children's values; a "#text"
        ' node (the text ParseXml read as a child) is written as the bare text.
        If node.GetChildren().Count > 0 Then
            value = value & "<" & node.Name & ">"
            For Each i In node.GetChildren()
                If i Is node.GetChildren()(node.GetChildren().Count - 1) Then
                    value = value & i.Value
                Else
                    value = value & i.Value & vbCrLf
                End If
            Next
            value = value & "</" & node.Name & ">"
        ElseIf node.Parent.Name = "" Then
            value = value & """" & node.Value & """"
        ElseIf node.Parent.Name = "" Then
            value = value & """" & node.Value & """"
        ElseIf node.Name = "#text" Then
            If String.IsNullOrWhiteSpace(node.Value) Then
                value = value & ""
            Else
                value = value & node.Value
            End If
        Else
            value = value & "<" & node.Name & ">" & node.Value & "</" & node.Name & ">"
        End If
        Return value
    End Function

    Private Function ParseXml(ByRef parseError As System.Exception) As Boolean
        Nodes.Clear()
        Try
            Dim xDoc As New Xml.XmlDocument
            xDoc.XmlResolver = Nothing
            ' The stored text is wrapped in a single root element because it may hold several
            ' top-level elements. XmlResolver is Nothing so external resources are not fetched
            ' while parsing.
            xDoc.LoadXml("<root>" & Text.Encoding.UTF8.GetString(XmlData) & "</root>")
            For Each mainnode As Xml.XmlNode In xDoc.DocumentElement.ChildNodes
                Dim entryNode As New DataNode(Nothing, mainnode.Name, mainnode.InnerText)
                ' A text-only element still has a child node, named "#text", so it gets one child
                ' holding that text.
                If mainnode.HasChildNodes Then
                    For Each propertyNode As Xml.XmlNode In propertyNodesOf(mainnode)
                        If propertyNode.HasChildNodes Then
                            Dim parentNode As New DataNode(entryNode, propertyNode.Name, propertyNode.InnerText)
                            For Each node As Xml.XmlNode In propertyNode.ChildNodes
                                ' Only leaf nodes are kept at the third level; anything nested
                                ' deeper is dropped.
                                If Not node.HasChildNodes Then
                                    parentNode.AddChild(New DataNode(parentNode, node.Name, node.InnerText))
                                End If
                            Next
                            entryNode.AddChild(parentNode)
                        Else
                            entryNode.AddChild(New DataNode(entryNode, propertyNode.Name, propertyNode.InnerText))
                        End If
                    Next
                End If
                ' A repeated top-level element name throws here. Parsing then fails and Nodes is
                ' cleared.
                Nodes.Add(mainnode.Name, entryNode)
            Next
            Return True
        Catch exception As System.Exception
            parseError = exception
        End Try
        Nodes.Clear()
        Return False
    End Function

    Private Shared Function propertyNodesOf(ByVal node As Xml.XmlNode) As Xml.XmlNodeList
        Return node.ChildNodes
    End Function

    ''' <summary>
    ''' The Nodes dictionary instance is kept and only emptied.
    ''' </summary>
    Public Sub Clear()
        filePath = Nothing
        loaded = False
        titleId = 0
        headerBytes = Nothing
        headerExtra = Nothing
        dataBytes = Nothing
        xmlBytes = Nothing
        titleBytes = Nothing
        descriptionBytes = Nothing
        Nodes.Clear()
    End Sub

    ''' <summary>
    ''' A node in the editable settings tree. Top-level entries have a Nothing parent.
    ''' </summary>
    Public NotInheritable Class DataNode

        Private parentNode As DataNode = Nothing
        Private nodeName As String
        Private nodeValue As String
        Private childNodes As New List(Of DataNode)()

        Public Sub New(ByVal parentValue As DataNode, ByVal nameValue As String, ByVal valueText As String)
            Me.parentNode = parentValue
            nodeName = nameValue
            Me.nodeValue = valueText
        End Sub

        Public Property Parent As DataNode
            Get
                Return parentNode
            End Get
            Set(ByVal value As DataNode)
                parentNode = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return nodeName
            End Get
            Set(ByVal value As String)
                nodeName = value
            End Set
        End Property

        Public Property Value As String
            Get
                Return nodeValue
            End Get
            Set(ByVal value As String)
                nodeValue = value
            End Set
        End Property

        ''' <summary>
        ''' This returns a copy, so changing the array does not change the node's children.
        ''' </summary>
        Public Function GetChildren() As DataNode()
            Return childNodes.ToArray
        End Function

        Public Sub AddChild(ByVal child As DataNode)
            childNodes.Add(child)
        End Sub

        ''' <summary>
        ''' Only the second child is checked, and only when there are at least two children.
        ''' </summary>
        Public Function HasNestedChildren() As Boolean
            If childNodes.Count > 1 Then
                If childNodes(1).GetChildren().Count > 1 Then
                    Return True
                End If
            End If
            Return False
        End Function

    End Class

End Class
