' Shows one item as a tile: its picture, a small corner badge for the value stored for it, a hover
' picture and a tooltip, and lets callers read and change that stored value. Each data method
' takes the item's id again from _item.ProcessProject(), reads 8 characters from index 2 as a hex
' key, and looks up or changes the matching entry in _save.Profile.Entries. UpdateImage draws the
' badge from GetValue, so call it again after SetValue, Apply or SetPresent to redraw the tile.
' Release clears every image and reference and then disposes the control.
Imports DevComponents.DotNetBar

Public NotInheritable Class OptionsDictionary

    Private _item As WindowStack = Nothing
    ''' <summary>
    ''' Set once in the constructor and passed to GetOverlay, so it changes which badge UpdateImage
    ''' chooses; Release sets it back to False.
    ''' </summary>
    Private _hasValue As Boolean = False
    ''' <summary>
    ''' Comes from the image PictureBox1 had in the designer, and is shown only while the mouse is
    ''' over the picture box.
    ''' </summary>
    Private _hoverImage As Image = Nothing
    Private _itemImage As Image = Nothing
    ''' <summary>
    ''' Used whenever there is no badge or drawing fails, and never disposed by UpdateImage because
    ''' it is reused.
    ''' </summary>
    Private _defaultImage As Image = Nothing
    Private _save As RegistryQueue = Nothing

    Public Sub New(ByVal save As RegistryQueue, ByVal tooltipText As String, ByVal item As WindowStack)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _save = save

        ' The designer image is stored and then cleared, so the picture box starts with no
        ' foreground image and shows only its background.
        PictureBox1.Parent = Me

        _hoverImage = PictureBox1.Image
        PictureBox1.Image = Nothing

        Dim converter As BuilderSettings.SymbolConverter = ServerToken.Load(ServerToken.GetResource("")).GetImage(ServerToken.GetResource(""))
        Dim tooltipInfo As SuperTooltipInfo
        Dim id As String
        Me._defaultImage = converter.GetImage(New Size(64, 64), 0)
        _item = item

        'Setup Tooltip
        tooltipInfo = New SuperTooltipInfo()
        tooltipInfo.Color = eTooltipColor.Gray
        tooltipInfo.BodyText = tooltipText
        ' The tooltip is set on both the control and the picture box, so it appears over either
        ' one.
        SuperTooltip.SetSuperTooltip(Me, tooltipInfo)
        SuperTooltip.SetSuperTooltip(PictureBox1, tooltipInfo)

        id = item.ProcessProject()
        If Not String.IsNullOrEmpty(id) Then
            If id.StartsWith("") Then
                _hasValue = True
            End If
            ' The id must have at least 10 characters or Substring throws, and here the error is
            ' not caught and leaves the constructor. If the 8 characters from index 2 are
            ' 0000002A, the key is 42.
            id = id.Substring(2, 8)
            ' _itemImage stays Nothing when the id is empty, and then UpdateImage does nothing at
            ' all.
            _itemImage = Emulator.BitmapEditor.FromId(CLng("&H" & id))
        End If
        id = Nothing

        UpdateImage()
    End Sub

    Public Function GetImage() As Object
        Return _itemImage
    End Function

    ''' <summary>
    ''' Returns Nothing if reading the tooltip throws.
    ''' </summary>
    Public Function GetTooltipText() As String
        Dim text As String
        Try
            text = SuperTooltip.GetSuperTooltip(Me).BodyText
        Catch ex As Exception
            text = Nothing
        End Try
        Return text
    End Function

    Public ReadOnly Property HasValue As Boolean
        Get
            Return _hasValue
        End Get
    End Property

    ''' <summary>
    ''' Returns 0 when the id is empty, no entry matches, or any step throws, so a stored 0 looks
    ''' the same as a missing entry.
    ''' </summary>
    Public Function GetValue() As UInteger
        Try
            Dim id As String = _item.ProcessProject()
            If Not String.IsNullOrEmpty(id) Then
                id = id.Substring(2, 8)
                Dim key As UInteger = CUInt("&H" & id)
                id = Nothing
                Dim entry As Emulator.BitmapEditor.DialogResolver = _save.Profile.Entries.Find(key)
                key = 0
                If entry IsNot Nothing Then
                    Return entry.Value
                End If
            End If
            id = Nothing
        Catch ex As Exception
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Returns an empty array, not Nothing, when the id is empty or a step throws.
    ''' </summary>
    Public Function GetNames() As String()
        Try
            Dim id As String = _item.ProcessProject()
            If Not String.IsNullOrEmpty(id) Then
                id = id.Substring(2, 8)
                Dim key As UInteger = CUInt("&H" & id)
                id = Nothing
                Dim names As String() = _save.Profile.Entries.GetNames(key)
                key = 0
                Return names
            End If
            id = Nothing
        Catch ex As Exception
        End Try
        Return New String() {}
    End Function

    ''' <summary>
    ''' Returns True only when an entry already exists. It never adds one, and it does not redraw
    ''' the tile.
    ''' </summary>
    Public Function SetValue(ByVal value As UInteger) As Boolean
        Try
            Dim id As String = _item.ProcessProject()
            If Not String.IsNullOrEmpty(id) Then
                id = id.Substring(2, 8)
                Dim key As UInteger = CUInt("&H" & id)
                id = Nothing
                Dim entry As Emulator.BitmapEditor.DialogResolver = _save.Profile.Entries.Find(key)
                key = 0
                If entry IsNot Nothing Then
                    entry.Value = value
                    Return True
                End If
            End If
            id = Nothing
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Sub UpdateImage()
        If _itemImage IsNot Nothing Then
            Try
                Dim value As UInteger = GetValue()
                Dim overlay As Image = Nothing
                ' Only the values 1, 2 and 3 get a badge. Any other value, 0 included, shows
                ' _defaultImage instead of the item picture.
                If value = 1 Then
                    overlay = Emulator.BitmapEditor.GetOverlay(1, HasValue)
                ElseIf value = 2 Then
                    overlay = Emulator.BitmapEditor.GetOverlay(2, HasValue)
                ElseIf value = 3 Then
                    overlay = Emulator.BitmapEditor.GetOverlay(3, HasValue)
                End If
                If overlay IsNot Nothing Then
                    overlay = ServerToken.Resize(overlay, New Size(24, 24), True)
                    Dim margin As Integer
                    Try
                        ' The old background is disposed only if it is a composed image made by an
                        ' earlier call. The shared _itemImage and _defaultImage are kept, because
                        ' both are used again.
                        If PictureBox1.BackgroundImage IsNot _itemImage Then
                            If PictureBox1.BackgroundImage IsNot _defaultImage Then
                                PictureBox1.BackgroundImage.Dispose()
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    margin = 2
                    ' The badge goes in the bottom-right corner, 2 pixels in from each edge. For a
                    ' 64 by 64 item image and a 24 by 24 badge, it is drawn at 38, 38. The item
                    ' image is cloned so the badge is drawn on a copy, not on _itemImage.
                    PictureBox1.BackgroundImage = ServerToken.Overlay(CType(_itemImage.Clone(), Image), overlay, _itemImage.Width - (overlay.Width + margin), _itemImage.Height - (overlay.Height + margin))
                Else
                    Dim previous As Image = PictureBox1.BackgroundImage
                    PictureBox1.BackgroundImage = _defaultImage
                    If previous IsNot Nothing AndAlso previous IsNot _itemImage AndAlso previous IsNot _defaultImage Then
                        previous.Dispose()
                    End If
                End If
                ServerToken.ReleaseMemory()
            Catch ex As Exception
                ' If anything fails, the tile falls back to the default image.
                PictureBox1.BackgroundImage = _defaultImage
            End Try
        End If
    End Sub

    Public Sub RefreshParent()
        Try
            ' Works only when this control sits directly inside an XmlFileDictionary; with any
            ' other parent nothing happens.
            Dim list As XmlFileDictionary = TryCast(Me.Parent, XmlFileDictionary)
            If list IsNot Nothing Then
                list.DeployPackage()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Function Apply(ByVal value As Integer) As Boolean
        Try
            Dim id As String = _item.ProcessProject()
            If Not String.IsNullOrEmpty(id) Then
                id = id.Substring(2, 8)
                Dim key As UInteger = CUInt("&H" & id)
                id = Nothing
                Dim entry As Emulator.BitmapEditor.DialogResolver = _save.Profile.Entries.Find(key)
                key = 0
                If entry IsNot Nothing Then
                    ' The result of Entries.Apply is returned as it is; if there is no entry, the
                    ' result is False.
                    Return _save.Profile.Entries.Apply(entry, value)
                End If
            End If
            id = Nothing
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Function IsEnabled() As Boolean
        Try
            Dim id As String = _item.ProcessProject()
            If Not String.IsNullOrEmpty(id) Then
                id = id.Substring(2, 8)
                Dim key As UInteger = CUInt("&H" & id)
                id = Nothing
                Dim entry As Emulator.BitmapEditor.DialogResolver = _save.Profile.Entries.Find(key)
                key = 0
                If entry IsNot Nothing AndAlso entry.Enabled Then
                    Return True
                End If
            End If
            id = Nothing
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Sub SetPresent(ByVal present As Boolean)
        Try
            Dim id As String = _item.ProcessProject()
            If Not String.IsNullOrEmpty(id) Then
                id = id.Substring(2, 8)
                Dim key As UInteger = CUInt("&H" & id)
                id = Nothing
                ' If present is True, an entry is added with value 1, which UpdateImage draws as
                ' badge 1; otherwise the entry is removed. The results of Add and Remove are
                ' ignored.
                If present Then
                    Dim added As Boolean = _save.Profile.Entries.Add(key, 1UI)
                Else
                    Dim removed As Boolean = _save.Profile.Entries.Remove(key)
                End If
                key = 0
            End If
            id = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = _hoverImage
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = Nothing
    End Sub

    ''' <summary>
    ''' All images and references are cleared before Dispose, and the control must not be used after
    ''' this call.
    ''' </summary>
    Public Sub Release()
        _save = Nothing
        _defaultImage = Nothing
        PictureBox1.Image = Nothing
        PictureBox1.BackgroundImage = Nothing
        _hoverImage = Nothing
        _itemImage = Nothing
        _hasValue = False
        Me.Dispose()
    End Sub

End Class
