''' <summary>
''' Custom ped dialog: a list of ped models by hash. OK returns the chosen model, No resets to the
''' model the dialog was opened with (ProcessProject), Cancel changes nothing.
''' </summary>
Public NotInheritable Class LineHelper
    Inherits Form

    Private ReadOnly startModel As UInteger
    Private ReadOnly models As New ListBox()
    Private ReadOnly okButton As New Button()
    Private ReadOnly resetButton As New Button()
    Private ReadOnly cancelButton As New Button()

    Public Sub New(ByVal model As UInteger)
        startModel = model
        Me.ClientSize = New Size(320, 360)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        models.Location = New Point(8, 8)
        models.Size = New Size(304, 304)
        okButton.DialogResult = DialogResult.OK
        okButton.Location = New Point(8, 322)
        resetButton.DialogResult = DialogResult.No
        resetButton.Location = New Point(120, 322)
        cancelButton.DialogResult = DialogResult.Cancel
        cancelButton.Location = New Point(232, 322)
        Me.Controls.AddRange(New Control() {models, okButton, resetButton, cancelButton})
        Me.AcceptButton = okButton
        Me.CancelButton = cancelButton
        models.Items.Add(model.ToString("X8"))
        models.SelectedIndex = 0
    End Sub

    ''' <summary>The model the dialog was opened with.</summary>
    Public ReadOnly Property ProcessProject As UInteger
        Get
            Return startModel
        End Get
    End Property

    Public Function GetSelectedModel() As UInteger
        Return Convert.ToUInt32(CStr(models.SelectedItem), 16)
    End Function

    Public Function GetSelectedName() As String
        Return CStr(models.SelectedItem)
    End Function

    Public Sub CloneTreeNode()
        Me.Dispose()
    End Sub

End Class
