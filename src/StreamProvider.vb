''' <summary>
''' The time editor of the activities page: hours, minutes, seconds and milliseconds of one
''' record time. chn gives the time as the boxes hold it.
''' </summary>
Public NotInheritable Class StreamProvider
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    Private ReadOnly Hours As New NumericUpDown()
    Private ReadOnly Minutes As New NumericUpDown()
    Private ReadOnly Seconds As New NumericUpDown()
    Private ReadOnly Milliseconds As New NumericUpDown()
    Private ReadOnly Button_OK As New Button()

    Public Sub New(ByVal time As TimeSpan)
        Dim boxes As NumericUpDown() = {Hours, Minutes, Seconds, Milliseconds}
        Dim maximums As Integer() = {Integer.MaxValue \ 3600, 59, 59, 999}
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Maximum = maximums(i)
            boxes(i).Location = New Point(12 + i * 72, 12)
            boxes(i).Size = New Size(64, 23)
            boxes(i).TabIndex = i
            Me.Controls.Add(boxes(i))
        Next
        Hours.Value = Math.Min(CDec(Math.Floor(time.TotalHours)), Hours.Maximum)
        Minutes.Value = time.Minutes
        Seconds.Value = time.Seconds
        Milliseconds.Value = time.Milliseconds
        Button_OK.Text = "OK"
        Button_OK.DialogResult = DialogResult.OK
        Button_OK.Location = New Point(12 + 3 * 72, 44)
        Button_OK.Size = New Size(64, 25)
        Button_OK.TabIndex = boxes.Length
        Me.Controls.Add(Button_OK)
        Me.AcceptButton = Button_OK
        Me.ClientSize = New Size(12 + 4 * 72, 80)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    Public Function chn() As TimeSpan
        Return New TimeSpan(0, CInt(Hours.Value), CInt(Minutes.Value), CInt(Seconds.Value), CInt(Milliseconds.Value))
    End Function
End Class
