' On a double-click in one grid column, opens a dialog seeded with that row's stored seconds, then
' writes any changed duration back to the stored array and the clicked cell.
Imports DevComponents.DotNetBar
Imports X360.STFS

Partial Public NotInheritable Class AspectDesigner
    Inherits System.Windows.Forms.UserControl

    Private Sub ProcessProject(ByVal lastCaption As Object, ByVal firstGenerator As DataGridViewCellEventArgs) Handles DataGridView_FiveFingerFillet.CellDoubleClick
        ' Only the column whose index comes from this lookup reacts; double-clicks elsewhere are
        ' ignored.
        If firstGenerator.ColumnIndex = TemplateProvider.ProcessProject(40068) Then
            ' If any link in this chain is Nothing, the double-click does nothing.
            If Not Me.yx Is Nothing Then
                If Not Me.yx.ProcessProject Is Nothing Then
                    If Not Me.yx.ProcessProject.ProcessProject Is Nothing Then
                        If Not Me.yx.ProcessProject.ProcessProject.brj Is Nothing Then

                            ' The array holds whole seconds per grid row, so 125 opens the dialog
                            ' as 00:02:05.
                            Dim lastSession As TimeSpan = TimeSpan.FromSeconds(Me.yx.ProcessProject.ProcessProject.brj.firstOutput(firstGenerator.RowIndex))
                            Dim currentReg As StreamProvider = New StreamProvider(lastSession)
                            Dim appState As DialogResult = currentReg.ShowDialog(Me.yx)
                            ' The edited value is read before Dispose releases the dialog.
                            Dim debugPathFinder As TimeSpan = currentReg.chn()
                            currentReg.Dispose()

                            ' The stored value is an Integer, so CType rounds fractional seconds:
                            ' 90.6 is stored as 91.
                            If debugPathFinder.TotalSeconds <> lastSession.TotalSeconds Then
                                'update the cell and the object
                                Me.yx.ProcessProject.ProcessProject.brj.firstOutput(firstGenerator.RowIndex) = CType(debugPathFinder.TotalSeconds, Integer)
                                Dim statManager As DataGridViewCell = Me.DataGridView_FiveFingerFillet.Rows(firstGenerator.RowIndex).Cells(firstGenerator.ColumnIndex)
                                ' Parts are not zero-padded and Hours excludes whole days, so 1h
                                ' 2m 5s shows as "1:2:5" before the separator and milliseconds.
                                Dim centralRegistry As String = CStr(debugPathFinder.Hours) & ":" & CStr(debugPathFinder.Minutes) & ":" & CStr(debugPathFinder.Seconds) & AspectResolver.ProcessProject(3865) & debugPathFinder.Milliseconds.ToString()
                                statManager.Value = centralRegistry
                            End If

                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
