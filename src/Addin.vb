' Collects Shared ProcessProject helpers that each wrap one call. They read DotNetBar controls and
' a tooltip from QueueProvider and ProjectDictionary objects, assign a connector into a
' FunctionStream object, create a MultipartForm for an address, join two strings, convert a
' Decimal to Integer, rename a file through a FileSystemProxy such as My.Computer.FileSystem, and
' find the node that owns an AdvTree cell. Two classes carry writable shared fields, a ComboItem
' and a byte list, which no method in this file reads or writes. Each method depends only on its
' arguments, so the calls need no order.
#Region " Imports "


Imports RedDeadRedemptionSaveEditor.Crypto

#End Region

#Region " Classes "

''' <summary>
''' Each class in this file is NotInheritable with one Shared field. Where that field is
''' ReadOnly and typed as the class itself, it stays Nothing unless its initializer or a Shared
''' Sub New sets it. Protected Friend and Friend give the same access here, the whole assembly,
''' since no subclass can exist.
''' </summary>
Friend NotInheritable Class AddinAttribute
    Protected Friend Shared ReadOnly lastCaption As AddinAttribute
End Class

Friend NotInheritable Class AddinAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinAttributeRegistryOptions
End Class

Friend NotInheritable Class AddinCollection
    Protected Friend Shared ReadOnly lastCaption As AddinCollection
End Class

Friend NotInheritable Class AddinCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinCollectionRegistryOptions
End Class

Friend NotInheritable Class AddinContext
    Friend Shared ReadOnly lastCaption As AddinContext
End Class

Friend NotInheritable Class AddinContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinContextRegistryOptions
End Class

Friend NotInheritable Class AddinConverter
    Protected Friend Shared ReadOnly lastCaption As AddinConverter
End Class

Friend NotInheritable Class AddinConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinConverterRegistryOptions
End Class


Friend NotInheritable Class AddinDesigner
    Protected Friend Shared ReadOnly lastCaption As AddinDesigner
End Class

Friend NotInheritable Class AddinDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinDesignerRegistryOptions
End Class

Friend NotInheritable Class AddinDesignerSelectionSite
    Friend Shared ReadOnly lastCaption As AddinDesignerSelectionSite
End Class

Friend NotInheritable Class AddinDictionary
    Friend Shared ReadOnly lastCaption As AddinDictionary
End Class

Friend NotInheritable Class AddinDictionaryRegistryOptions
    Friend Shared ReadOnly lastCaption As AddinDictionaryRegistryOptions
End Class

Friend NotInheritable Class AddinEditor
    Protected Friend Shared ReadOnly lastCaption As AddinEditor
End Class

Friend NotInheritable Class AddinEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinEditorRegistryOptions
End Class

Friend NotInheritable Class AddinEditorSelectionSite
    ''' <summary>
    ''' This field is not ReadOnly and is shared by every form in the process, so whichever code
    ''' assigns it last wins for all readers. Assigning it only stores a reference; it does not
    ''' add the entry to any DotNetBar combo box. It is Nothing until first set, and DotNetBar
    ''' controls built from it should be touched only on the UI thread.
    ''' </summary>
    Friend Shared lastCaption As DevComponents.Editors.ComboItem
End Class

Friend NotInheritable Class AddinEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinEventArgsRegistryOptions
End Class

