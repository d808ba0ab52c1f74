' Declares the child controls and the private state of a Windows Forms user control: labeled
' integer inputs, panels, and a tree with its column header, connector and style. It also declares
' collections that hold metro tile items, keyed by strings and by unsigned integers. Because the
' controls are declared WithEvents, handlers can attach to them through Handles clauses.
Imports System.ComponentModel
Imports RDR2.RDR2
Imports System.Drawing.Drawing2D
Imports RDR2.RDR2.SaveFile
Imports RDR2.RDR2.DataSlots
Imports X360
Imports System.Drawing
Imports ICSharpCode.SharpZipLib.Zip
Imports RDR2.RDR2.Outfits
Imports Newtonsoft.Json
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.AdvTree
Imports RDR2

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ClientScope
    Inherits System.Windows.Forms.UserControl

    Private lastCaption As System.ComponentModel.IContainer
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Input_PW_1 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Input_PS_7 As DevComponents.Editors.IntegerInput
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents AdvTree_PS_PL As DevComponents.AdvTree.AdvTree
    Friend WithEvents ColumnHeader2 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector2 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Input_PS_6 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Input_PS_5 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Input_PS_4 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Input_PS_3 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Input_PS_2 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Input_PS_1 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX

#Region "Variables"

	Private MLF_registryQueue As RegistryQueue

#Region "Outfits [Collections]"

	''' <summary>
	''' A SortedDictionary with string keys enumerates its tiles in key order under the default
	''' string comparer. Adding a key that is already present throws.
	''' </summary>
	Private MLF_itemCollection As SortedDictionary(Of String, MetroTileItem)
	''' <summary>
	''' Maps unsigned integer ids to strings. Adding a duplicate id throws, but assigning through
	''' the indexer overwrites.
	''' </summary>
	Private MLF_idCollection As Dictionary(Of UInteger, String)

	''' <summary>
	''' Has two levels: the outer string key picks a group, and the inner integer key orders that
	''' group's tiles in ascending order.
	''' </summary>
	Private MLF_swatchCollection As SortedDictionary(Of String, SortedDictionary(Of Integer, MetroTileItem))

	''' <summary>
	''' One string key can map to many strings.
	''' </summary>
	Private MLF_componentCollection As Dictionary(Of String, List(Of String))

	Private MLF_response As MetroTileItem

	Private MLF_componentSectionCollection As List(Of Node)

	Private MLF_modSlotCollection As Dictionary(Of UInteger, String)

	''' <summary>
	''' Starts as False until it is assigned.
	''' </summary>
	Private IS_MULTIPLAYER As Boolean

#End Region

	Private base As MetroTileItem

#End Region

End Class
