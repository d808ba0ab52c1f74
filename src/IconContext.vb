' Declares the fields of a designer-generated UserControl. Its DotNetBar and AdvTree controls form
' a tabbed view with a tree, an item panel with a picture and two progress images, five numbered
' integer inputs with labels, and on/off switches. Private lookup tables keyed by strings and
' ULong values sit beside them. No methods appear here, so these fields are shared state for the
' rest of the partial class.
Imports System.ComponentModel
Imports System.CodeDom
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
Partial Public NotInheritable Class IconContext
    Inherits UserControl

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach to whatever control the field
    ''' currently holds, and assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents MainPanel As PanelEx
    Friend WithEvents TabStrip As SuperTabStrip
    Friend WithEvents TabItem_Animals As SuperTabItem
    Friend WithEvents TabItem_Fish As SuperTabItem
    Friend WithEvents TabItem_Plants As SuperTabItem
    Friend WithEvents TabItem_Weapons As SuperTabItem
    Friend WithEvents ItemPanel As PanelEx
    Friend WithEvents EditPanel As PanelEx
    Friend WithEvents PictureBox_Item As PictureBox
    Friend WithEvents Label_Item As LabelX
    Friend WithEvents PictureBox_Progress As PictureBox
    Friend WithEvents PictureBox_ProgressBack As PictureBox
    Friend WithEvents AdvTree_Compendium As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As NodeConnector
    Friend WithEvents ElementStyle1 As ElementStyle
    Friend WithEvents Input_ValueItem1 As IntegerInput
    Friend WithEvents Label_ValueItem1 As LabelX
    Friend WithEvents Input_ValueItem5 As IntegerInput
    Friend WithEvents Label_ValueItem5 As LabelX
    Friend WithEvents Input_ValueItem4 As IntegerInput
    Friend WithEvents Label_ValueItem4 As LabelX
    Friend WithEvents Input_ValueItem3 As IntegerInput
    Friend WithEvents Label_ValueItem3 As LabelX
    Friend WithEvents Input_ValueItem2 As IntegerInput
    Friend WithEvents Label_ValueItem2 As LabelX
    Friend WithEvents TabItem_Gangs As SuperTabItem
    Friend WithEvents TabItem_Equiment As SuperTabItem
    Friend WithEvents TabItem_Horses As SuperTabItem
    Friend WithEvents TabItem_CigaretteCards As SuperTabItem
    Friend WithEvents Switch_Discovered As SwitchButton
    Friend WithEvents Switch_Studied As SwitchButton
    Friend WithEvents SubPanelHost As PanelEx
    Friend WithEvents SuperTooltip As SuperTooltip
    Friend WithEvents Panel_Button_Back As PanelEx
    Friend WithEvents Button_Back As ButtonX
    Friend WithEvents TabItem_TEMP As SuperTabItem
    Friend WithEvents AdvTree1 As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector2 As NodeConnector
    Friend WithEvents ElementStyle2 As ElementStyle
    Friend WithEvents SwitchButton_Unlocked As SwitchButton

    Private _RegistryQueue As RegistryQueue
    ''' <summary>
    ''' A List lets one string key own several PaneLoader entries, kept in the order they were
    ''' added.
    ''' </summary>
    Private _Completion As Dictionary(Of String, List(Of PaneLoader))

    ''' <summary>
    ''' The inner SortedDictionary enumerates its Node values in key order under the default string
    ''' comparer, so each outer key yields nodes sorted by inner key rather than by insertion.
    ''' </summary>
    Private _HashToCaption As Dictionary(Of String, SortedDictionary(Of String, Node))

    ''' <summary>
    ''' A plain List per key keeps duplicate nodes and insertion order, unlike the sorted map above.
    ''' </summary>
    Private _HashToNodes As Dictionary(Of String, List(Of Node))

    ''' <summary>
    ''' The ULong key means only non-negative indices can be stored.
    ''' </summary>
    Private _IndexToCaption As Dictionary(Of ULong, String)

    Private SubPaneLoader As PaneLoader

    Private LastCaption As SolutionResolver

    Private smallImageResolver As SolutionResolver

    Private sHorseArticle As String


End Class
