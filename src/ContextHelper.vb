Imports RedDeadRedemptionSaveEditor.Emulator
Imports RDR2

Public NotInheritable Class ContextHelper

    ''' <summary>
    ''' While True, the click handler ignores clicks; it is set during an edit and cleared
    ''' afterwards, including on error.
    ''' </summary>
    Private initializing_form As Boolean = False

#Region "DataGridView"

    Private Sub DataGridView_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) _
        Handles DataGridView_WeaponFlags.CellClick

        If initializing_form = False AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            Try
                ' Rows not tagged with a ProcessTree are skipped without changes.
                Dim flags As MenuLoader.ProcessTree = TryCast(Me.DataGridView_WeaponFlags.Rows.Item(e.RowIndex).Tag, MenuLoader.ProcessTree)

                If flags IsNot Nothing Then
                    initializing_form = True

                    ' The row just past the last bzc element maps to bzb; every earlier row maps
                    ' to the bzc element with the same index.
                    If e.RowIndex = flags.bzc.Count() Then
                        ' Cell text is parsed as hex: left-padded to 8 digits, then cut to its
                        ' first 8, so "1F" becomes "0000001F" and the value 31.
                        flags.bzb = CUInt("&H" & CStr(Me.DataGridView_WeaponFlags.Rows.Item(e.RowIndex).Cells(
                            e.ColumnIndex).Value).PadLeft(8, "0"c).Substring(0, 8))
                        ' Writes the stored value back as 8 uppercase hex digits.
                        Me.DataGridView_WeaponFlags.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Value =
                            flags.bzb.ToString("X").PadLeft(8, "0"c)

                    Else
                        flags.bzc(e.RowIndex) = CUInt("&H" & CStr(
                            Me.DataGridView_WeaponFlags.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Value).PadLeft(8, "0"c).Substring(0, 8))
                        Me.DataGridView_WeaponFlags.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Value =
                            flags.bzc(e.RowIndex).ToString("X").PadLeft(8, "0"c)
                    End If

                    initializing_form = False
                End If

            Catch exception As Exception

                Const msg As String = "Error while changing ContextHelper flags value."

                ' Clearing here keeps a failed hex parse from leaving later clicks ignored.
                initializing_form = False
                MessageBox.Show(exception.Message, msg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

#End Region

End Class