Friend NotInheritable Class AddinEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinEventArgsSelectionSite
    ''' <summary>
    ''' Returns the SuperTooltip component held in the ProjectDictionary's SuperTooltip member. The
    ''' result is a reference, so settings changed through it apply to that same component.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTooltip
        Return form.SuperTooltip
    End Function
End Class

Friend NotInheritable Class AddinFactory
    Protected Friend Shared ReadOnly lastCaption As AddinFactory
End Class

Friend NotInheritable Class AddinFactoryRegistryOptions
    Friend Shared ReadOnly lastCaption As AddinFactoryRegistryOptions
    ''' <summary>
    ''' Constructs a new MultipartForm on every call, so this method never reuses or caches an
    ''' instance. Two calls with the same address give two separate objects. What is done with
    ''' address is up to the MultipartForm constructor.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal address As String) As MultipartForm
        Return New MultipartForm(address)
    End Function
End Class

Friend NotInheritable Class AddinHelper
    Protected Friend Shared ReadOnly lastCaption As AddinHelper
End Class

Friend NotInheritable Class AddinHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinHelperRegistryOptions
End Class

Friend NotInheritable Class AddinInfo
    Friend Shared ReadOnly lastCaption As AddinInfo
    ''' <summary>
    ''' Joins the two strings in order. String.Concat treats Nothing as an empty string, so ("ab",
    ''' Nothing) gives "ab" and two Nothing arguments give "". The result is never Nothing, and no
    ''' argument value causes an exception.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal str0 As String, ByVal str1 As String) As String
        Return String.Concat(str0, str1)
    End Function
End Class

Friend NotInheritable Class AddinInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinInfoRegistryOptions
End Class

Friend NotInheritable Class AddinInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinInfoSelectionSite
End Class

Friend NotInheritable Class AddinInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinInvokerRegistryOptions
    ''' <summary>
    ''' Returns the ComboBoxEx held in the QueueProvider's ComboBox_Shop_PlayerPurchases member, as
    ''' a reference to that same control.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Shop_PlayerPurchases
    End Function
End Class

Friend NotInheritable Class AddinInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinInvokerSelectionSite
End Class

Friend NotInheritable Class AddinLayout
    Friend Shared ReadOnly lastCaption As AddinLayout
    ''' <summary>
    ''' Rounds to the nearest integer, sending ties to the even neighbour: 2.5 gives 2, 3.5 gives 4,
    ''' -1.5 gives -2 and 7.2 gives 7. This differs from Decimal.ToInt32, which truncates toward
    ''' zero. A Decimal outside the Integer range, such as 3000000000, raises OverflowException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Decimal) As Integer
        Return Global.System.Convert.ToInt32(value)
    End Function
End Class

Friend NotInheritable Class AddinLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinLayoutRegistryOptions
End Class

Friend NotInheritable Class AddinLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinLayoutSelectionSite
End Class

Friend NotInheritable Class AddinList
    Protected Friend Shared ReadOnly lastCaption As AddinList
End Class

Friend NotInheritable Class AddinListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinListRegistryOptions
End Class

Friend NotInheritable Class AddinLoader
    Protected Friend Shared ReadOnly lastCaption As AddinLoader
End Class

Friend NotInheritable Class AddinLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinLoaderRegistryOptions
End Class

Friend NotInheritable Class AddinManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinManagerRegistryOptions
End Class

Friend NotInheritable Class AddinManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinManagerSelectionSite
End Class

Friend NotInheritable Class AddinOptions
    Protected Friend Shared ReadOnly lastCaption As AddinOptions
End Class

Friend NotInheritable Class AddinOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinOptionsRegistryOptions
End Class

Friend NotInheritable Class AddinProvider
    Protected Friend Shared ReadOnly lastCaption As AddinProvider
End Class

Friend NotInheritable Class AddinProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinProviderRegistryOptions
End Class

Friend NotInheritable Class AddinQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinQueueRegistryOptions
    ''' <summary>
    ''' Returns the SwitchButton held in the QueueProvider's SwitchButton_Shops_Main_2 member.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Shops_Main_2
    End Function
End Class

Friend NotInheritable Class AddinQueueSelectionSite
    Friend Shared ReadOnly lastCaption As AddinQueueSelectionSite
End Class

Friend NotInheritable Class AddinRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinRegistryOptions
    ''' <summary>
    ''' Returns the SwitchButton held in the QueueProvider's SwitchButton_Vignettas_Camp member, as
    ''' a reference to that same control.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Vignettas_Camp
    End Function
End Class

Friend NotInheritable Class AddinResolver
    Protected Friend Shared ReadOnly lastCaption As AddinResolver
    ''' <summary>
    ''' Renames the file in place, so newName must be a bare file name: "saves\a.bak" with newName
    ''' "a.sav" becomes "saves\a.sav". A newName that contains path information raises
    ''' ArgumentException, and a missing source file raises FileNotFoundException. A name already
    ''' taken in that directory raises IOException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal fileSystem As Global.Microsoft.VisualBasic.MyServices.FileSystemProxy, ByVal file As String, ByVal newName As String)
        fileSystem.RenameFile(file, newName)
    End Sub
