' Provides Shared ProcessProject forwarders that each do one thing: set a property on an AdvTree,
' DataGridView, DotNetBar or Windows Forms object, assign a control into a member of a form
' object, read a control back out, replace substrings in text, or add an entry to a dictionary of
' WindowStack arrays. The methods share no state and never call each other, so their order does
' not matter, and each call acts only on the objects passed in. Every method's first argument is a
' reference, and a Nothing there throws NullReferenceException before anything changes.
#Region " Imports "

Imports System.Windows.Forms.Form

#End Region

#Region " Classes "

''' <summary>
''' Each class here follows one shape: NotInheritable, no instance members, and a single Shared
''' ReadOnly field of its own type. The runtime keeps one copy of that field per AppDomain,
''' shared by every thread. It can be assigned only in its initializer or a Shared Sub New, and
''' with neither it stays Nothing.
''' </summary>
Friend NotInheritable Class ActivatorAttribute
    ''' <summary>
    ''' Protected adds no reach on a member of a NotInheritable class, because no derived class
    ''' can exist. This field is therefore visible to the same code as a plain Friend field,
    ''' which is anywhere in this assembly.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As ActivatorAttribute
    ''' <summary>
    ''' Switches drag and drop on or off for the whole tree with one Boolean. The method keeps no
    ''' record of the previous setting, so a caller that wants to restore it must read
    ''' DragDropEnabled first.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal value As Boolean)
        tree.DragDropEnabled = value
    End Sub
End Class

Friend NotInheritable Class ActivatorAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorAttributeRegistryOptions
End Class

Friend NotInheritable Class ActivatorAttributeSelectionSite
    ''' <summary>
    ''' This field is plain Friend, while most fields in this file are Protected Friend. In a
    ''' NotInheritable class the two are equivalent, so changing one to the other affects no
    ''' caller. The same holds for the other Friend-only fields below.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As ActivatorAttributeSelectionSite
End Class

''' <summary>
''' The class implements no collection interface and has no GetEnumerator. A For Each over it
''' does not compile, and it cannot be passed where an IEnumerable is expected.
''' </summary>
Friend NotInheritable Class ActivatorCollection
    Protected Friend Shared ReadOnly lastCaption As ActivatorCollection
End Class

Friend NotInheritable Class ActivatorCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorCollectionRegistryOptions
End Class

Friend NotInheritable Class ActivatorCollectionSelectionSite
    Friend Shared ReadOnly lastCaption As ActivatorCollectionSelectionSite
End Class

Friend NotInheritable Class ActivatorContext
    Protected Friend Shared ReadOnly lastCaption As ActivatorContext
    ''' <summary>
    ''' Applies an auto-size mode to this one column and leaves the grid's own AutoSizeColumnsMode
    ''' alone. NotSet makes the column follow the grid's mode. Windows Forms rejects some
    ''' combinations when the assignment runs: Fill on a frozen column raises
    ''' InvalidOperationException, and a value outside the enumeration raises
    ''' InvalidEnumArgumentException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal column As Global.System.Windows.Forms.DataGridViewColumn, ByVal value As Global.System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        column.AutoSizeMode = value
    End Sub
End Class

Friend NotInheritable Class ActivatorContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorContextRegistryOptions
End Class

Friend NotInheritable Class ActivatorConverterRegistryOptions
    Friend Shared ReadOnly lastCaption As ActivatorConverterRegistryOptions
End Class

