' Call proxies of the obfuscated files (one framework operation each).
Friend NotInheritable Class WindowList
    Protected Friend Shared ReadOnly lastCaption As WindowList
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.AdvTree
        Return form.AdvTree_ActiveCampStates
    End Function
End Class
Friend NotInheritable Class WindowLoader
    Protected Friend Shared ReadOnly lastCaption As WindowLoader
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.AdvTree)
        form.AdvTree_Contributions = value
    End Sub
End Class
Friend NotInheritable Class WindowManager
    Protected Friend Shared ReadOnly lastCaption As WindowManager
    Friend Shared Function ProcessProject(ByVal type As Global.System.Type) As Global.System.ComponentModel.ComponentResourceManager
        Return New Global.System.ComponentModel.ComponentResourceManager(type)
    End Function
End Class
Friend NotInheritable Class WindowQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As WindowQueueRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Hurb
    End Function
End Class
Friend NotInheritable Class WindowSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As WindowSetSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.LabelX
        Return form.Label_DLC
    End Function
End Class
Friend NotInheritable Class WindowTable
    Protected Friend Shared ReadOnly lastCaption As WindowTable
    Friend Shared Function ProcessProject(Of TKey, TValue)(ByRef enumerator As Global.System.Collections.Generic.SortedDictionary(Of TKey, TValue).Enumerator) As Global.System.Collections.Generic.KeyValuePair(Of TKey, TValue)
        Return enumerator.Current
    End Function
End Class
Friend NotInheritable Class WindowType
    Protected Friend Shared ReadOnly lastCaption As WindowType
    Friend Shared Function ProcessProject(ByVal value As UInteger, ByVal format As String) As String
        Return value.ToString(format)
    End Function
End Class
Friend NotInheritable Class WindowTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As WindowTypeRegistryOptions
    Friend Shared Sub ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal item As T)
        list.Add(item)
    End Sub
End Class
