' Stand-in for Windows Explorer (not its code): explorer.exe given a folder shows a window titled
' with that folder that lists the folder's files and subfolders.
Imports System.IO
Imports System.Windows.Forms

Public Module Explorer

    Public Sub Main(ByVal args As String())
        Dim folder As String = String.Join(" ", args)
        Dim list As New ListBox() With {.Dock = DockStyle.Fill}
        If Directory.Exists(folder) Then
            list.Items.AddRange(Directory.GetFileSystemEntries(folder).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n).ToArray())
        Else
            list.Items.Add("The folder does not exist.")
        End If
        Dim window As New Form() With {.Text = folder, .Width = 480, .Height = 360}
        window.Controls.Add(list)
        Application.Run(window)
    End Sub

End Module
