' Event handlers copying edits from the control's inputs and tree cells into
' pm.ProcessProject.Paths, skipping the write when that chain is incomplete.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports System.ComponentModel
Imports System.Math

Partial Public NotInheritable Class ClientScope
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Nested single-line Ifs stop at the first Nothing among pm, ProcessProject, Paths and bvi, so
    ''' cdk is only written when all of them exist.
    ''' </summary>
    Private Sub UpdateSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not pm Is Nothing Then If Not pm.ProcessProject Is Nothing Then If Not pm.ProcessProject.Paths Is Nothing Then If Not pm.ProcessProject.Paths.bvi Is Nothing Then pm.ProcessProject.Paths.bvi.cdk = Me.Input_PW_7.Value
    End Sub

    Private Sub ApplyListCellValue(ByVal sender As System.Object, ByVal cee As DevComponents.AdvTree.CellEditEventArgs)
        Try
            If Not pm Is Nothing Then
                ' The edited row's index picks the slot: typing "12" in the third row stores 12 at
                ' index 2; text that CInt cannot convert throws and is swallowed, leaving the slot
                ' unchanged.
                If Not pm.ProcessProject Is Nothing Then If Not pm.ProcessProject.Paths Is Nothing Then pm.ProcessProject.Paths.bvl.lastCaption(cee.Cell.Parent.Index) = CInt(cee.NewText)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ApplyItemCellValue(ByVal sender As System.Object, ByVal cee As DevComponents.AdvTree.CellEditEventArgs)
        Try
            If Not pm Is Nothing Then
                ' Same indexing as the list handler, but writing into bvi.lastCaption.
                If Not pm.ProcessProject Is Nothing Then If Not pm.ProcessProject.Paths Is Nothing Then pm.ProcessProject.Paths.bvi.lastCaption(cee.Cell.Parent.Index) = CInt(cee.NewText)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
