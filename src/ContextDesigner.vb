' A form control that builds itself, and whose DeployPackage call simply disposes it.
Imports System.Windows.Forms
Imports RDR2.FileStructures

Public NotInheritable Class ContextDesigner

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub DeployPackage()
        Me.Dispose()
    End Sub

End Class
