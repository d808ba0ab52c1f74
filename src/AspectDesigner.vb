' Declares the controls and backing fields for a WinForms user control that shows data grids and
' tree views on tabbed pages. A main panel holds a tab control whose pages carry two grids and
' several trees. A second panel nests its own tab control with three more trees. The Friend
' WithEvents fields let Handles clauses in other parts of this partial class attach to the
' controls' events, and VB moves those handlers to the new object whenever such a field is
' reassigned. The private fields at the end keep row and node lists next to these controls, plus a
' tooltip info object and a registry queue.
Imports System.ComponentModel
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Rendering
Imports Newtonsoft.Json.Linq
Imports RDR2
Imports RDR2.Native
Imports RDR2.Structs
Imports X3T_INFINITY
Imports ICSharpCode.SharpZipLib.Core

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class AspectDesigner
    Inherits UserControl

    ''' <summary>
    ''' Typed as IContainer rather than as a control, so it can hold non-visual components that have
    ''' no parent control.
    ''' </summary>
    Private lastCaption As IContainer
    Friend WithEvents PanelMain As PanelEx
    Friend WithEvents SuperTabControl1 As SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As SuperTabItem
    ''' <summary>
    ''' Grid whose columns below are a text column and typed integer, date-time and double input
    ''' columns, so each cell edits with an editor matching its value type.
    ''' </summary>
    Friend WithEvents DataGridView_FiveFingerFillet As DataGridViewX
    ''' <summary>
    ''' One tooltip component serves the whole control; tooltip text is attached per control rather
    ''' than held here.
    ''' </summary>
    Friend WithEvents SuperTooltip1 As SuperTooltip
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewIntegerInputColumn
    Friend WithEvents Column3 As DataGridViewDateTimeInputColumn
    Friend WithEvents Column4 As DataGridViewDoubleInputColumn
    Friend WithEvents SuperTabControlPanel2 As SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As SuperTabItem
    ''' <summary>
    ''' Second grid, with one text column followed by two combo-box columns whose cells pick from
    ''' item lists.
    ''' </summary>
    Friend WithEvents DataGridView_Activities As DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewComboBoxExColumn
    Friend WithEvents Column6 As DataGridViewComboBoxExColumn
    Friend WithEvents SuperTabControlPanel3 As SuperTabControlPanel
    Friend WithEvents SuperTabItem3 As SuperTabItem
    ''' <summary>
    ''' Each tree is declared with its own NodeConnector, which draws the lines between parent and
    ''' child nodes, and its own ElementStyle, which sets the default node appearance.
    ''' </summary>
    Friend WithEvents AdvTree_Tutorials As AdvTree
    Friend WithEvents NodeConnector1 As NodeConnector
    Friend WithEvents ElementStyle1 As ElementStyle
    Friend WithEvents SuperTabControlPanel4 As SuperTabControlPanel
    Friend WithEvents AdvTree_Fishing As AdvTree
    Friend WithEvents NodeConnector2 As NodeConnector
    Friend WithEvents ElementStyle2 As ElementStyle
    Friend WithEvents SuperTabItem4 As SuperTabItem
    Friend WithEvents SuperTabControlPanel5 As SuperTabControlPanel
    Friend WithEvents SuperTabItem5 As SuperTabItem
    Friend WithEvents AdvTree_Trains As AdvTree
    Friend WithEvents NodeConnector3 As NodeConnector
    Friend WithEvents ElementStyle3 As ElementStyle
    Friend WithEvents SuperTabControlPanel6 As SuperTabControlPanel
    Friend WithEvents AdvTree_Hunting As AdvTree
    Friend WithEvents NodeConnector4 As NodeConnector
    Friend WithEvents ElementStyle4 As ElementStyle
    Friend WithEvents SuperTabItem6 As SuperTabItem
    Friend WithEvents SuperTabControlPanel7 As SuperTabControlPanel
    Friend WithEvents SuperTabItem7 As SuperTabItem
    Friend WithEvents AdvTree_Shows As AdvTree
    Friend WithEvents NodeConnector5 As NodeConnector
    Friend WithEvents ElementStyle5 As ElementStyle
    Friend WithEvents SuperTabControlPanel9 As SuperTabControlPanel
    Friend WithEvents SuperTabItem9 As SuperTabItem
    Friend WithEvents SuperTabControlPanel10 As SuperTabControlPanel
    Friend WithEvents SuperTabItem10 As SuperTabItem
    Friend WithEvents AdvTree_BountyHunting As AdvTree
    Friend WithEvents NodeConnector6 As NodeConnector
    Friend WithEvents ElementStyle6 As ElementStyle
    ''' <summary>
    ''' Holds a nested tab control, so the three trees below sit one tab level deeper than the trees
    ''' above.
    ''' </summary>
    Friend WithEvents RobberiesPanel As PanelEx
    Friend WithEvents SuperTabControl2 As SuperTabControl
    Friend WithEvents SuperTabControlPanel8 As SuperTabControlPanel
    Friend WithEvents SuperTabItem8 As SuperTabItem
    Friend WithEvents SuperTabControlPanel11 As SuperTabControlPanel
    Friend WithEvents SuperTabItem11 As SuperTabItem
    Friend WithEvents SuperTabControlPanel12 As SuperTabControlPanel
    Friend WithEvents SuperTabItem12 As SuperTabItem
    ''' <summary>
    ''' The suffix numbers differ from the tree order here: connector and style 9 follow the Home
    ''' tree, and 8 follow the Coach tree.
    ''' </summary>
    Friend WithEvents AdvTree_Robberies_Bank As AdvTree
    Friend WithEvents NodeConnector7 As NodeConnector
    Friend WithEvents ElementStyle7 As ElementStyle
    Friend WithEvents AdvTree_Robberies_Home As AdvTree
    Friend WithEvents NodeConnector9 As NodeConnector
    Friend WithEvents ElementStyle9 As ElementStyle
    Friend WithEvents AdvTree_Robberies_Coach As AdvTree
    Friend WithEvents NodeConnector8 As NodeConnector
    Friend WithEvents ElementStyle8 As ElementStyle

    Private registry As RegistryQueue
    Private SuperTooltipInfo As SuperTooltipInfo
    ''' <summary>
    ''' Plain lists kept apart from a grid's Rows collection; a row in one of these lists is not
    ''' shown until it is added to a grid.
    ''' </summary>
    Private List_FiveFingerFillet As List(Of DataGridViewRow)
    Private List_Activities As List(Of DataGridViewRow)
    ''' <summary>
    ''' Node lists held separately from the trees' Nodes collections, one per tree declared above.
    ''' </summary>
    Private ListSource_Tutorials As List(Of Node)
    Private ListSource_Fishing As List(Of Node)
    Private ListSource_Trains As List(Of Node)
    Private ListSource_Hunting As List(Of Node)
    Private ListSource_Shows As List(Of Node)
    Private ListSource_BountyHunting As List(Of Node)
    Private ListSource_RobberiesHome As List(Of Node)
    Private ListSource_RobberiesBank As List(Of Node)
    Private ListSource_RobberiesCoach As List(Of Node)

End Class
