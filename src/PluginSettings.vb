Public NotInheritable Class PluginSettings

    Private m_OriginalItem As UInteger = 0
    Private m_OriginalLocation As UInteger = 0
    Private m_SelectedItem As UInteger = 0
    Private m_SelectedLocation As UInteger = 0
    Private m_Layout As Emulator.StoreLayout = Nothing

    Public Sub New(ByVal storeLayout As Emulator.StoreLayout,
                   ByVal itemHash As UInteger, ByVal locationHash As UInteger)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TextBox_CurrentItem.Font = ServerToken.GetFont(9.75F)
        TextBox_Hash.Font = ServerToken.GetFont(9.75F)
        TextBoxX1.Font = ServerToken.GetFont(9.75F)
        SubmitButton.Font = ServerToken.GetFont(11.25F)
        ComboBox_LOCATION.Font = ServerToken.GetFont(9.75F)
        ComboBox_NEWITEM.Font = ServerToken.GetFont(9.75F)

        Me.m_Layout = storeLayout
        Me.m_OriginalItem = itemHash
        Me.m_SelectedItem = itemHash

        Me.m_OriginalLocation = locationHash
        Me.m_SelectedLocation = locationHash

        ComboBox_LOCATION.Items.Clear()
        ComboBox_LOCATION.Items.AddRange(m_Layout.GetLocations().ToDictionary(Function(location) location, Function(location) m_Layout.GetCheckpointName(location)).Values.ToArray())

        ComboBox_NEWITEM.Items.Clear()
        Dim items As New List(Of String)
        items.AddRange(m_Layout.GetItems().Values.ToArray())
        items.RemoveAt(0)
        items.RemoveAt(0)
        items.RemoveAt(0)
        items.RemoveAt(0)
        items.RemoveAt(0)
        items.RemoveAt(0)
        items.RemoveAt(0)
        items.Remove("None")
        ComboBox_NEWITEM.Items.AddRange(items.ToArray())

        Dim found(1) As Boolean

        For Each item As KeyValuePair(Of UInteger, String) In m_Layout.GetLocations().ToDictionary(Function(location) location, Function(location) m_Layout.GetCheckpointName(location))
            If item.Key = locationHash Then
                ComboBox_LOCATION.SelectedItem = item.Value
                found(0) = True
                Exit For
            End If
            ServerToken.DoEvents()
        Next

        For Each item As KeyValuePair(Of UInteger, String) In m_Layout.GetItems()
            If item.Key = itemHash Then
                If Not items.Contains(item.Value) Then
                    Exit For
                End If
                TextBox_CurrentItem.Text = item.Value
                ComboBox_NEWITEM.SelectedItem = item.Value
                found(1) = True
                Exit For
            End If
            ServerToken.DoEvents()
        Next

        If Not found(0) Then
            TextBox_Hash.Text = locationHash.ToString("X").PadLeft(8, "0"c)
        End If

        If Not found(1) Then
            TextBox_CurrentItem.Text = itemHash.ToString("X").PadLeft(8, "0"c)
            TextBoxX1.Text = itemHash.ToString("X").PadLeft(8, "0"c)
        End If

    End Sub

    Public ReadOnly Property ItemHash As UInteger
        Get
            Return m_SelectedItem
        End Get
    End Property

    Public ReadOnly Property LocationHash As UInteger
        Get
            Return m_SelectedLocation
        End Get
    End Property

    Public ReadOnly Property ItemChanged As Boolean
        Get
            Return m_OriginalItem <> m_SelectedItem
        End Get
    End Property

    Public ReadOnly Property LocationChanged As Boolean
        Get
            Return m_OriginalLocation <> m_SelectedLocation
        End Get
    End Property

    Private Sub TextBox_Hash_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Hash.KeyPress
        If Not "0123456789ABCDEF".Contains(CStr(Char.ToUpper(e.KeyChar))) Then
            If CStr(e.KeyChar) <> vbBack Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TextBoxX1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxX1.KeyPress
        If Not "0123456789ABCDEF".Contains(CStr(Char.ToUpper(e.KeyChar))) Then
            If CStr(e.KeyChar) <> vbBack Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ApplySelection()
        If String.IsNullOrEmpty(TextBox_Hash.Text) Then
            For Each item As KeyValuePair(Of UInteger, String) In m_Layout.GetLocations().ToDictionary(Function(location) location, Function(location) m_Layout.GetCheckpointName(location))
                If ComboBox_LOCATION.SelectedItem = item.Value Then
                    m_SelectedLocation = item.Key
                    Exit For
                End If
                ServerToken.DoEvents()
            Next
        Else
            Try
                Dim value As UInteger = ServerToken.cik(TextBox_Hash.Text.PadLeft(8, "0"c).Substring(0, 8))
                m_SelectedLocation = value
            Catch ex As Exception
            End Try
        End If

        If String.IsNullOrEmpty(TextBoxX1.Text) Then
            For Each item As KeyValuePair(Of UInteger, String) In m_Layout.GetItems()
                If ComboBox_NEWITEM.SelectedItem = item.Value Then
                    m_SelectedItem = item.Key
                    Return
                End If
                ServerToken.DoEvents()
            Next
        Else
            Try
                Dim value As UInteger = ServerToken.cik(TextBoxX1.Text.PadLeft(8, "0"c).Substring(0, 8))
                m_SelectedItem = value
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub SubmitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SubmitButton.Click
        ApplySelection()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub ComboBox_NEWITEM_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_NEWITEM.SelectedIndexChanged
        TextBoxX1.Text = ""
    End Sub

    Private Sub ComboBox_LOCATION_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_LOCATION.SelectedIndexChanged
        TextBox_Hash.Text = ""
    End Sub

    Private Sub PluginSettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SubmitButton.Focus()
    End Sub

End Class
