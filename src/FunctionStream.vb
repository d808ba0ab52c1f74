' Declares the state of a designer-generated Windows Forms user control: a component container, a
' RegistryQueue reference, and separate lists of AdvTree nodes, one list for each category.
Imports DevComponents.AdvTree

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class FunctionStream
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer

    Private registryQueue As RegistryQueue
    Private mainNodes As List(Of Node)
    Private contributionNodes As List(Of Node)
    Private pearsonUnlockNodes As List(Of Node)
    Private eventNodes As List(Of Node)
    Private purchaseNodes As List(Of Node)
    Private campStateNodes As List(Of Node)
    Private supplyGroupNodes As List(Of Node)
End Class
