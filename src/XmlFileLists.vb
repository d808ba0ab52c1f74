''' <summary>
''' The file lists of the open windows: for each form, its files by name, each path held in a
''' WindowStack. XmlFileDictionary counts the entries of its form's list that the save holds.
''' </summary>
Friend NotInheritable Class XmlFileLists

    Private Shared ReadOnly lists As New Dictionary(Of Form, Dictionary(Of String, WindowStack))()

    ''' <summary>
    ''' The list of form; a form that has none gets an empty one, which its page fills.
    ''' </summary>
    Friend Shared Function GetFiles(ByVal form As Form) As Dictionary(Of String, WindowStack)
        If Not lists.ContainsKey(form) Then lists.Add(form, New Dictionary(Of String, WindowStack)())
        Return lists(form)
    End Function

End Class
