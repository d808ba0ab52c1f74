''' <summary>
''' The items of the save's store slots (StoreLayout.bpm) by item hash, as the inventory page reads
''' and writes them: a slot holds an item hash (bwy) and its count (bxc), and StoreLayout's own
''' writer puts both back at the places they were read from.
''' </summary>
Public NotInheritable Class Inventory

    Private ReadOnly layout As Emulator.StoreLayout

    Public Sub New(ByVal storeLayout As Emulator.StoreLayout)
        layout = storeLayout
    End Sub

    ''' <summary>
    ''' Every slot of every group, in the order the groups were read.
    ''' </summary>
    Private Function GetSlots() As List(Of Emulator.StoreLayout.SolutionScope)
        Dim slots As New List(Of Emulator.StoreLayout.SolutionScope)()
        For Each group As Dictionary(Of UShort, Emulator.StoreLayout.SolutionScope) In layout.bpm.Values
            slots.AddRange(group.Values)
        Next
        Return slots
    End Function

    ''' <summary>
    ''' Each item hash once, empty slots (hash 0) included. The slots of the seven accounts of the
    ''' general options (StoreLayout.cmi; 0 for an account not set) hold no item: left out, as the
    ''' item list leaves them out.
    ''' </summary>
    Public Function GetItemIds() As UInteger()
        Dim accounts As UInteger() = Emulator.StoreLayout.cmi()
        Return GetSlots().Select(Function(slot) slot.bwy).Where(Function(id) Not accounts.Contains(id)).Distinct().ToArray()
    End Function

    ''' <summary>
    ''' The name from the item name table; an item the table lacks is named by its hash in eight hex
    ''' digits, as the item list names it.
    ''' </summary>
    Public Function GetName(ByVal id As UInteger) As String
        Dim names As Dictionary(Of UInteger, String) = layout.GetItems()
        If names IsNot Nothing AndAlso names.ContainsKey(id) Then
            Return names(id)
        End If
        Return id.ToString("X8")
    End Function

    ''' <summary>
    ''' The sum of the counts of all slots holding the item.
    ''' </summary>
    Public Function GetCount(ByVal id As UInteger) As Integer
        Return CInt(GetSlots().Where(Function(slot) slot.bwy = id).Sum(Function(slot) CLng(slot.bxc)))
    End Function

    ''' <summary>
    ''' No file names the place of the item pictures in the resource package, so an item has no
    ''' picture and its tile shows none.
    ''' </summary>
    Public Function GetImage(ByVal id As UInteger, ByVal small As Boolean) As Image
        Return Nothing
    End Function

    ''' <summary>
    ''' The most a tile lets a count reach: the item tile's own maximum.
    ''' </summary>
    Public Function GetMaxCount(ByVal id As UInteger) As UInteger
        Return 9999UI
    End Function

    ''' <summary>
    ''' The first slot holding the item gets the count (at most GetMaxCount), any other slot holding
    ''' it gets 0. False when no slot holds the item.
    ''' </summary>
    Public Function SetCount(ByVal id As UInteger, ByVal count As UInteger) As Boolean
        Dim found As Boolean = False
        For Each slot As Emulator.StoreLayout.SolutionScope In GetSlots()
            If slot.bwy = id Then
                slot.bxc = If(found, 0UI, Math.Min(count, GetMaxCount(id)))
                found = True
            End If
        Next
        Return found
    End Function

    ''' <summary>
    ''' Puts an item into an empty slot (hash 0), or into a slot that holds it with a count of 0. The
    ''' save has a fixed number of slots, so False when no such slot is left, when the hash is 0 or
    ''' when the item is already counted.
    ''' </summary>
    Public Function AddItem(ByVal id As UInteger, ByVal count As UInteger) As Boolean
        If id = 0 OrElse GetCount(id) > 0 Then
            Return False
        End If
        Dim free As Emulator.StoreLayout.SolutionScope = GetSlots().FirstOrDefault(Function(slot) slot.bwy = id)
        If free Is Nothing Then
            free = GetSlots().FirstOrDefault(Function(slot) slot.bwy = 0)
        End If
        If free Is Nothing Then
            Return False
        End If
        free.bwy = id
        free.bxc = Math.Min(count, GetMaxCount(id))
        Return True
    End Function

End Class
