' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class ConditionAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConditionAttributeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.DoubleInput
        Return form.Input_Beats_UsedLocations_4
    End Function
End Class
Friend NotInheritable Class ConditionEventArgs
    Protected Friend Shared ReadOnly lastCaption As ConditionEventArgs
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.ButtonItem, ByVal value As DevComponents.DotNetBar.eButtonStyle)
        item.ButtonStyle = value
    End Sub
End Class
Friend NotInheritable Class ConditionEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ConditionEventArgsSelectionSite
    Friend Shared Function ProcessProject(ByVal array As Global.System.Array) As Integer
        Return array.Length
    End Function
End Class
Friend NotInheritable Class ConditionFactory
    Protected Friend Shared ReadOnly lastCaption As ConditionFactory
    Friend Shared Sub ProcessProject(ByVal list As Global.System.Collections.Generic.List(Of Global.System.Drawing.Image), ByVal item As Global.System.Drawing.Image)
        list.Add(item)
    End Sub
End Class
Friend NotInheritable Class ConditionFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConditionFactoryRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX67
    End Function
End Class
Friend NotInheritable Class ConditionInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConditionInfoRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX83
    End Function
End Class
Friend NotInheritable Class ConditionListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConditionListRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX91
    End Function
End Class
Friend NotInheritable Class ConditionLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConditionLoaderRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.TextBoxItem, ByVal value As String)
        item.ControlText = value
    End Sub
End Class
Friend NotInheritable Class ConditionManager
    Protected Friend Shared ReadOnly lastCaption As ConditionManager
    Friend Shared Sub ProcessProject(ByVal style As Global.System.Windows.Forms.DataGridViewCellStyle, ByVal value As Global.System.Drawing.Color)
        style.SelectionForeColor = value
    End Sub
End Class
Friend NotInheritable Class ConditionOptions
    Protected Friend Shared ReadOnly lastCaption As ConditionOptions
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabControlPanel)
        form.SuperTabControlPanel1 = value
    End Sub
End Class
Friend NotInheritable Class ConditionSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ConditionSerializerRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.TextBoxItem, ByVal value As Integer)
        item.MaxLength = value
    End Sub
End Class
Friend NotInheritable Class ConditionServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ConditionServiceSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Sex
    End Function
End Class
Friend NotInheritable Class ConditionSet
    Protected Friend Shared ReadOnly lastCaption As ConditionSet
    Friend Shared Sub ProcessProject(ByVal control As DevComponents.DotNetBar.SuperTabControl, ByVal value As Global.System.Drawing.Font)
        control.SelectedTabFont = value
    End Sub
End Class
