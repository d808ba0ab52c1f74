' Builds a two-level AdvTree of AspectLayout nodes from pipe-separated entry tables, and lets the
' user edit a few save-game values of a loaded Emulator through an AssistantTree picker. The
' constructor creates every layout, records it in layouts (leaf entries also in layoutsByType),
' wires its Selected event and attaches its node under a parent node; only then is currentEmulator
' set. Selecting a category or sub-category sets editType and loads the picker with the stored
' value, and ValuePicker_ValueChanged writes each picked value back to the slot chosen by
' editType. Entry selection runs RefreshLayouts, which updates every layout and replays the last
' selection so the picker shows current values.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar

Partial Public NotInheritable Class OutlineDictionary
    ''' <summary>
    ''' Every layout the constructor creates, in creation order; RefreshLayouts walks this list and
    ''' calls UpdateValue on each one.
    ''' </summary>
    Private layouts As New List(Of AspectLayout)
    ''' <summary>
    ''' Leaf layouts grouped by BuilderManager kind; a kind's list is created when its first entry
    ''' is added, so only kinds that received at least one entry have a key.
    ''' </summary>
    Private layoutsByType As New Dictionary(Of AspectLayout.BuilderManager, List(Of AspectLayout))
    ''' <summary>
    ''' Assigned only as the last step of a successful build; while it is Nothing the selection
    ''' handlers hide the picker and ValuePicker_ValueChanged writes nothing.
    ''' </summary>
    Private currentEmulator As Emulator = Nothing
    Private valuePicker As AssistantTree = Nothing
    ''' <summary>
    ''' Name-to-value maps, one per entry table; they skip repeated names, so the first occurrence
    ''' of a name wins and later duplicates never get a layout or node. ClearData empties them.
    ''' </summary>
    Private firstAdded As New Dictionary(Of String, Integer)
    Private secondAdded As New Dictionary(Of String, Integer)
    Private fourthAdded As New Dictionary(Of String, Integer)
    Private thirdAdded As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Top-level category nodes, kept so Button_Back can restore the root view after the tree has
    ''' been cleared.
    ''' </summary>
    Private rootNodes As New List(Of Node)
    ''' <summary>
    ''' firstEntries is read with firstValues at the same index i, so items of the two tables must
    ''' stay aligned.
    ''' </summary>
    Private firstValues As String() = "".Split("|"c)
    Private firstEntries As String() = "".Split(New Char() {"|"c}, StringSplitOptions.RemoveEmptyEntries)
    ''' <summary>
    ''' Each placeEntries item has three '['-separated parts: a name, an index into placeCodes, and
    ''' a comma list of fixed-width eight-digit fields.
    ''' </summary>
    Private placeEntries As String() = "".Split("|"c)
    Private secondEntries As String() = "".Split("|"c)
    Private fourthEntries As String() = "".Split("|"c)
    Private thirdEntries As String() = "".Split("|"c)
    Private placeCodes As String() = "".Split("|"c)
    ''' <summary>
    ''' Selection state: the category pair is set by Category_Selected, the sub-category pair by
    ''' SubCategory_Selected; the sub-category pair takes precedence in RefreshLayouts and
    ''' Button_Back.
    ''' </summary>
    Private itemSelected As Boolean = False
    Private selectedItem As AspectLayout = Nothing
    Private subItemSelected As Boolean = False
    Private selectedSubItem As AspectLayout = Nothing
    ''' <summary>
    ''' Chooses the slot ValuePicker_ValueChanged writes to; its starting kind matches no branch
    ''' there, so picker changes write nothing until a selection handler sets it.
    ''' </summary>
    Private editType As AspectLayout.BuilderManager = AspectLayout.BuilderManager.CollectionsControlList
    ''' <summary>
    ''' Blocks nested RefreshLayouts calls while a refresh is running.
    ''' </summary>
    Private refreshing As Boolean = False

    Public Sub New(ByVal loadedEmulator As Emulator)
        InitializeComponent()
        ' The picker takes Label_Length's position and anchor, is brought in front of it and stays
        ' hidden until a selection shows it; its ValueChanged handler is wired once, here.
        valuePicker = New AssistantTree(0, "", 100)
        valuePicker.Location = Label_Length.Location
        valuePicker.Anchor = Label_Length.Anchor
        MainPanel.Controls.Add(valuePicker)
        valuePicker.BringToFront()
        valuePicker.Visible = False
        AddHandler valuePicker.ValueChanged, AddressOf ValuePicker_ValueChanged
        ' Any exception during the build is swallowed; because the tree's nodes are replaced and
        ' currentEmulator set only at the end, a failure leaves the tree unchanged and the
        ' handlers inactive.
        Try
            Label_Selection.Font = ServerToken.GetFont(18.0F)
            If loadedEmulator IsNot Nothing Then
                If loadedEmulator.SaveGame IsNot Nothing Then
                    If loadedEmulator.SaveGame IsNot Nothing Then
                        Dim categories As String() = "".Split("|"c)
                        ' Each category's value is its index; index 0 receives flat entries, index
                        ' 1 receives four sub-categories, and any other index stays an empty
                        ' category.
                        For index As Integer = 0 To categories.Count - 1
                            Dim category As New AspectLayout(loadedEmulator, GetImage(""), categories(index), AspectLayout.BuilderManager.CollectionsControlList, index, 0, Nothing, Nothing)
                            layouts.Add(category)
                            category.SetTree(AdvTree_Items)
                            AddHandler category.Selected, AddressOf Category_Selected
                            If index = 0 Then
                                Dim nodes As New List(Of Node)
                                For i As Integer = 0 To firstEntries.Count - 1
                                    ' An item such as "Name[12" yields name "Name" and value 12;
                                    ' an item without '[' or with a non-numeric value throws,
                                    ' which ends the whole build through the outer Catch.
                                    Dim entryName As String = firstEntries(i).Split("["c)(0)
                                    Dim entryValue As Integer = CInt(firstEntries(i).Split("["c)(1))
                                    If Not firstAdded.ContainsKey(entryName) Then
                                        firstAdded.Add(entryName, entryValue)
                                        ' The second numeric argument comes from firstValues at
                                        ' the same position i.
                                        Dim entry As New AspectLayout(loadedEmulator, GetImage(entryName), entryName, AspectLayout.BuilderManager.TrophiesControlList, entryValue, CInt(firstValues(i)), Nothing, Nothing)
                                        layouts.Add(entry)
                                        AddHandler entry.Selected, AddressOf Entry_Selected
                                        If Not layoutsByType.ContainsKey(AspectLayout.BuilderManager.TrophiesControlList) Then
                                            layoutsByType.Add(AspectLayout.BuilderManager.TrophiesControlList, New List(Of AspectLayout))
                                        End If
                                        layoutsByType(AspectLayout.BuilderManager.TrophiesControlList).Add(entry)
                                        entry.SetTree(AdvTree_Items)
                                        ' SetParent records the category; Button_Back later reads
                                        ' the Parent of the selected sub-category to reopen it.
                                        entry.SetParent(category)
                                        nodes.Add(entry.GetNode())
                                    End If
                                Next
                                ' Child nodes are collected first and attached to the category in
                                ' one call.
                                category.AddNodes(nodes.ToArray())
                            ElseIf index = 1 Then
                                Dim groups As String() = "".Split("|"c)
                                Dim groupNodes As New List(Of Node)
                                For groupIndex As Integer = 0 To groups.Count - 1
                                    ' Sub-category values are index + groupIndex + 1, which for
                                    ' index 1 gives 2, 3, 4 and 5.
                                    Dim subCategory As New AspectLayout(loadedEmulator, GetImage(""), groups(groupIndex), AspectLayout.BuilderManager.ActorsControlList, index + groupIndex + 1, 0, Nothing, Nothing)
                                    layouts.Add(subCategory)
                                    subCategory.SetTree(AdvTree_Items)
                                    subCategory.SetParent(category)
                                    AddHandler subCategory.Selected, AddressOf SubCategory_Selected
                                    Dim childNodes As New List(Of Node)
                                    If groupIndex = 0 Then
                                        For placeIndex As Integer = 0 To placeEntries.Count - 1
                                            Dim parts As String() = placeEntries(placeIndex).Split("["c)
                                            Dim positions As New List(Of Integer)
                                            Dim values As New List(Of Integer)
                                            ' parts(1) picks which placeCodes item becomes this
                                            ' place's default value.
                                            Dim defaultValue As Integer = CInt(placeCodes(CInt(parts(1))))
                                            Dim place As AspectLayout
                                            Dim fields As String() = parts(2).Split(","c)
                                            For Each field As String In fields
                                                ' Each field gives a four-digit position and a
                                                ' four-digit value, e.g. "00120034" gives position
                                                ' 12 and value 34; the value is kept only when it
                                                ' equals placeCodes(0), otherwise defaultValue is
                                                ' stored. A field shorter than eight characters
                                                ' throws.
                                                positions.Add(CInt(field.Substring(0, 4)))
                                                Dim value As Integer = CInt(field.Substring(4, 4))
                                                If value = CInt(placeCodes(0)) Then
                                                    values.Add(value)
                                                Else
                                                    values.Add(defaultValue)
                                                End If
                                            Next
                                            ' positions and values are built in parallel, one item
                                            ' per field, and passed together; the place's own
                                            ' value is index + groupIndex + placeIndex + 1, i.e. 2
                                            ' + placeIndex here.
                                            place = New AspectLayout(loadedEmulator, GetImage(parts(0)), parts(0), AspectLayout.BuilderManager.PlacesControlList, index + groupIndex + placeIndex + 1, 0, positions.ToArray(), values.ToArray())
                                            layouts.Add(place)
                                            AddHandler place.Selected, AddressOf Entry_Selected
                                            If Not layoutsByType.ContainsKey(AspectLayout.BuilderManager.PlacesControlList) Then
                                                layoutsByType.Add(AspectLayout.BuilderManager.PlacesControlList, New List(Of AspectLayout))
                                            End If
                                            layoutsByType(AspectLayout.BuilderManager.PlacesControlList).Add(place)
                                            place.SetTree(AdvTree_Items)
                                            place.SetParent(category)
                                            childNodes.Add(place.GetNode())
                                        Next
                                    ElseIf groupIndex = 1 Then
                                        For entryIndex As Integer = 0 To secondEntries.Count - 1
                                            Dim entryName As String = secondEntries(entryIndex).Split("["c)(0)
                                            Dim entryValue As Integer = CInt(secondEntries(entryIndex).Split("["c)(1))
                                            If Not secondAdded.ContainsKey(entryName) Then
                                                secondAdded.Add(entryName, entryValue)
                                                ' The image name defaults to the entry name and is
                                                ' swapped only for one entry name matched
                                                ' case-insensitively through ToLower.
                                                Dim imageName As String = entryName
                                                If entryName.ToLower() = "" Then
                                                    imageName = ""
                                                End If
                                                Dim entry As New AspectLayout(loadedEmulator, GetImage(imageName), entryName, AspectLayout.BuilderManager.FireworksControlList, entryValue, 0, Nothing, Nothing)
                                                layouts.Add(entry)
                                                AddHandler entry.Selected, AddressOf Entry_Selected
                                                If Not layoutsByType.ContainsKey(AspectLayout.BuilderManager.FireworksControlList) Then
                                                    layoutsByType.Add(AspectLayout.BuilderManager.FireworksControlList, New List(Of AspectLayout))
                                                End If
                                                layoutsByType(AspectLayout.BuilderManager.FireworksControlList).Add(entry)
                                                entry.SetTree(AdvTree_Items)
                                                entry.SetParent(category)
                                                childNodes.Add(entry.GetNode())
                                            End If
                                        Next
                                    ElseIf groupIndex = 2 Then
                                        For entryIndex As Integer = 0 To thirdEntries.Count - 1
                                            Dim entryName As String = thirdEntries(entryIndex).Split("["c)(0)
                                            Dim entryValue As Integer = CInt(thirdEntries(entryIndex).Split("["c)(1))
                                            If Not thirdAdded.ContainsKey(entryName) Then
                                                thirdAdded.Add(entryName, entryValue)
                                                Dim imageName As String = entryName
                                                If entryName.ToLower() = "" Then
                                                    imageName = ""
                                                End If
                                                Dim entry As New AspectLayout(loadedEmulator, GetImage(imageName), entryName, AspectLayout.BuilderManager.WeaponsControlList, entryValue, 0, Nothing, Nothing)
                                                layouts.Add(entry)
                                                AddHandler entry.Selected, AddressOf Entry_Selected
                                                If Not layoutsByType.ContainsKey(AspectLayout.BuilderManager.WeaponsControlList) Then
                                                    layoutsByType.Add(AspectLayout.BuilderManager.WeaponsControlList, New List(Of AspectLayout))
                                                End If
                                                layoutsByType(AspectLayout.BuilderManager.WeaponsControlList).Add(entry)
                                                entry.SetTree(AdvTree_Items)
                                                entry.SetParent(category)
                                                childNodes.Add(entry.GetNode())
                                            End If
                                        Next
                                    ElseIf groupIndex = 3 Then
                                        For entryIndex As Integer = 0 To fourthEntries.Count - 1
                                            Dim entryName As String = fourthEntries(entryIndex).Split("["c)(0)
                                            Dim entryValue As Integer = CInt(fourthEntries(entryIndex).Split("["c)(1))
                                            If Not fourthAdded.ContainsKey(entryName) Then
                                                fourthAdded.Add(entryName, entryValue)
                                                Dim imageName As String = entryName
                                                If entryName.ToLower() = "" Then
                                                    imageName = ""
                                                End If
                                                Dim entry As New AspectLayout(loadedEmulator, GetImage(imageName), entryName, AspectLayout.BuilderManager.FakeBuildControlList, entryValue, 0, Nothing, Nothing)
                                                layouts.Add(entry)
                                                AddHandler entry.Selected, AddressOf Entry_Selected
                                                If Not layoutsByType.ContainsKey(AspectLayout.BuilderManager.FakeBuildControlList) Then
                                                    layoutsByType.Add(AspectLayout.BuilderManager.FakeBuildControlList, New List(Of AspectLayout))
                                                End If
                                                layoutsByType(AspectLayout.BuilderManager.FakeBuildControlList).Add(entry)
                                                entry.SetTree(AdvTree_Items)
                                                entry.SetParent(category)
                                                childNodes.Add(entry.GetNode())
                                            End If
                                        Next
                                    End If
                                    ' Leaf nodes go under the sub-category node, and the
                                    ' sub-category nodes are then attached to the category
                                    ' together.
                                    subCategory.AddNodes(childNodes.ToArray())
                                    groupNodes.Add(subCategory.GetNode())
                                Next
                                category.AddNodes(groupNodes.ToArray())
                            End If
                            rootNodes.Add(category.GetNode())
                        Next
                        ' The tree is replaced once, after every category is built, so the user
                        ' never sees a partly filled root level.
                        AdvTree_Items.Nodes.Clear()
                        AdvTree_Items.Nodes.AddRange(rootNodes.ToArray())
                        currentEmulator = loadedEmulator
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns a 64x64 image from the resource pack, or Nothing when the pack cannot be opened or
    ''' lacks the image; the name is lower-cased and rewritten before the lookup, and callers pass
    ''' any Nothing straight to AspectLayout.
    ''' </summary>
    Private Function GetImage(ByVal name As String) As Image
        Dim imageSize As Size
        If name = "" Then
            name = ""
        End If
        Dim pack = ServerToken.OpenResource("")
        If pack IsNot Nothing Then
            name = Replace(Replace(Replace(name.ToLower(), "", ""), "", ""), "", "") & ""
            If pack.HasImage(name) Then
                Dim entry = pack.GetImage(name)
                imageSize = New Size(64, 64)
                Return entry.GetImage(imageSize, 0)
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the first key holding value in the dictionary's enumeration order, or Nothing when
    ''' no key does; the Values.Contains check scans the values before the loop scans the pairs
    ''' again.
    ''' </summary>
    Private Function GetKeyByValue(ByVal dict As Dictionary(Of String, Integer), ByVal value As Integer) As String
        If dict.Values.Contains(value) Then
            For Each pair As KeyValuePair(Of String, Integer) In dict
                If pair.Value = value Then
                    Return pair.Key
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns -1 for a missing key, so a stored value of -1 cannot be told apart from an absent
    ''' key.
    ''' </summary>
    Private Function GetValueByKey(ByVal dict As Dictionary(Of String, Integer), ByVal key As String) As Integer
        If dict.ContainsKey(key) Then
            Return dict(key)
        Else
            Return -1
        End If
    End Function

    Public Sub UpdateData()
    End Sub

    ''' <summary>
    ''' Drops the emulator reference, empties the duplicate-tracking maps and disposes this control,
    ''' so it must be the last call made on the instance.
    ''' </summary>
    Public Sub ClearData()
        currentEmulator = Nothing
        firstAdded.Clear()
        secondAdded.Clear()
        fourthAdded.Clear()
        thirdAdded.Clear()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Locked entries show a three-second orange-glow toast centred over the tree with the entry's
    ''' label and image; every selection, locked or not, then refreshes all layouts.
    ''' </summary>
    Private Sub Entry_Selected(ByVal entry As AspectLayout)
        If entry.Type = AspectLayout.BuilderManager.LockedControlList Then
            ToastNotification.ToastBackColor = Color.FromArgb(64, 64, 64)
            ToastNotification.CustomGlowColor = Color.FromArgb(255, 165, 0)
            ToastNotification.ToastForeColor = Color.White
            ToastNotification.Show(AdvTree_Items, entry.Label.Text & "", entry.Image, 3000, eToastGlowColor.Orange, eToastPosition.MiddleCenter)
        End If
        RefreshLayouts()
    End Sub

    ''' <summary>
    ''' Records the category as current and shows the back button; the picker is shown only for one
    ''' category label and only with an emulator loaded, binding edits to SaveGame.dataList. Other
    ''' categories hide the picker and leave editType at its previous kind.
    ''' </summary>
    Private Sub Category_Selected(ByVal category As AspectLayout)
        itemSelected = True
        selectedItem = category
        Label_Selection.Text = category.Label.Text
        Button_Back.Visible = True
        If currentEmulator IsNot Nothing Then
            If Label_Selection.Text = "" Then
                valuePicker.SetValue(currentEmulator.SaveGame.dataList, 100)
                valuePicker.Visible = True
                editType = AspectLayout.BuilderManager.ZonesControlList
            Else
                valuePicker.Visible = False
            End If
        Else
            valuePicker.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Label checks run in order and the first match wins; stats is an array built from bss.Entries
    ''' and read at fixed indexes 185, 290, 394 and 250 to 252, so Entries needs at least 395 items,
    ''' and an index error here is not caught.
    ''' </summary>
    Private Sub SubCategory_Selected(ByVal subCategory As AspectLayout)
        subItemSelected = True
        selectedSubItem = subCategory
        Label_Selection.Text = subCategory.Label.Text
        If currentEmulator IsNot Nothing Then
            Dim stats = currentEmulator.SaveGame.bss.Entries.ToArray()
            If Label_Selection.Text.Contains("") Then
                valuePicker.SetValue(stats(185).Value, 100)
                valuePicker.Visible = True
                editType = AspectLayout.BuilderManager.ActorsControlList
            ElseIf Label_Selection.Text.Contains("") Then
                valuePicker.SetValue(stats(290).Value, 100)
                valuePicker.Visible = True
                editType = AspectLayout.BuilderManager.ItemsControlList
            ElseIf Label_Selection.Text.Contains("") Then
                valuePicker.SetValue(stats(394).Value, 100)
                valuePicker.Visible = True
                editType = AspectLayout.BuilderManager.CamerasControlList
            ElseIf Label_Selection.Text.Contains("") Then
                ' The three entries are sorted and the smallest is shown, e.g. 7, 3, 5 shows 3; a
                ' later picker change writes one value to all three, making them equal.
                Dim values As Integer() = {stats(250).Value, stats(251).Value, stats(252).Value}
                Array.Sort(values)
                valuePicker.SetValue(values(0), 100)
                valuePicker.Visible = True
                editType = AspectLayout.BuilderManager.TrophiesControlList
            Else
                valuePicker.Visible = False
            End If
        Else
            valuePicker.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Steps back one level: from a sub-category it clears the tree and reopens the parent's
    ''' contents, otherwise it restores the saved root nodes and clears the category selection.
    ''' </summary>
    Private Sub Button_Back_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Back.Click
        valuePicker.Visible = False
        If subItemSelected Then
            AdvTree_Items.Nodes.Clear()
            AdvTree_Items.Refresh()
            Try
                ' A missing parent is swallowed here, and the sub-category state below is reset
                ' either way, so a second Back press returns to the root view.
                Label_Selection.Text = selectedSubItem.Parent.Label.Text
                selectedSubItem.Parent.Open()
            Catch ex As Exception
            End Try
            subItemSelected = False
            selectedSubItem = Nothing
        Else
            Label_Selection.Text = ""
            Button_Back.Visible = False
            selectedItem = Nothing
            itemSelected = False
            AdvTree_Items.Nodes.Clear()
            AdvTree_Items.Refresh()
            AdvTree_Items.Nodes.AddRange(rootNodes.ToArray())
            AdvTree_Items.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Writes the picked value to the slot chosen by editType; the three trophy-related entries
    ''' always receive the same value, and kinds with no branch write nothing.
    ''' </summary>
    Private Sub ValuePicker_ValueChanged(ByVal value As Integer)
        If currentEmulator IsNot Nothing Then
            Dim stats = currentEmulator.SaveGame.bss.Entries.ToArray()
            If editType = AspectLayout.BuilderManager.TrophiesControlList Then
                stats(250).Value = value
                stats(251).Value = value
                stats(252).Value = value
            ElseIf editType = AspectLayout.BuilderManager.ActorsControlList Then
                stats(185).Value = value
            ElseIf editType = AspectLayout.BuilderManager.ItemsControlList Then
                stats(290).Value = value
            ElseIf editType = AspectLayout.BuilderManager.CamerasControlList Then
                stats(394).Value = value
            ElseIf editType = AspectLayout.BuilderManager.ZonesControlList Then
                currentEmulator.SaveGame.dataList = value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates every layout, then replays whichever selection is current so the picker reloads the
    ''' stored value; a layout whose UpdateValue throws is skipped so the others still update.
    ''' </summary>
    Private Sub RefreshLayouts()
        If Not refreshing Then
            refreshing = True
            If layouts IsNot Nothing Then
                If layouts.Count > 0 Then
                    For i As Integer = 0 To layouts.Count - 1
                        Try
                            layouts(i).UpdateValue()
                        Catch ex As Exception
                        End Try
                    Next
                End If
            End If
            ' The sub-category selection is replayed in preference to the category, matching the
            ' order Button_Back unwinds them.
            If subItemSelected Then
                SubCategory_Selected(selectedSubItem)
            ElseIf itemSelected Then
                Category_Selected(selectedItem)
            End If
            refreshing = False
        End If
    End Sub
End Class
