' Call proxies of the obfuscated files (one framework operation each).

Friend NotInheritable Class Pciture
    Protected Friend Shared ReadOnly lastCaption As Pciture
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal value As Global.System.Windows.Forms.DataGridViewCellStyle)
        grid.RowHeadersDefaultCellStyle = value
    End Sub
End Class

Friend NotInheritable Class PcitureCollection
    Protected Friend Shared ReadOnly lastCaption As PcitureCollection
    Friend Shared Function ProcessProject(ByVal value As Integer) As String
        Return value.ToString()
    End Function
End Class

Friend NotInheritable Class PcitureContext
    Protected Friend Shared ReadOnly lastCaption As PcitureContext
    Friend Shared Sub ProcessProject(ByVal timer As Global.System.Windows.Forms.Timer, ByVal value As Integer)
        timer.Interval = value
    End Sub
End Class

Friend NotInheritable Class PcitureContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PcitureContextRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX25
    End Function
End Class


Friend NotInheritable Class PcitureEventArgs
    Protected Friend Shared ReadOnly lastCaption As PcitureEventArgs
    Friend Shared Function ProcessProject() As Global.System.Drawing.Color
        Return Global.System.Drawing.SystemColors.ControlText
    End Function
End Class


Friend NotInheritable Class PcitureLoader
    Protected Friend Shared ReadOnly lastCaption As PcitureLoader
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabControlPanel)
        form.SuperTabControlPanel8 = value
    End Sub
End Class


Friend NotInheritable Class PcitureQueue
    Protected Friend Shared ReadOnly lastCaption As PcitureQueue
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.NodeConnector
        Return form.NodeConnector8
    End Function
End Class



Friend NotInheritable Class PcitureScope
    Protected Friend Shared ReadOnly lastCaption As PcitureScope
    Friend Shared Sub ProcessProject(ByVal column As Global.System.Windows.Forms.DataGridViewColumn, ByVal value As Single)
        column.FillWeight = value
    End Sub
End Class

Friend NotInheritable Class PcitureSerializer
    Protected Friend Shared ReadOnly lastCaption As PcitureSerializer
    Friend Shared Function ProcessProject(ByVal list As List(Of String), ByVal item As String) As Boolean
        Return list.Contains(item)
    End Function
End Class

Friend NotInheritable Class PcitureSettings
    Protected Friend Shared ReadOnly lastCaption As PcitureSettings
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal value As Global.System.Windows.Forms.BorderStyle)
        grid.BorderStyle = value
    End Sub
End Class

Friend NotInheritable Class PcitureStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PcitureStreamRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Vignettas_Camp
    End Function
End Class


Friend NotInheritable Class PcitureTree
    Protected Friend Shared ReadOnly lastCaption As PcitureTree
    Friend Shared Sub ProcessProject(ByVal form As Global.System.Windows.Forms.Form, ByVal value As Boolean)
        form.MinimizeBox = value
    End Sub
End Class

Friend NotInheritable Class PcitureTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As PcitureTreeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX46
    End Function
End Class

Friend NotInheritable Class PcitureType
    Protected Friend Shared ReadOnly lastCaption As PcitureType
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.ElementStyle
        Return form.ElementStyle8
    End Function
End Class

