Friend NotInheritable Class HackWinLibrary
    Protected Friend Shared ReadOnly lastCaption As HackWinLibrary
    Friend Shared Function ShowMessageBox(ByVal text As String, ByVal caption As String, ByVal buttons As Global.System.Windows.Forms.MessageBoxButtons, ByVal icon As Global.System.Windows.Forms.MessageBoxIcon) As Global.System.Windows.Forms.DialogResult
        Return Global.System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
    End Function
End Class
