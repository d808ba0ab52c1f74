' Releases lastCaption when the control is disposed explicitly, then runs the base UserControl
' disposal.
Imports System.Windows.Forms

Partial Public NotInheritable Class QueueProvider
    Inherits UserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            ' Only an explicit Dispose call (disposing True) touches lastCaption; a finalizer call
            ' skips it.
            If disposing Then
                If lastCaption IsNot Nothing Then
                    lastCaption.Dispose()
                End If
            End If
        Finally
            ' Placed in Finally so base cleanup still runs even if disposing lastCaption throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
