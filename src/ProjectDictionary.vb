' Holds the private state of a designer-generated UserControl: images, site and layout arrays, an
' index, update and load flags, and sorted lookups keyed by WindowStack.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ProjectDictionary
    Inherits UserControl
#Region "Fields"
    Dim lastCaption As IContainer
#End Region

#Region "Identify"

    Private queue As RegistryQueue
    Dim primaryImage As Image
    Dim secondaryImage As Image
    Dim sites As EmulatorSite()
    Dim layouts As EmulatorLayout()
    Dim updating As Boolean
    Dim images As Image()
    Dim pictureSet As Emulator.PartitionConverter.PcitureSet

    Dim currentIndex As Integer

    Dim itemsByCategory As SortedDictionary(Of WindowStack, WindowStack())
    ''' <summary>
    ''' Two-level lookup, outer key then inner key, ending in a WindowStack array; each level stays
    ''' sorted by key.
    ''' </summary>
    Dim itemsByGroup As SortedDictionary(Of WindowStack, SortedDictionary(Of WindowStack, WindowStack()))

    ''' <summary>
    ''' Uses the same two-level keying as itemsByGroup, but ends in a tree Node.
    ''' </summary>
    Dim nodesByGroup As SortedDictionary(Of WindowStack, SortedDictionary(Of WindowStack, Devcomponents.AdvTree.Node))

    Dim loaded As Boolean

    Private tooltipInfo As SuperTooltipInfo

#End Region

End Class
