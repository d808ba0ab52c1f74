' Holds the slot records kept for each location and rebuilds a packed header from them. It also
' has a shared scan that reads three numbers from each inventory entry of each player and stores
' them in a per-player table, which lives on an object reached late-bound through My.Computer.
' GetLocationValue reads that table for the player in lastCaption, so the scan must already have
' filled that player's entry. Pack writes each SolutionScope at the positions stored on it. When
' it appends a record, it stores the new positions back on the record, so a later call rewrites
' the record in place. The remaining query methods read bpm and bpn by location key.
Partial Public NotInheritable Class Emulator
    Partial Public NotInheritable Class StoreLayout
        ''' <summary>
        ''' Player whose entry in the shared per-player table GetLocationValue reads.
        ''' </summary>
        Private lastCaption As Emulator.StoreLayout.Players
        ''' <summary>
        ''' Pack reads its header bytes from one entry of this stack and then stores the rebuilt
        ''' bytes back into that same entry.
        ''' </summary>
        Private bpk As Emulator.BitmapStack
        ''' <summary>
        ''' Pack takes the number it writes into every appended record from Editor.lastCaption on
        ''' this object.
        ''' </summary>
        Private bpl As Emulator
        ''' <summary>
        ''' Maps a location key to slot number to slot record. Pack writes every record here, and
        ''' GetItems, GetItemTotal and GetLocationValue read one location at a time.
        ''' </summary>
        Public bpm As Dictionary(Of UInteger, Dictionary(Of UShort, Emulator.StoreLayout.SolutionScope))
        ''' <summary>
        ''' Maps a location to its checkpoint name. Its keys are the list that GetLocations returns.
        ''' </summary>
        Private bpn As Dictionary(Of UInteger, String)
        Private firstGenerator As Dictionary(Of UInteger, String)
        ''' <summary>
        ''' Chooses Pack's mode when reset is False. True updates the records that already have
        ''' positions and appends new ones; False rewrites every record at its stored positions.
        ''' </summary>
        Private bpp As Boolean

