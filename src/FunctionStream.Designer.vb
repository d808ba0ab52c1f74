Partial Public NotInheritable Class FunctionStream
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (lastCaption Is Nothing) Then
                    SymbolManager.ProcessProject(lastCaption)
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private lastCaption As System.ComponentModel.IContainer
End Class