Friend NotInheritable Class ActivatorConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorConverterSelectionSite
    ''' <summary>
    ''' Returns the PictureBox held in the form's PictureBox_HANDLING member. The result is a
    ''' reference to that control, so changes made through it act on the same object the form holds.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As Global.System.Windows.Forms.PictureBox
        Return form.PictureBox_HANDLING
    End Function
End Class

Friend NotInheritable Class ActivatorDesigner
    Protected Friend Shared ReadOnly lastCaption As ActivatorDesigner
End Class

Friend NotInheritable Class ActivatorDesignerRegistryOptions
    Friend Shared ReadOnly lastCaption As ActivatorDesignerRegistryOptions
End Class

''' <summary>
''' The class implements no IDictionary and holds no entries. It offers no key lookup, only its
''' one shared field.
''' </summary>
Friend NotInheritable Class ActivatorDictionary
    Protected Friend Shared ReadOnly lastCaption As ActivatorDictionary
End Class

Friend NotInheritable Class ActivatorDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorDictionaryRegistryOptions
End Class

Friend NotInheritable Class ActivatorEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorEditorRegistryOptions
    ''' <summary>
    ''' Stores a PanelEx in the DriveStream object's MainPanel member, overwriting the reference
    ''' held before. This method does not add the panel to any Controls collection.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As DriveStream, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.MainPanel = value
    End Sub
End Class

Friend NotInheritable Class ActivatorEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorEditorSelectionSite
End Class

''' <summary>
''' The class does not derive from EventArgs, so it cannot serve as the second argument of a
''' standard EventHandler. Because it is NotInheritable, no subclass can add that base either.
''' </summary>
Friend NotInheritable Class ActivatorEventArgs
    Friend Shared ReadOnly lastCaption As ActivatorEventArgs
End Class

Friend NotInheritable Class ActivatorEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorEventArgsRegistryOptions
    ''' <summary>
    ''' Returns the LabelX held in the QueueProvider's LabelX131 member, as a reference to that same
    ''' label.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX131
    End Function
End Class

Friend NotInheritable Class ActivatorEventArgsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorEventArgsSelectionSite
End Class

Friend NotInheritable Class ActivatorFactory
    Protected Friend Shared ReadOnly lastCaption As ActivatorFactory
    ''' <summary>
    ''' Sets the text of any DotNetBar BaseItem. Because the parameter is the base type, one method
    ''' serves every item type derived from BaseItem.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal value As String)
        item.Text = value
    End Sub
End Class

Friend NotInheritable Class ActivatorFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorFactoryRegistryOptions
End Class

Friend NotInheritable Class ActivatorHelper
    Protected Friend Shared ReadOnly lastCaption As ActivatorHelper
End Class

Friend NotInheritable Class ActivatorHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorHelperRegistryOptions
End Class

Friend NotInheritable Class ActivatorInfo
    Protected Friend Shared ReadOnly lastCaption As ActivatorInfo
    ''' <summary>
    ''' Assigns the SuperTabItem1 member of the FunctionStream object. Code that still holds the
    ''' previous item keeps its own reference to it, because only the member is overwritten.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabItem)
        form.SuperTabItem1 = value
    End Sub
End Class

Friend NotInheritable Class ActivatorInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorInfoRegistryOptions
End Class

Friend NotInheritable Class ActivatorInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorInfoSelectionSite
End Class

Friend NotInheritable Class ActivatorInvoker
    Protected Friend Shared ReadOnly lastCaption As ActivatorInvoker
End Class

Friend NotInheritable Class ActivatorInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorInvokerRegistryOptions
End Class

Friend NotInheritable Class ActivatorInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorInvokerSelectionSite
End Class

Friend NotInheritable Class ActivatorLayout
    Protected Friend Shared ReadOnly lastCaption As ActivatorLayout
    ''' <summary>
    ''' Replaces every occurrence of oldValue using ordinal comparison, so "a-b-c" with "-" and "+"
    ''' gives "a+b+c". A Nothing newValue deletes the matches, an empty oldValue raises
    ''' ArgumentException and a Nothing oldValue raises ArgumentNullException. Strings are
    ''' immutable, so text itself is never altered, and the caller must use the returned value.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal text As String, ByVal oldValue As String, ByVal newValue As String) As String
        Return text.Replace(oldValue, newValue)
    End Function
End Class

Friend NotInheritable Class ActivatorLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorLayoutRegistryOptions
    ''' <summary>
    ''' Returns the LabelX held in the QueueProvider's LabelX112 member.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX112
    End Function
End Class