#Region "CheckSum"
        ''' <summary>
        ''' Forwards to Checksum and adds nothing of its own.
        ''' </summary>
        Public Shared Sub cmf()
            Checksum()
        End Sub

        ''' <summary>
        ''' Reads an optional key text first, then counts the entries in all inventories. It then
        ''' fills the shared per-player table with three numbers read from each accepted entry and,
        ''' for each entry, passes a text built from two counters to a late-bound call. Failures are
        ''' caught at many levels, so one bad entry or player does not stop the rest.
        ''' </summary>
        Public Shared Sub Checksum()
            Try
                Dim gameKey As String = Nothing
                ' Any failure while reading the key leaves gameKey as Nothing. That then decides
                ' the filtering branch for every inventory entry below.
                Try
                    Dim LoadGame = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(112386)))
                    If LoadGame IsNot Nothing Then
                        If LoadGame.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(112427))) Then
                            gameKey = Global.System.Text.Encoding.UTF8.GetString(LoadGame.clo(ServerToken.DeployPackage(AspectResolver.ProcessProject(112427))).ProcessProject(TemplateProvider.ProcessProject(122860) <> 0))
                        End If
                    End If
                Catch ex As Exception
                    gameKey = Nothing
                End Try

                ' Holds the total number of entries across all players' inventories. The first
                ' loop only counts, so that this total is known before the second loop reports
                ' against it.
                Dim num As Integer = TemplateProvider.ProcessProject(122864)
                For Each player As Players In [Enum].GetValues(GetType(Players))
                    Try
                        ' Each player's inventory is opened from a fixed prefix joined with
                        ' cme(player), trimmed. A failure for one player is swallowed, and that
                        ' player adds nothing to the total.
                        Dim LoadInventory = ServerToken.cip(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(112452)), cme(player).Trim()))
                        If LoadInventory IsNot Nothing Then
                            num += LoadInventory.ProcessProject.Count
                        End If
                    Catch ex As Exception
                    End Try
                    ServerToken.cis()
                Next
                Dim num3 As Integer = TemplateProvider.ProcessProject(122868)

                ' Players that already have an entry in the table are skipped entirely. Calling
                ' Checksum a second time therefore does not rescan them, and their progress steps
                ' are not counted.
                For Each player As Players In [Enum].GetValues(GetType(Players))
                    If Not CObj(My.Computer).ProcessProject.x.ContainsKey(CInt(player)) Then
                        CObj(My.Computer).ProcessProject.x.Add(CInt(player), New Dictionary(Of UInteger, Dictionary(Of UInteger, Integer))())
                        Try
                            Dim LoadInventory = ServerToken.cip(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(112452)), cme(player).Trim()))
                            If LoadInventory IsNot Nothing Then
                                For Each InventoryItem In LoadInventory.ProcessProject
                                    ' The entry starts with a default acceptance. With no key
                                    ' every entry gets a second fixed value. With a key, an entry
                                    ' whose name contains the marker takes a third value only when
                                    ' one piece of its name, split on one character, appears
                                    ' inside gameKey.
                                    Dim ItemsOK As Boolean = TemplateProvider.ProcessProject(122876) <> 0
                                    If String.IsNullOrEmpty(gameKey) Then
                                        ItemsOK = TemplateProvider.ProcessProject(122880) <> 0
                                    ElseIf InventoryItem.Name.Contains(AspectResolver.ProcessProject(3868)) Then
                                        Dim separators As Char() = New Char(TemplateProvider.ProcessProject(122884) - 1) {}
                                        separators(TemplateProvider.ProcessProject(122888)) = ChrW(TemplateProvider.ProcessProject(122892))
                                        If gameKey.Contains(InventoryItem.Name.Split(separators)(TemplateProvider.ProcessProject(122896))) Then ItemsOK = TemplateProvider.ProcessProject(122900) <> 0
                                    End If
                                    If ItemsOK Then
                                        Dim reader As IconToken.DirectoryFactory = Nothing
                                        Try
                                            Dim CRC As UInteger
                                            CRC = ServerToken.cik(InventoryItem.Name.Substring(TemplateProvider.ProcessProject(122904), TemplateProvider.ProcessProject(122908)))
                                            ' The reader is positioned through DeployPackage
                                            ' before each read. utilsNum and expNum come from two
                                            ' consecutive reads at one position, and newNum is
                                            ' read at a later position.
                                            reader = New IconToken.DirectoryFactory(InventoryItem.ProcessProject(TemplateProvider.ProcessProject(122912) <> 0))
                                            reader.DeployPackage = TemplateProvider.ProcessProject(122916)
                                            Dim progNum As UShort = reader.clw(TemplateProvider.ProcessProject(122920))
                                            reader.DeployPackage = TemplateProvider.ProcessProject(122924)
                                            Dim utilsNum As UInteger = reader.clu(TemplateProvider.ProcessProject(122928))
                                            Dim expNum As UInteger = reader.clu(TemplateProvider.ProcessProject(122932))
                                            reader.DeployPackage = TemplateProvider.ProcessProject(122936)
                                            Dim newNum As UInteger = reader.clu(TemplateProvider.ProcessProject(122940))
                                            ' Builds the nesting utilsNum to expNum to newNum.
                                            ' When expNum is already present for the same
                                            ' utilsNum, the first value stays and later duplicates
                                            ' are ignored.
                                            If Not CObj(My.Computer).ProcessProject.x(CInt(player)).ContainsKey(utilsNum) Then CObj(My.Computer).ProcessProject.x(CInt(player)).Add(utilsNum, New Dictionary(Of UInteger, Integer)())
                                            If CObj(My.Computer).ProcessProject.x(CInt(player)).ContainsKey(utilsNum) Then
                                                If Not DirectCast(CObj(My.Computer).ProcessProject.x(CInt(player))(utilsNum), Global.System.Collections.IDictionary).Contains(expNum) Then CObj(My.Computer).ProcessProject.x(CInt(player))(utilsNum).Add(expNum, newNum)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        ' The reader is finished with in its own Try, so this runs
                                        ' even after a failed read. If the constructor failed,
                                        ' reader is Nothing and the resulting exception is
                                        ' swallowed.
                                        Try
                                            reader.ProcessProject(TemplateProvider.ProcessProject(122944) <> 0)
                                        Catch ex As Exception
                                        End Try
                                    End If
                                    Try
                                        ' num3 advances once per entry whether or not the entry
                                        ' was accepted. Its text is formed together with the total
                                        ' num from the first loop.
                                        num3 += TemplateProvider.ProcessProject(122948)
                                        CObj(My.Computer).ProcessProject.ProcessProject(String.Concat(ServerToken.DeployPackage(AspectResolver.ProcessProject(112493)), ServerToken.GenerateConfig(num3, num)), TemplateProvider.ProcessProject(122952), TemplateProvider.ProcessProject(122956), TemplateProvider.ProcessProject(122960) <> 0)
                                    Catch ex As Exception
                                    End Try
                                    ServerToken.cis()
                                Next
                            End If
                        Catch ex As Exception
                            ' A failure for one player is logged and the loop moves on to the next
                            ' player.
                            System.Diagnostics.Trace.TraceError(ex.ToString())
                        End Try
                    End If
                    ServerToken.cis()
                Next
            Catch ex As Exception
                ' A failure outside the per-player handlers is logged and returns at once, so the
                ' closing call below is skipped.
                System.Diagnostics.Trace.TraceError(ex.ToString())
                Return
            End Try
            Try
                ' Runs only after both loops have finished without reaching the outer Catch.
                CObj(My.Computer).ProcessProject.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(112574)), TemplateProvider.ProcessProject(122968), TemplateProvider.ProcessProject(122972), TemplateProvider.ProcessProject(122976) <> 0)
            Catch ex As Exception
            End Try

        End Sub
#End Region

#Region "Pack"
        ''' <summary>
        ''' Does nothing unless bpm holds more locations than a fixed threshold. With reset, the
        ''' header is replaced by a new empty VectorDesigner and no records are written. Otherwise
        ''' the records are written into the header loaded from bpk, in one of two modes chosen by
        ''' bpp. In every case the resulting bytes are stored back into bpk.
        ''' </summary>
        Public Sub Pack(Optional ByVal reset As Boolean = False)
            If bpm.Count > TemplateProvider.ProcessProject(122980) Then
                ' This number goes into every record appended below, and records that are only
                ' rewritten never receive it.
                Dim num As UShort = bpl.Editor.lastCaption
                Dim header = bpk.ProcessProject.Item(bpk.ProcessProject(AspectResolver.ProcessProject(82831))).ProcessProject
                header.DeployPackage = TemplateProvider.ProcessProject(122984)
                If reset Then
                    Dim test As Boolean = header.ProcessProject(TemplateProvider.ProcessProject(122988) <> 0)
                    header = New IconToken.VectorDesigner
                    header.DeployPackage = TemplateProvider.ProcessProject(122992)
                ElseIf bpp Then
                    For Each InventoryInv As KeyValuePair(Of UInteger, Dictionary(Of UShort, Emulator.StoreLayout.SolutionScope)) In bpm
                        For Each SolutionItemItem As KeyValuePair(Of UShort, SolutionScope) In InventoryInv.Value
                            ' A record whose bxb still holds the marker value has no positions
                            ' yet. It cannot be written in place, so the next loop appends it
                            ' instead.
                            If SolutionItemItem.Value.bxb <> TemplateProvider.ProcessProject(122996) Then
                                header.DeployPackage = SolutionItemItem.Value.bwx
                                Dim test As Boolean
                                test = header.ProcessProject(SolutionItemItem.Value.bwy, TemplateProvider.ProcessProject(123000))
                                test = header.ProcessProject(SolutionItemItem.Value.bwz, TemplateProvider.ProcessProject(123004))
                                test = header.ProcessProject(SolutionItemItem.Value.bxa, TemplateProvider.ProcessProject(123008))
                                header.DeployPackage = SolutionItemItem.Value.bxb
                                test = header.ProcessProject(SolutionItemItem.Value.bxc, TemplateProvider.ProcessProject(123012))
                            End If
                            ServerToken.cis()
                        Next
                        ServerToken.cis()
                    Next
                    ' Before appending, the header is positioned at the value of its own
                    ' ProcessProject property.
                    header.DeployPackage = header.ProcessProject
                    For Each InventoryInv As KeyValuePair(Of UInteger, Dictionary(Of UShort, Emulator.StoreLayout.SolutionScope)) In bpm
                        For Each SolutionItemItem As KeyValuePair(Of UShort, Emulator.StoreLayout.SolutionScope) In InventoryInv.Value
                            ' Only records still carrying the marker are appended. After this
                            ' their bwx and bxb hold real positions, so a later pass with bpp
                            ' updates them through the first loop.
                            If SolutionItemItem.Value.bxb = TemplateProvider.ProcessProject(123016) Then
                                Dim test As Boolean
                                test = header.ProcessProject(SolutionItemItem.Value.lastCaption, TemplateProvider.ProcessProject(123020))
                                test = header.ProcessProject(num, TemplateProvider.ProcessProject(123024))
                                test = header.ProcessProject(SolutionItemItem.Value.bwv, TemplateProvider.ProcessProject(123028))
                                test = header.ProcessProject(SolutionItemItem.Value.firstOutput, TemplateProvider.ProcessProject(123032))
                                test = header.ProcessProject(SolutionItemItem.Value.propStoreAvailable, TemplateProvider.ProcessProject(123036))
                                test = header.ProcessProject(SolutionItemItem.Value.bww, TemplateProvider.ProcessProject(123040))
                                ' The places of bwy and bxc are kept, so a later Pack writes the slot in place.
                                SolutionItemItem.Value.bwx = header.DeployPackage
                                test = header.ProcessProject(SolutionItemItem.Value.bwy, TemplateProvider.ProcessProject(123044))
                                test = header.ProcessProject(SolutionItemItem.Value.bwz, TemplateProvider.ProcessProject(123048))
                                test = header.ProcessProject(SolutionItemItem.Value.bxa, TemplateProvider.ProcessProject(123052))
                                SolutionItemItem.Value.bxb = header.DeployPackage
                                test = header.ProcessProject(SolutionItemItem.Value.bxc, TemplateProvider.ProcessProject(123056))
                                ' Each appended record is flushed before the next one is written.
                                header.Flush()
                            End If
                            ServerToken.cis()
                        Next
                        ServerToken.cis()
                    Next
                Else
                    For Each InventoryInv As KeyValuePair(Of UInteger, Dictionary(Of UShort, Emulator.StoreLayout.SolutionScope)) In bpm
                        For Each SolutionItemItem As KeyValuePair(Of UShort, Emulator.StoreLayout.SolutionScope) In InventoryInv.Value
                            ' Every record is written at its stored bwx and bxb positions. A
                            ' record still carrying the marker position would be written at that
                            ' position too.
                            header.DeployPackage = SolutionItemItem.Value.bwx
                            Dim test As Boolean
                            test = header.ProcessProject(SolutionItemItem.Value.bwy, TemplateProvider.ProcessProject(123060))
                            test = header.ProcessProject(SolutionItemItem.Value.bwz, TemplateProvider.ProcessProject(123064))
                            test = header.ProcessProject(SolutionItemItem.Value.bxa, TemplateProvider.ProcessProject(123068))
                            header.DeployPackage = SolutionItemItem.Value.bxb
                            test = header.ProcessProject(SolutionItemItem.Value.bxc, TemplateProvider.ProcessProject(123072))
                            ServerToken.cis()
                        Next
                        ServerToken.cis()
                    Next
                End If
                ' The bytes are taken out first, then the header is finished with. Storing them in
                ' bwf is what makes the rebuilt header part of bpk.
                Dim data As Byte() = header.cmb()
                Dim tes As Boolean = header.ProcessProject(TemplateProvider.ProcessProject(123076) <> 0)
                bpk.ProcessProject.Item(bpk.ProcessProject(AspectResolver.ProcessProject(82831))).bwf = data
            End If
        End Sub
#End Region

#Region "Checkpoint Locations"
        Public Function GetLocations() As UInteger()
            ' Returns the keys of bpn in the dictionary's enumeration order.
            Return bpn.Keys.ToArray()
        End Function
        ''' <summary>
        ''' Returns Nothing for a location that has no name.
        ''' </summary>
        Public Function GetCheckpointName(ByVal Location As UInteger) As String
            If bpn.ContainsKey(Location) Then
                Return bpn(Location)
            End If
            Return Nothing
        End Function
        Public Function GetCheckpointImage(ByVal Location As UInteger) As Image
            Dim CheckpointName As String = GetCheckpointName(Location)
            If String.IsNullOrEmpty(CStr(Location)) = False Then
                ' The checkpoint name is turned into a number by cif. That number is formatted,
                ' left-padded to a fixed width with a fill character and given a suffix, which
                ' forms the entry name looked up in an archive. Nothing is returned when the
                ' archive or the entry is missing.
                Dim fakeOffset As UInteger = ServerToken.cif(CheckpointName)
                Dim pngLoc As String = String.Concat(fakeOffset.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(123080), ChrW(TemplateProvider.ProcessProject(123084))), ServerToken.DeployPackage(AspectResolver.ProcessProject(25613)))
                Dim BigFile = ServerToken.cip(ServerToken.DeployPackage(AspectResolver.ProcessProject(112671)))
                If BigFile IsNot Nothing Then
                    If BigFile.ProcessProject(pngLoc) Then
                        Dim temp As BuilderSettings.SymbolConverter = BigFile.clo(pngLoc)
                        Dim newSize As Size
                        newSize = New Size()
                        ' An empty Size is passed to the conversion together with a fixed second
                        ' argument.
                        Return temp.ProcessProject(newSize, TemplateProvider.ProcessProject(123088))
                    End If
                End If
            End If
            Return Nothing
        End Function
        ''' <summary>
        ''' Returns the location's records as an array. For an unknown location it returns
        ''' BookmarkLayoutSelectionSite.lastCaption.
        ''' </summary>
        Public Function GetItems(ByVal Location As UInteger) As Emulator.StoreLayout.SolutionScope()
            If bpm.ContainsKey(Location) Then
                Return bpm(Location).Values.ToArray()
            End If
            Return BookmarkLayoutSelectionSite.lastCaption
        End Function
        ''' <summary>
        ''' Adds up bxc over every record at the location. For example, two records with bxc values
        ''' 2 and 3 add 5 to the starting value. An unknown location returns a fixed value instead.
        ''' </summary>
        Public Function GetItemTotal(ByVal Location As UInteger) As Integer
            If bpm.ContainsKey(Location) Then
                Dim num As Integer = TemplateProvider.ProcessProject(123092)
                For Each crcList In bpm(Location)
                    num += crcList.Value.bxc
                    ServerToken.cis()
                Next
                Return num
            End If
            Return TemplateProvider.ProcessProject(123096)
        End Function
        ''' <summary>
        ''' Reads the per-player table entry for lastCaption at this location. Without useStats, it
        ''' adds up the table values found under each record's bwz. With useStats, it combines all
        ''' stored values in one of three ways. A result of zero is replaced by a fixed value.
        ''' </summary>
        Public Function GetLocationValue(ByVal Location As UInteger, Optional ByVal useStats As Boolean = False) As UInteger
            Dim num As UInteger = TemplateProvider.ProcessProject(123100)
            If CObj(My.Computer).ProcessProject.x(CInt(lastCaption)).ContainsKey(Location) Then
                If useStats Then
                    Select Case CInt(CObj(My.Computer).ProcessProject.x(CInt(lastCaption))(Location))
                        Case TemplateProvider.ProcessProject(123104)
                            For Each segment In CObj(My.Computer).ProcessProject.x(CInt(lastCaption))(Location)
                                num += segment.Value
                                ServerToken.cis()
                            Next
                        ' Takes a new value whenever the running result is zero or larger than
                        ' that value, so a zero in the middle resets the result. For example,
                        ' values 5, 3 give 3, but values 5, 0, 7 give 5, then 0, then 7.
                        Case TemplateProvider.ProcessProject(123108)
                            For Each segment In CObj(My.Computer).ProcessProject.x(CInt(lastCaption))(Location)
                                If num = 0 Then
                                    num = segment.Value
                                ElseIf num > segment.Value Then
                                    num = segment.Value
                                End If
                                ServerToken.cis()
                            Next
                        Case TemplateProvider.ProcessProject(123112)
                            ' The values are copied into a fixed-size array and sorted. One index
                            ' is picked, and if that value is zero the code falls back to two
                            ' other indices in turn.
                            Dim results() As UInteger = New UInteger(TemplateProvider.ProcessProject(123116) - 1) {}
                            Dim resultsNum As Integer = TemplateProvider.ProcessProject(123120)
                            For Each segment In CObj(My.Computer).ProcessProject.x(CInt(lastCaption))(Location)
                                results(resultsNum) = segment.Value
                                resultsNum += TemplateProvider.ProcessProject(123124)
                                ServerToken.cis()
                            Next
                            Array.Sort(results)
                            num = results(TemplateProvider.ProcessProject(123128))
                            If num = 0 Then num = results(TemplateProvider.ProcessProject(123132))
                            If num = 0 Then num = results(TemplateProvider.ProcessProject(123136))
                    End Select
                ElseIf bpm.ContainsKey(Location) Then
                    ' Only records whose bwz appears in the table add anything. For example,
                    ' records with bwz 10 and 11 and a table holding only 10 to 4 add 4.
                    For Each crcList In bpm(Location)
                        If DirectCast(CObj(My.Computer).ProcessProject.x(CInt(lastCaption))(Location), Global.System.Collections.IDictionary).Contains(crcList.Value.bwz) Then num += CObj(My.Computer).ProcessProject.x(CInt(lastCaption))(Location)(crcList.Value.bwz)
                        ServerToken.cis()
                    Next
                End If
            End If
            ' A zero result, including the case where the location has no table entry, returns
            ' this fixed value instead.
            If num = 0 Then Return TemplateProvider.ProcessProject(123140)
            Return num
        End Function
#End Region

    End Class
End Class
