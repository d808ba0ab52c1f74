' Counts how many files gathered from the parent form have a non-empty entry in the stored package
' table, and shows that count beside a title. The constructor stores the table source and a number
' and sets the fonts and the title text. DeployPackage then scans the files and fills the count
' label. CloneTreeNode clears both fields and disposes the control, so it belongs last.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports RedDeadRedemptionSaveEditor.Emulator.BitmapEditor
Imports RedDeadRedemptionSaveEditor.ServerContext

Public NotInheritable Class XmlFileDictionary

    Private nodeTable As RegistryQueue = Nothing, queueList As Integer = 0

    Public Sub New(lastCaption As RegistryQueue, firstGenerator As String, firstOutput As Integer)
        InitializeComponent()
        nodeTable = lastCaption
        queueList = firstOutput
        Label_Title.Font = ServerToken.GetFont(12.0!)
        Label_Count.Font = Label_Title.Font
        Label_Title.Text = firstGenerator
    End Sub

    Public Sub DeployPackage()
        Dim fileTable As Dictionary(Of String, WindowStack)
        Dim count As Integer
        Try
            fileTable = XmlFileLists.GetFiles(Me.ParentForm)
            count = 0
            For Each pair As KeyValuePair(Of String, WindowStack) In fileTable
                Dim name As String = pair.Value.ProcessProject()
                If Not String.IsNullOrEmpty(name) Then
                    ' The first character is dropped and the rest is lower-cased before hashing,
                    ' so the lookup hash ignores letter case.
                    name = name.Remove(0, 1)
                    Dim hash As UInteger = Jenkins.OneAtATime(name.ToLower())
                    name = Nothing
                    Dim entry As DialogResolver = nodeTable.Package.Table.GetEntry(hash)
                    hash = 0
                    ' Missing entries, and entries of size zero, are not counted.
                    If entry IsNot Nothing AndAlso entry.Size > 0 Then
                        count += 1
                    End If
                End If
                ' Pumps messages on every file, so the form keeps responding during long scans.
                Application.DoEvents()
            Next
            Label_Count.Text = count.ToString() & "" & queueList.ToString()
        Catch ex As Exception
            ' Any exception discards the partial count, and the label shows only the stored
            ' number.
            Label_Count.Text = "" & queueList.ToString()
        End Try
        Application.DoEvents()
    End Sub

    Public Sub CloneTreeNode()
        nodeTable = Nothing
        queueList = 0
        Me.Dispose()
    End Sub

End Class