Friend NotInheritable Class ActivatorLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorLayoutSelectionSite
    ''' <summary>
    ''' Puts an AdvTree into the ComponentTree object's AdvTree_Settings member. The value is stored
    ''' as a reference, so the caller and the form object then share one tree instance.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As ComponentTree, ByVal value As DevComponents.AdvTree.AdvTree)
        form.AdvTree_Settings = value
    End Sub
End Class

Friend NotInheritable Class ActivatorList
    Protected Friend Shared ReadOnly lastCaption As ActivatorList
    ''' <summary>
    ''' Returns the NodeConnector held in the FunctionStream object's NodeConnector3 member. That
    ''' reference can be handed to ActivatorProvider.ProcessProject to change its line color.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.NodeConnector
        Return form.NodeConnector3
    End Function
End Class

Friend NotInheritable Class ActivatorListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorListRegistryOptions
End Class

Friend NotInheritable Class ActivatorListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorListSelectionSite
End Class

Friend NotInheritable Class ActivatorLoader
    Protected Friend Shared ReadOnly lastCaption As ActivatorLoader
End Class

Friend NotInheritable Class ActivatorLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorLoaderRegistryOptions
End Class


Friend NotInheritable Class ActivatorManager
    Protected Friend Shared ReadOnly lastCaption As ActivatorManager
End Class

Friend NotInheritable Class ActivatorManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorManagerRegistryOptions
End Class

Friend NotInheritable Class ActivatorOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorOptions
End Class

Friend NotInheritable Class ActivatorOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorOptionsRegistryOptions
End Class

Friend NotInheritable Class ActivatorProvider
    Protected Friend Shared ReadOnly lastCaption As ActivatorProvider
    ''' <summary>
    ''' Changes only the connector's line color. The connector is a shared reference object, so
    ''' every tree holding this same connector sees the change, not just one of them.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal connector As DevComponents.AdvTree.NodeConnector, ByVal value As Global.System.Drawing.Color)
        connector.LineColor = value
    End Sub
End Class

Friend NotInheritable Class ActivatorProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorProviderRegistryOptions
End Class

Friend NotInheritable Class ActivatorProviderSelectionSite
    Friend Shared ReadOnly lastCaption As ActivatorProviderSelectionSite
End Class

Friend NotInheritable Class ActivatorQueue
    Protected Friend Shared ReadOnly lastCaption As ActivatorQueue
End Class

Friend NotInheritable Class ActivatorQueueRegistryOptions
    Friend Shared ReadOnly lastCaption As ActivatorQueueRegistryOptions
End Class

''' <summary>
''' The shared field is initialized by the runtime once per AppDomain, before first use. If a
''' Shared Sub New ever sets it, every thread then sees the same reference without locking,
''' since the reference itself can never change afterwards.
''' </summary>
Friend NotInheritable Class ActivatorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorRegistryOptions
End Class

Friend NotInheritable Class ActivatorResolver
    Protected Friend Shared ReadOnly lastCaption As ActivatorResolver
End Class

Friend NotInheritable Class ActivatorResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorResolverRegistryOptions
End Class

Friend NotInheritable Class ActivatorResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorResolverSelectionSite
End Class

Friend NotInheritable Class ActivatorScope
    Protected Friend Shared ReadOnly lastCaption As ActivatorScope
End Class

Friend NotInheritable Class ActivatorScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorScopeRegistryOptions
End Class

Friend NotInheritable Class ActivatorScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorScopeSelectionSite
End Class

Friend NotInheritable Class ActivatorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorSelectionSite
    ''' <summary>
    ''' Returns the SuperTabItem held in the ProjectDictionary's SuperTabItem_Mane member.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Mane
    End Function
End Class

Friend NotInheritable Class ActivatorSerializer
    Protected Friend Shared ReadOnly lastCaption As ActivatorSerializer
End Class

Friend NotInheritable Class ActivatorSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorSerializerRegistryOptions
End Class

Friend NotInheritable Class ActivatorSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorSerializerSelectionSite
End Class

