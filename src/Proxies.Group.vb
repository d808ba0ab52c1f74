' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class GroupDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As GroupDictionarySelectionSite
    Friend Shared Function ProcessProject(Of T)(ByVal list As List(Of T)) As Integer
        Return list.Count
    End Function
End Class


Friend NotInheritable Class GroupInfo
    Protected Friend Shared ReadOnly lastCaption As GroupInfo
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Drawing.Point)
        control.Location = value
    End Sub
End Class

Friend NotInheritable Class GroupInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As GroupInfoRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX12
    End Function
End Class


Friend NotInheritable Class GroupOptions
    Protected Friend Shared ReadOnly lastCaption As GroupOptions
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.ElementStyle
        Return form.ElementStyle4
    End Function
End Class



Friend NotInheritable Class GroupProvider
    Protected Friend Shared ReadOnly lastCaption As GroupProvider
    Friend Shared Function ProcessProject(ByVal text As String, ByVal caption As String, ByVal buttons As Global.System.Windows.Forms.MessageBoxButtons, ByVal icon As Global.System.Windows.Forms.MessageBoxIcon) As Global.System.Windows.Forms.DialogResult
        Return Global.System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
    End Function
End Class

Friend NotInheritable Class GroupQueue
    Protected Friend Shared ReadOnly lastCaption As GroupQueue
    Friend Shared Function ProcessProject() As Global.System.Windows.Forms.Cursor
        Return Global.System.Windows.Forms.Cursors.Hand
    End Function
End Class

Friend NotInheritable Class GroupQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As GroupQueueRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Shop_PlayerPurchases
    End Function
End Class


Friend NotInheritable Class GroupSerializer
    Protected Friend Shared ReadOnly lastCaption As GroupSerializer
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.Controls.DataGridViewX
        Return New DevComponents.DotNetBar.Controls.DataGridViewX()
    End Function
End Class


Friend NotInheritable Class GroupStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As GroupStreamRegistryOptions
    Friend Shared Function ProcessProject(Of T)(ByVal list As List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class

Friend NotInheritable Class GroupTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As GroupTypeRegistryOptions
    Friend Shared Function ProcessProject(ByVal value As Double) As Double
        Return Global.System.Math.Floor(value)
    End Function
End Class