End Class

Friend NotInheritable Class AddinResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinResolverRegistryOptions
End Class

Friend NotInheritable Class AddinResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinResolverSelectionSite
End Class

Friend NotInheritable Class AddinScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinScopeRegistryOptions
End Class

Friend NotInheritable Class AddinScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinScopeSelectionSite
End Class

Friend NotInheritable Class AddinSelectionSite
    Friend Shared ReadOnly lastCaption As AddinSelectionSite
End Class

Friend NotInheritable Class AddinSerializer
    Protected Friend Shared ReadOnly lastCaption As AddinSerializer
End Class

Friend NotInheritable Class AddinSerializerRegistryOptions
    Friend Shared ReadOnly lastCaption As AddinSerializerRegistryOptions
End Class

Friend NotInheritable Class AddinService
    Protected Friend Shared ReadOnly lastCaption As AddinService
End Class

Friend NotInheritable Class AddinServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinServiceRegistryOptions
End Class

Friend NotInheritable Class AddinServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinServiceSelectionSite
End Class

Friend NotInheritable Class AddinSet
    Protected Friend Shared ReadOnly lastCaption As AddinSet
End Class

Friend NotInheritable Class AddinSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinSetRegistryOptions
End Class

Friend NotInheritable Class AddinSettings
    Protected Friend Shared ReadOnly lastCaption As AddinSettings
    ''' <summary>
    ''' Stores the connector in the FunctionStream object's NodeConnector8 member, overwriting the
    ''' reference held before. The same connector can still be shared with other trees, because only
    ''' a reference is stored.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.NodeConnector)
        form.NodeConnector8 = value
    End Sub
End Class

Friend NotInheritable Class AddinSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinSettingsRegistryOptions
End Class

Friend NotInheritable Class AddinSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinSettingsSelectionSite
End Class

Friend NotInheritable Class AddinSite
    Protected Friend Shared ReadOnly lastCaption As AddinSite
    ''' <summary>
    ''' Returns the node that owns the cell, read from Cell.Parent. Given only a cell, this leads
    ''' back to its node, with no need to search the tree.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal cell As DevComponents.AdvTree.Cell) As DevComponents.AdvTree.Node
        Return cell.Parent
    End Function
End Class

Friend NotInheritable Class AddinSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinSiteRegistryOptions
End Class

Friend NotInheritable Class AddinStack
    Protected Friend Shared ReadOnly lastCaption As AddinStack
End Class

Friend NotInheritable Class AddinStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinStackRegistryOptions
End Class

Friend NotInheritable Class AddinStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinStackSelectionSite
End Class

Friend NotInheritable Class AddinStream
    Protected Friend Shared ReadOnly lastCaption As AddinStream
End Class

Friend NotInheritable Class AddinStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinStreamRegistryOptions
End Class

Friend NotInheritable Class AddinStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As AddinStreamSelectionSite
End Class

Friend NotInheritable Class AddinTable
    Protected Friend Shared ReadOnly lastCaption As AddinTable
End Class

Friend NotInheritable Class AddinTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinTableRegistryOptions
End Class

Friend NotInheritable Class AddinToken
    Protected Friend Shared ReadOnly lastCaption As AddinToken
End Class

Friend NotInheritable Class AddinTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinTokenRegistryOptions
End Class

Friend NotInheritable Class AddinTree
    Protected Friend Shared ReadOnly lastCaption As AddinTree
End Class

Friend NotInheritable Class AddinTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinTreeRegistryOptions
End Class

Friend NotInheritable Class AddinType
    Protected Friend Shared ReadOnly lastCaption As AddinType
End Class

Friend NotInheritable Class AddinTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As AddinTypeRegistryOptions
End Class

Friend NotInheritable Class AddinTypeSelectionSite
    ''' <summary>
    ''' This is one byte buffer shared across the whole process, and any code in the assembly
    ''' may replace it. It is Nothing until assigned, so calling Add, Clear or Count before then
    ''' throws NullReferenceException. Every holder of the reference sees the others' writes,
    ''' and a Clear empties it for all of them.
    ''' </summary>
    Friend Shared lastCaption As List(Of Byte)
End Class

#End Region