Friend NotInheritable Class ActivatorService
    Protected Friend Shared ReadOnly lastCaption As ActivatorService
End Class

Friend NotInheritable Class ActivatorServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorServiceRegistryOptions
End Class

Friend NotInheritable Class ActivatorServiceSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorServiceSelectionSite
End Class

Friend NotInheritable Class ActivatorSet
    Protected Friend Shared ReadOnly lastCaption As ActivatorSet
End Class

Friend NotInheritable Class ActivatorSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorSetRegistryOptions
End Class

Friend NotInheritable Class ActivatorSettings
    Protected Friend Shared ReadOnly lastCaption As ActivatorSettings
    ''' <summary>
    ''' Links the panel to the given tab item by setting the panel's TabItem property.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal panel As DevComponents.DotNetBar.SuperTabControlPanel, ByVal item As DevComponents.DotNetBar.SuperTabItem)
        panel.TabItem = item
    End Sub
End Class

Friend NotInheritable Class ActivatorSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorSettingsRegistryOptions
End Class

Friend NotInheritable Class ActivatorSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorSettingsSelectionSite
End Class

Friend NotInheritable Class ActivatorSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorSiteRegistryOptions
End Class

Friend NotInheritable Class ActivatorSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorSiteSelectionSite
    ''' <summary>
    ''' Adds one key with its WindowStack array. Dictionary.Add refuses duplicates: adding "A" twice
    ''' raises ArgumentException on the second call and leaves the first entry in place. A Nothing
    ''' key raises ArgumentNullException, but a Nothing array is accepted as a value. The array is
    ''' stored by reference, so later writes to its elements are visible through the dictionary.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal dictionary As Dictionary(Of String, WindowStack()), ByVal key As String, ByVal value As WindowStack())
        dictionary.Add(key, value)
    End Sub
End Class

Friend NotInheritable Class ActivatorStack
    Protected Friend Shared ReadOnly lastCaption As ActivatorStack
End Class

Friend NotInheritable Class ActivatorStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorStackRegistryOptions
End Class

Friend NotInheritable Class ActivatorStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorStackSelectionSite
End Class

''' <summary>
''' The class does not derive from System.IO.Stream and has no Read or Write members. It cannot
''' be handed to a reader, writer or any API that expects a Stream.
''' </summary>
Friend NotInheritable Class ActivatorStream
    Protected Friend Shared ReadOnly lastCaption As ActivatorStream
    ''' <summary>
    ''' Sets Control.Text on any Windows Forms control. Windows Forms stores Nothing as an empty
    ''' string, so reading Text back afterwards gives "" and never Nothing.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As String)
        control.Text = value
    End Sub
End Class

Friend NotInheritable Class ActivatorStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorStreamRegistryOptions
End Class

Friend NotInheritable Class ActivatorStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorStreamSelectionSite
End Class

Friend NotInheritable Class ActivatorTable
    Protected Friend Shared ReadOnly lastCaption As ActivatorTable
End Class

Friend NotInheritable Class ActivatorTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorTableRegistryOptions
End Class

Friend NotInheritable Class ActivatorTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorTokenRegistryOptions
    ''' <summary>
    ''' Returns the ComboBoxEx held in the QueueProvider's ComboBox_Regions member, as a reference
    ''' to that same control.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Regions
    End Function
End Class

Friend NotInheritable Class ActivatorTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorTokenSelectionSite
End Class

Friend NotInheritable Class ActivatorTree
    Protected Friend Shared ReadOnly lastCaption As ActivatorTree
End Class

Friend NotInheritable Class ActivatorTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorTreeRegistryOptions
End Class


Friend NotInheritable Class ActivatorTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActivatorTypeRegistryOptions
    ''' <summary>
    ''' Returns the LabelX held in the QueueProvider's LabelX154 member.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX154
    End Function
End Class

Friend NotInheritable Class ActivatorTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActivatorTypeSelectionSite
End Class

#End Region
