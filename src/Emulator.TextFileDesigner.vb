' Writes a positional binary header and reads and writes the device records it contains.
' TextFileDesigner holds table counts, a flag, a device list, a name and a color, and its
' ProcessProject writes them to an IconToken.VectorDesigner in one fixed sequence. It calls each
' DeviceInfo's ProcessProject between its two groups of tables. A DeviceInfo is filled by reading
' six items from an IconToken.DirectoryFactory and writes six items back in the same order. Sizes,
' padding and selectors come from TemplateProvider.ProcessProject, so the fields must be set
' before writing, and the call order fixes the layout.
Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class PartitionConverter
        Partial Public NotInheritable Class ReferenceSerializer
            Partial Public NotInheritable Class TextFileDesigner
                ''' <summary>
                ''' The Integer fields from here through sessionCache are declared in the order
                ''' ProcessProject writes them, each as a count followed by a size taken from the
                ''' provider rather than from any field.
                ''' </summary>
                Public lastCaption As Integer
                Public firstGenerator As Integer
                Public firstOutput As Integer
                Public propStoreAvailable As Integer
                Public wrapperMap As Integer
                Public lineDisposed As Integer
                Public parentQuery As Integer
                Public dataList As Integer
                Public syncObjectEnabled As Integer
                Public sessionCache As Integer
                ''' <summary>
                ''' Picks which pair of provider constants ProcessProject writes after the
                ''' sessionCache pair; the flag itself is never written.
                ''' </summary>
                Public cfb As Boolean
                ''' <summary>
                ''' Its Count is written as the device count, and the entries chosen by the loop are
                ''' then written in list order. It must not be Nothing, because Count is read only
                ''' after ten table pairs are already written, which would leave a partly written
                ''' header.
                ''' </summary>
                Public cfc As List(Of DeviceInfo)
                ''' <summary>
                ''' Second group of counts, parentOutput through filterEnabled, written in
                ''' declaration order after the device records.
                ''' </summary>
                Public parentOutput As Integer
                Public captionInitialized As Integer
                Public pathLength As Integer
                Public fontInstance As Integer
                Public lineHandle As Integer
                Public uriToken As Integer
                Public activeKeywords As Integer
                Public handlerList As Integer
                Public filterEnabled As Integer
                ''' <summary>
                ''' Written as a fixed-width text slot: padded with a provider fill character and
                ''' then cut with Substring. PadRight is called on it directly, so it must not be
                ''' Nothing.
                ''' </summary>
                Public cfd As String
                ''' <summary>
                ''' Written as a single value just before the closing trailer constant.
                ''' </summary>
                Public color As Integer
                ''' <summary>
                ''' One positional device entry. The constructor and ProcessProject walk the same
                ''' six items in the same order: offset, id, file offset, marker, flag and padding.
                ''' </summary>
                Public NotInheritable Class DeviceInfo
                    ''' <summary>
                    ''' This is the only constructor and it assigns lastCaption, firstGenerator and
                    ''' cft from the reader, so these initial provider values are always replaced.
                    ''' </summary>
                    Public lastCaption As Integer = TemplateProvider.ProcessProject(155552)
                    Public firstGenerator As Integer = TemplateProvider.ProcessProject(155556)
                    Public cft As Boolean = CBool(TemplateProvider.ProcessProject(155560))
                    ''' <summary>
                    ''' The parameter shares its name with the lastCaption field, so Me. is needed
                    ''' to reach the field. Only the offset, file offset and flag are kept, and the
                    ''' other three results are discarded.
                    ''' </summary>
                    Public Sub New(ByVal lastCaption As IconToken.DirectoryFactory)
                        Me.lastCaption = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155564), IconToken.DirectoryFactory.TreeNodeSite))                  'offset
                        ' The result of this one-argument read is dropped. Because the items are
                        ' read by position, removing this call would shift every later item.
                        Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155568))                                    'read 2 (index/id)
                        Me.firstGenerator = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155572), IconToken.DirectoryFactory.TreeNodeSite))                  'file offset
                        Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155576))                                    'read next 4 bytes (always 0xFFFF)
                        ' cft is True only when the item read equals the provider constant. Any
                        ' other value yields False rather than an error.
                        cft = lastCaption.ProcessProject(CType(TemplateProvider.ProcessProject(155580), IconToken.DirectoryFactory.TreeNodeSite)) = TemplateProvider.ProcessProject(155584)
                        Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155588))                                    'read 2 bytes padding
                    End Sub
                    ''' <summary>
                    ''' Writes the six items in the order the constructor reads them, so the offset
                    ''' and file offset carry over from a read record. The id and marker slots
                    ''' always get provider constants, whatever was read.
                    ''' </summary>
                    Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                        Call lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(155496), IconToken.VectorDesigner.SelectionSerializer))                   'offset
                        Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155500), CType(TemplateProvider.ProcessProject(155504), IconToken.VectorDesigner.SelectionSerializer))   '2 byte ID
                        Call lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(155508), IconToken.VectorDesigner.SelectionSerializer))                                   'file offset
                        Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155512), CType(TemplateProvider.ProcessProject(155516), IconToken.VectorDesigner.SelectionSerializer))   'ffff
                        ' Both branches make two write calls, so the number of items per record
                        ' does not depend on cft; only the constants and selectors differ.
                        If Me.cft Then
                            Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155520), CType(TemplateProvider.ProcessProject(155524), IconToken.VectorDesigner.SelectionSerializer))  'write 0
                            Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155528), CType(TemplateProvider.ProcessProject(155532), IconToken.VectorDesigner.SelectionSerializer)) 'padding
                        Else
                            Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155536), CType(TemplateProvider.ProcessProject(155540), IconToken.VectorDesigner.SelectionSerializer)) 'write 0
                            Call lastCaption.ProcessProject(TemplateProvider.ProcessProject(155544), CType(TemplateProvider.ProcessProject(155548), IconToken.VectorDesigner.SelectionSerializer)) 'padding
                        End If
                    End Sub
                End Class
                ''' <summary>
                ''' Writes the header in one pass through the writer: ten count/size pairs, two
                ''' flag-dependent items, the device count and records, nine more count/size pairs,
                ''' then name, color and a trailer. Each count comes from a field and each size from
                ''' TemplateProvider.ProcessProject, so changing a field changes only its count,
                ''' never the size written next to it.
                ''' </summary>
                Public Sub ProcessProject(ByVal lastCaption As IconToken.VectorDesigner)
                    ' Inside this method lastCaption names the writer parameter, so the first
                    ' count needs Me. to reach the field of the same name.
                    Dim filenameCountWritten = lastCaption.ProcessProject(Me.lastCaption, CType(TemplateProvider.ProcessProject(153108), IconToken.VectorDesigner.SelectionSerializer))                                       'write filename count
                    Dim fileRecordCountWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153112), CType(TemplateProvider.ProcessProject(153116), IconToken.VectorDesigner.SelectionSerializer))                   'write filerecord count
                    Dim fragmentCountWritten = lastCaption.ProcessProject(firstGenerator, CType(TemplateProvider.ProcessProject(153120), IconToken.VectorDesigner.SelectionSerializer))                          'write fragments count
                    Dim fragmentSizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153124), CType(TemplateProvider.ProcessProject(153128), IconToken.VectorDesigner.SelectionSerializer))    'write fragment size
                    Dim driveDataCountWritten = lastCaption.ProcessProject(firstOutput, CType(TemplateProvider.ProcessProject(153132), IconToken.VectorDesigner.SelectionSerializer))                         'write connectionDriveData count
                    Dim driveDataSizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153136), CType(TemplateProvider.ProcessProject(153140), IconToken.VectorDesigner.SelectionSerializer))    'write connectionDriveData size
                    Dim storageCountWritten = lastCaption.ProcessProject(propStoreAvailable, CType(TemplateProvider.ProcessProject(153144), IconToken.VectorDesigner.SelectionSerializer))                       'write _unknownStorage count
                    Dim storageSizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153148), CType(TemplateProvider.ProcessProject(153152), IconToken.VectorDesigner.SelectionSerializer)) '_unknownStorage size
                    Dim table4CountWritten = lastCaption.ProcessProject(wrapperMap, CType(TemplateProvider.ProcessProject(153156), IconToken.VectorDesigner.SelectionSerializer))                            'write _unknownTable4 count
                    Dim table4SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153160), CType(TemplateProvider.ProcessProject(153164), IconToken.VectorDesigner.SelectionSerializer))   '_unknownTable4 size
                    Dim table5CountWritten = lastCaption.ProcessProject(lineDisposed, CType(TemplateProvider.ProcessProject(153168), IconToken.VectorDesigner.SelectionSerializer))                            'write _unknownTable5 count
                    Dim table5SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153172), CType(TemplateProvider.ProcessProject(153176), IconToken.VectorDesigner.SelectionSerializer))    '_unknownTable5 size
                    Dim table6CountWritten = lastCaption.ProcessProject(parentQuery, CType(TemplateProvider.ProcessProject(153180), IconToken.VectorDesigner.SelectionSerializer))                            'write _unknownTable6 count
                    Dim table6SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153184), CType(TemplateProvider.ProcessProject(153188), IconToken.VectorDesigner.SelectionSerializer))    '_unknownTable6 size
                    Dim table7CountWritten = lastCaption.ProcessProject(dataList, CType(TemplateProvider.ProcessProject(153192), IconToken.VectorDesigner.SelectionSerializer))                                'write _unknownTable7 count
                    Dim table7SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153196), CType(TemplateProvider.ProcessProject(153200), IconToken.VectorDesigner.SelectionSerializer))    '_unknownTable7 size
                    Dim table8CountWritten = lastCaption.ProcessProject(syncObjectEnabled, CType(TemplateProvider.ProcessProject(153204), IconToken.VectorDesigner.SelectionSerializer))                       'write _unknownTable8 count
                    Dim table8SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153208), CType(TemplateProvider.ProcessProject(153212), IconToken.VectorDesigner.SelectionSerializer))   '_unknownTable8 size
                    Dim table9CountWritten = lastCaption.ProcessProject(sessionCache, CType(TemplateProvider.ProcessProject(153216), IconToken.VectorDesigner.SelectionSerializer))                           'write _unknownTable9 count
                    Dim table9SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153220), CType(TemplateProvider.ProcessProject(153224), IconToken.VectorDesigner.SelectionSerializer))   '_unknownTable9 size
                    ' cfb changes only which constants and selectors are used, not how many items
                    ' follow, so later offsets are the same either way.
                    If Me.cfb Then
                        Dim firstUnknownWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153228), CType(TemplateProvider.ProcessProject(153232), IconToken.VectorDesigner.SelectionSerializer))   'write rdr1 unk1
                        Dim secondUnknownWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153236), CType(TemplateProvider.ProcessProject(153240), IconToken.VectorDesigner.SelectionSerializer))                   'write rdr1 unk2
                    Else
                        Dim firstUnknownWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153244), CType(TemplateProvider.ProcessProject(153248), IconToken.VectorDesigner.SelectionSerializer))        'write rdr1 u1
                        Dim secondUnknownWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153252), CType(TemplateProvider.ProcessProject(153256), IconToken.VectorDesigner.SelectionSerializer))                    'write rdr1 u2
                    End If
                    ' The count is taken straight from the list, so an empty list writes a count
                    ' of zero.
                    Dim deviceCountWritten = lastCaption.ProcessProject(Me.cfc.Count, CType(TemplateProvider.ProcessProject(153260), IconToken.VectorDesigner.SelectionSerializer))                   'write devices count
                    Dim deviceSizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153264), CType(TemplateProvider.ProcessProject(153268), IconToken.VectorDesigner.SelectionSerializer))    'devices size
                    ' The start, the amount subtracted from Count and the step all come from the
                    ' provider, so these values together with cfc.Count decide which entries are
                    ' written. The list is indexed directly, so any index outside 0 to Count - 1
                    ' throws ArgumentOutOfRangeException.
                    For index As Integer = TemplateProvider.ProcessProject(153276) To Me.cfc.Count - TemplateProvider.ProcessProject(153272) Step TemplateProvider.ProcessProject(153280)
                        ' Each record writes its six items straight into the same writer, so the
                        ' device bytes sit between the device count/size pair and the parentOutput
                        ' pair with no per-record prefix.
                        Call cfc(index).ProcessProject(lastCaption)
                        ' Called inside the loop after each record, so it runs once per written
                        ' record.
                        ServerToken.cis()
                    Next
                    ' Resumes the count/size pattern for the second group, using parentOutput
                    ' through filterEnabled in declaration order.
                    Dim table13CountWritten = lastCaption.ProcessProject(parentOutput, CType(TemplateProvider.ProcessProject(153284), IconToken.VectorDesigner.SelectionSerializer))                            'write _unknownTable13 count
                    Dim table13SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153288), CType(TemplateProvider.ProcessProject(153292), IconToken.VectorDesigner.SelectionSerializer))               '_unknownTable13 size
                    Dim table14CountWritten = lastCaption.ProcessProject(captionInitialized, CType(TemplateProvider.ProcessProject(153296), IconToken.VectorDesigner.SelectionSerializer))                        'write _unknownTable14 count
                    Dim table14SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153300), CType(TemplateProvider.ProcessProject(153304), IconToken.VectorDesigner.SelectionSerializer))    '_unknownTable14 size
                    Dim table15CountWritten = lastCaption.ProcessProject(pathLength, CType(TemplateProvider.ProcessProject(153308), IconToken.VectorDesigner.SelectionSerializer))                           'write _unknownTable15 count
                    Dim table15SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153312), CType(TemplateProvider.ProcessProject(153316), IconToken.VectorDesigner.SelectionSerializer))    '_unknownTable15 size
                    Dim table16CountWritten = lastCaption.ProcessProject(fontInstance, CType(TemplateProvider.ProcessProject(153320), IconToken.VectorDesigner.SelectionSerializer))                               'write _unknownTable16 count
                    Dim table16SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153324), CType(TemplateProvider.ProcessProject(153328), IconToken.VectorDesigner.SelectionSerializer))           '_unknownTable16 size
                    Dim table17CountWritten = lastCaption.ProcessProject(lineHandle, CType(TemplateProvider.ProcessProject(153332), IconToken.VectorDesigner.SelectionSerializer))                              'write _unknownTable17 count
                    Dim table17SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153336), CType(TemplateProvider.ProcessProject(153340), IconToken.VectorDesigner.SelectionSerializer))        '_unknownTable17 size
                    Dim table18CountWritten = lastCaption.ProcessProject(uriToken, CType(TemplateProvider.ProcessProject(153344), IconToken.VectorDesigner.SelectionSerializer))                                  'write _unknownTable18 count
                    Dim table18SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153348), CType(TemplateProvider.ProcessProject(153352), IconToken.VectorDesigner.SelectionSerializer))        '_unknownTable18 size
                    Dim table19CountWritten = lastCaption.ProcessProject(activeKeywords, CType(TemplateProvider.ProcessProject(153356), IconToken.VectorDesigner.SelectionSerializer))                          'write _unknownTable19 count
                    Dim table19SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153360), CType(TemplateProvider.ProcessProject(153364), IconToken.VectorDesigner.SelectionSerializer))   '_unknownTable19 size
                    Dim table20CountWritten = lastCaption.ProcessProject(handlerList, CType(TemplateProvider.ProcessProject(153368), IconToken.VectorDesigner.SelectionSerializer))                            'write _unknownTable20 count
                    Dim table20SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153372), CType(TemplateProvider.ProcessProject(153376), IconToken.VectorDesigner.SelectionSerializer))        '_unknownTable20 size
                    Dim table21CountWritten = lastCaption.ProcessProject(filterEnabled, CType(TemplateProvider.ProcessProject(153380), IconToken.VectorDesigner.SelectionSerializer))                              'write _unknownTable21 count
                    Dim table21SizeWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153384), CType(TemplateProvider.ProcessProject(153388), IconToken.VectorDesigner.SelectionSerializer))       '_unknownTable21 size
                    ' PadRight never shortens a string, so a long name passes through unchanged
                    ' and Substring then cuts it, while a short name is first filled with the
                    ' provider fill character. Either way the written text has exactly the
                    ' Substring length, unless start plus length exceeds the padded length, in
                    ' which case Substring throws ArgumentOutOfRangeException. This value goes
                    ' through DeployPackage rather than ProcessProject.
                    Dim nameWritten = lastCaption.DeployPackage(cfd.PadRight(TemplateProvider.ProcessProject(153392), ChrW(TemplateProvider.ProcessProject(153396))).Substring(TemplateProvider.ProcessProject(153400), TemplateProvider.ProcessProject(153404)), CType(TemplateProvider.ProcessProject(153408), IconToken.VectorDesigner.SelectionSerializer))
                    ' Unlike the tables, color is written alone with its own selector and has no
                    ' size partner.
                    Dim colorWritten = lastCaption.ProcessProject(color, CType(TemplateProvider.ProcessProject(153412), IconToken.VectorDesigner.SelectionSerializer))
                    ' A provider constant written last, closing the header after the color.
                    Dim trailerWritten = lastCaption.ProcessProject(TemplateProvider.ProcessProject(153416), CType(TemplateProvider.ProcessProject(153420), IconToken.VectorDesigner.SelectionSerializer))
                End Sub
            End Class
        End Class
        Partial Public NotInheritable Class DriveDesigner
        End Class
    End Class
End Class
