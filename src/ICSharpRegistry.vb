''' <summary>
''' Groups many small sealed classes that each hold one self-typed Shared field. Some of them add
''' one Shared ProcessProject member that forwards a single step to a Windows Forms or DotNetBar
''' object, a List(Of T), or a named control member of an editor form. Every method has the same
''' name, so callers pick a behaviour by class. Each body returns one member, assigns one property,
''' or makes one call, with no checks of its own: a Nothing argument raises NullReferenceException,
''' and range or state rules come from the wrapped type. The only Shared fields that are not
''' ReadOnly are three: an id-to-name Dictionary, a grid's row collection and a PartitionInvoker
''' slot, each Nothing until assigned. Each of those must be assigned before it is read, and methods
''' that touch controls must run on the thread that created them.
''' </summary>
Friend NotInheritable Class DeviceContext
    Protected Friend Shared ReadOnly lastCaption As DeviceContext
    ''' <summary>
    ''' Reads one element by position. Valid indexes run from 0 to Count - 1, so for a list of 3
    ''' items index 2 returns the last one, and index 3 or -1 throws ArgumentOutOfRangeException.
    ''' For a reference type T the caller gets the element itself, so changes to its members are
    ''' seen through the list. For a value type T the caller gets its own copy, and changing that
    ''' copy leaves the list as it was.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class



Friend NotInheritable Class DeviceDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DeviceDesignerSelectionSite
    ''' <summary>
    ''' Returns how many elements the list holds right now, not its Capacity, so a list created with
    ''' capacity 10 and given 2 items reports 2. The number is read once per call, so a loop bound
    ''' taken from it goes stale if the list grows or shrinks inside the loop.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class DeviceEditor
    Protected Friend Shared ReadOnly lastCaption As DeviceEditor
    ''' <summary>
    ''' Sets the smallest size the control may take. If the new minimum exceeds the current Size in
    ''' either dimension, the control grows to meet it: passing 200 by 100 to a control of 150 by
    ''' 120 leaves it 200 by 120. Passing Size.Empty, which is 0 by 0, removes the limit.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Drawing.Size)
        control.MinimumSize = value
    End Sub
End Class

Friend NotInheritable Class DeviceEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceEventArgsRegistryOptions
    ''' <summary>
    ''' Returns the NumericUpDown held in the form's Input_Shop_PlayerPurchases_1 member as it is at
    ''' call time, the same control that sits on the form. Setting Value through the result changes
    ''' what the form shows. A Value outside Minimum to Maximum throws ArgumentOutOfRangeException,
    ''' so with Minimum 0 and Maximum 100, assigning 101 fails.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As Global.System.Windows.Forms.NumericUpDown
        Return form.Input_Shop_PlayerPurchases_1
    End Function
End Class

Friend NotInheritable Class DeviceHelper
    Protected Friend Shared ReadOnly lastCaption As DeviceHelper
    ''' <summary>
    ''' Sets the Name of a DotNetBar item, the value code uses to tell items apart at run time, as
    ''' opposed to the text shown to the user. This method accepts any string, including Nothing or
    ''' a name another item already has, and any rule about those is left to DotNetBar.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal value As String)
        item.Name = value
    End Sub
End Class

Friend NotInheritable Class DeviceHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceHelperRegistryOptions
    ''' <summary>
    ''' Returns the LabelX held in the form's LabelX159 member. The member is read when this runs,
    ''' so if the form later puts a different label there, a reference taken earlier still points at
    ''' the old one. A form of Nothing throws NullReferenceException, and a member not yet filled
    ''' comes back as Nothing.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX159
    End Function
End Class

Friend NotInheritable Class DeviceInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DeviceInfoSelectionSite
    ''' <summary>
    ''' Returns the SuperTabItem in the ProjectDictionary form's SuperTabItem_Stirrups member. The
    ''' result is the object the form holds, so changes made through it apply to that tab rather
    ''' than to a separate one.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Stirrups
    End Function
End Class

Friend NotInheritable Class DeviceInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceInvokerRegistryOptions
    ''' <summary>
    ''' Returns the DotNetBar IntegerInput from QueueProvider's Input_Beats_Regions_2 member. It
    ''' only hands back the control and reads nothing from it, so code that needs the number reads
    ''' the returned control's Value itself.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Regions_2
    End Function
End Class


Friend NotInheritable Class DeviceLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceLoaderRegistryOptions
    ''' <summary>
    ''' Returns the live IntegerInput in Input_Beats_Main_5, so it can then go to
    ''' DialogManager.ProcessProject to set its number. For example, passing this control and 5
    ''' there leaves the input holding 5, as long as 5 is within the range the input allows.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Beats_Main_5
    End Function
End Class

Friend NotInheritable Class DeviceOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceOptions
    ''' <summary>
    ''' Sets a control's Text. Windows Forms stores a Nothing value as an empty string, so reading
    ''' Text right after passing Nothing gives "" rather than Nothing. TextChanged is raised only
    ''' when the new text differs from the old, so passing the current text again raises no event.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As String)
        control.Text = value
    End Sub
End Class

Friend NotInheritable Class DeviceOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceOptionsRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX54 member. LabelX is a Control, so the result can go straight to
    ''' DeviceOptions.ProcessProject or DiskManager.ProcessProject to change the text it shows.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX54
    End Function
End Class






Friend NotInheritable Class DeviceSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceSetRegistryOptions
    ''' <summary>
    ''' Returns the PanelEx in PathEditor's MyButtonPanel member. A panel is a container, so hiding
    ''' it or setting Enabled to False through the result also applies to every control placed
    ''' inside it.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.MyButtonPanel
    End Function
End Class


Friend NotInheritable Class DeviceStream
    Protected Friend Shared ReadOnly lastCaption As DeviceStream
    ''' <summary>
    ''' Sets a control's background colour. Color.Empty makes the control take its parent's
    ''' BackColor instead of keeping its own. A colour with alpha below 255 throws ArgumentException
    ''' unless the control supports transparent back colours, so Color.FromArgb(128, 255, 0, 0)
    ''' fails on a plain control.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Drawing.Color)
        control.BackColor = value
    End Sub
End Class

''' <summary>
''' NotInheritable means no class can derive from these types. As a result, Protected Friend members
''' here have exactly the same reach as plain Friend ones, and changing one to the other changes
''' nothing.
''' </summary>
Friend NotInheritable Class DeviceStreamRegistryOptions
    ''' <summary>
    ''' A Shared ReadOnly field can be set only in its own initializer or in a Shared Sub New of the
    ''' same class. After that, any assignment is a compile error, so code that needs to replace the
    ''' value at run time must drop ReadOnly, as the three writable fields in this file do.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As DeviceStreamRegistryOptions
End Class
Friend NotInheritable Class DeviceStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DeviceStreamSelectionSite
End Class
Friend NotInheritable Class DeviceTable
    Protected Friend Shared ReadOnly lastCaption As DeviceTable
End Class
Friend NotInheritable Class DeviceTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceTableRegistryOptions
End Class
Friend NotInheritable Class DeviceTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DeviceTableSelectionSite
End Class
Friend NotInheritable Class DeviceToken
    ''' <summary>
    ''' Plain Friend here gives the same access as the Protected Friend used on its neighbours,
    ''' because this class cannot be inherited.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As DeviceToken
End Class
Friend NotInheritable Class DeviceTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceTokenRegistryOptions
End Class
Friend NotInheritable Class DeviceTree
    Protected Friend Shared ReadOnly lastCaption As DeviceTree
End Class
Friend NotInheritable Class DeviceTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceTreeRegistryOptions
End Class
Friend NotInheritable Class DeviceTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DeviceTreeSelectionSite
End Class
Friend NotInheritable Class DeviceType
    Protected Friend Shared ReadOnly lastCaption As DeviceType
End Class
Friend NotInheritable Class DeviceTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DeviceTypeRegistryOptions
End Class
Friend NotInheritable Class Dialog
    Protected Friend Shared ReadOnly lastCaption As Dialog
End Class
Friend NotInheritable Class DialogAttribute
    Protected Friend Shared ReadOnly lastCaption As DialogAttribute
End Class
Friend NotInheritable Class DialogAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogAttributeRegistryOptions
End Class
Friend NotInheritable Class DialogCollection
    Protected Friend Shared ReadOnly lastCaption As DialogCollection
End Class
Friend NotInheritable Class DialogCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogCollectionRegistryOptions
End Class
Friend NotInheritable Class DialogContext
    Protected Friend Shared ReadOnly lastCaption As DialogContext
End Class
Friend NotInheritable Class DialogContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogContextRegistryOptions
End Class
Friend NotInheritable Class DialogConverter
    Protected Friend Shared ReadOnly lastCaption As DialogConverter
End Class
Friend NotInheritable Class DialogConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogConverterRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX86 member unchanged. The member is bound when the code compiles,
    ''' not looked up by name at run time, so renaming it on the form makes this line fail to
    ''' compile.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX86
    End Function
End Class
Friend NotInheritable Class DialogConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogConverterSelectionSite
End Class
Friend NotInheritable Class DialogDesigner
    Protected Friend Shared ReadOnly lastCaption As DialogDesigner
End Class
Friend NotInheritable Class DialogDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogDesignerRegistryOptions
End Class
Friend NotInheritable Class DialogDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogDesignerSelectionSite
End Class
Friend NotInheritable Class DialogDictionary
    Protected Friend Shared ReadOnly lastCaption As DialogDictionary
End Class
Friend NotInheritable Class DialogDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogDictionaryRegistryOptions
    ''' <summary>
    ''' Shows or hides a DotNetBar item: False hides it and True shows it. The only work done here
    ''' is the Visible assignment, so the item's position and other settings are left as they were.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal value As Boolean)
        item.Visible = value
    End Sub
End Class
Friend NotInheritable Class DialogEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogEditorRegistryOptions
End Class
Friend NotInheritable Class DialogEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogEditorSelectionSite
End Class
Friend NotInheritable Class DialogEventArgs
    Protected Friend Shared ReadOnly lastCaption As DialogEventArgs
End Class
Friend NotInheritable Class DialogEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogEventArgsRegistryOptions
End Class
Friend NotInheritable Class DialogFactory
    Friend Shared ReadOnly lastCaption As DialogFactory
End Class
Friend NotInheritable Class DialogFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogFactoryRegistryOptions
End Class
Friend NotInheritable Class DialogHelper
    Protected Friend Shared ReadOnly lastCaption As DialogHelper
End Class
Friend NotInheritable Class DialogHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogHelperRegistryOptions
End Class
Friend NotInheritable Class DialogHelperSelectionSite
    Friend Shared ReadOnly lastCaption As DialogHelperSelectionSite
End Class
Friend NotInheritable Class DialogInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogInfoRegistryOptions
End Class
Friend NotInheritable Class DialogInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogInfoSelectionSite
    ''' <summary>
    ''' Returns the SwitchButton in ProjectDictionary's SwitchButton_Sex member. A SwitchButton
    ''' holds a two-state Value, which callers read or set through the returned control; this call
    ''' neither reads nor changes that state.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Sex
    End Function
End Class
Friend NotInheritable Class DialogInvoker
    Protected Friend Shared ReadOnly lastCaption As DialogInvoker
End Class
Friend NotInheritable Class DialogInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogInvokerRegistryOptions
End Class
Friend NotInheritable Class DialogInvokerSelectionSite
    Friend Shared ReadOnly lastCaption As DialogInvokerSelectionSite
End Class
Friend NotInheritable Class DialogLayout
    Protected Friend Shared ReadOnly lastCaption As DialogLayout
    ''' <summary>
    ''' Sets how the grid selects cells. Choosing FullColumnSelect or ColumnHeaderSelect throws
    ''' InvalidOperationException while any column still has SortMode set to Automatic. Set those
    ''' columns to NotSortable or Programmatic before passing either of those two values.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal dataGridView As Global.System.Windows.Forms.DataGridView, ByVal value As Global.System.Windows.Forms.DataGridViewSelectionMode)
        dataGridView.SelectionMode = value
    End Sub
End Class
Friend NotInheritable Class DialogLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogLayoutRegistryOptions
End Class
Friend NotInheritable Class DialogList
    Protected Friend Shared ReadOnly lastCaption As DialogList
End Class
Friend NotInheritable Class DialogListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogListRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX75 member. Several classes here return different LabelX members of
    ''' the same QueueProvider form, from LabelX4 up to LabelX159, and each method is tied to
    ''' exactly one member, so reaching another label takes a different class.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX75
    End Function
End Class
Friend NotInheritable Class DialogListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogListSelectionSite
End Class
Friend NotInheritable Class DialogLoader
    Protected Friend Shared ReadOnly lastCaption As DialogLoader
End Class
Friend NotInheritable Class DialogLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogLoaderRegistryOptions
End Class
Friend NotInheritable Class DialogLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogLoaderSelectionSite
End Class
Friend NotInheritable Class DialogManager
    Protected Friend Shared ReadOnly lastCaption As DialogManager
    ''' <summary>
    ''' Sets the Value of a DotNetBar IntegerInput. The argument is a plain Integer, so a Long or
    ''' Decimal has to be narrowed first. With VB's default overflow checks, CInt of 3000000000
    ''' throws OverflowException before this method runs, and CInt(2.5) rounds to even, giving 2.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal input As DevComponents.Editors.IntegerInput, ByVal value As Integer)
        input.Value = value
    End Sub
End Class
Friend NotInheritable Class DialogManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogManagerRegistryOptions
End Class
Friend NotInheritable Class DialogManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogManagerSelectionSite
End Class
Friend NotInheritable Class DialogOptions
    Protected Friend Shared ReadOnly lastCaption As DialogOptions
    ''' <summary>
    ''' Turns the form's title-bar control box on or off. False removes the system menu and the
    ''' minimise, maximise and close buttons together, so the user cannot close the form from the
    ''' title bar. Code that calls Close still closes it.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As Global.System.Windows.Forms.Form, ByVal value As Boolean)
        form.ControlBox = value
    End Sub
End Class
Friend NotInheritable Class DialogOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogOptionsRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX38 member. The result is the label object itself, so a caller can
    ''' keep it and change it later. While a reference is held, the label stays reachable even after
    ''' its form closes.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX38
    End Function
End Class
Friend NotInheritable Class DialogOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogOptionsSelectionSite
End Class
Friend NotInheritable Class DialogProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogProviderRegistryOptions
    ''' <summary>
    ''' Assigns the given SuperTooltip to a DriveStream form's SuperTooltip member. It makes only
    ''' this assignment, so setting up the tooltip and its entries is left to the caller.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As DriveStream, ByVal value As DevComponents.DotNetBar.SuperTooltip)
        form.SuperTooltip = value
    End Sub
End Class
Friend NotInheritable Class DialogProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogProviderSelectionSite
End Class
Friend NotInheritable Class DialogQueue
    Protected Friend Shared ReadOnly lastCaption As DialogQueue
    ''' <summary>
    ''' Turns the AdvTree's CellEdit switch on or off. The only work done here is that one
    ''' assignment on the tree; individual nodes and columns are not touched.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal value As Boolean)
        tree.CellEdit = value
    End Sub
End Class
Friend NotInheritable Class DialogQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogQueueRegistryOptions
End Class
Friend NotInheritable Class DialogQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogQueueSelectionSite
End Class
Friend NotInheritable Class DialogRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogRegistryOptions
End Class
Friend NotInheritable Class DialogResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogResolverRegistryOptions
    ''' <summary>
    ''' Replaces the element at an index and never inserts. Valid indexes run from 0 to Count - 1,
    ''' so on a list of 3 items index 3 throws ArgumentOutOfRangeException instead of appending;
    ''' appending needs Add. Count is the same after the call as before.
    ''' </summary>
    Friend Shared Sub ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer, ByVal value As T)
        list(index) = value
    End Sub
End Class
Friend NotInheritable Class DialogResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogResolverSelectionSite
End Class
Friend NotInheritable Class DialogScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogScopeRegistryOptions
End Class
Friend NotInheritable Class DialogScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogScopeSelectionSite
End Class
Friend NotInheritable Class DialogSerializer
    Friend Shared ReadOnly lastCaption As DialogSerializer
End Class
Friend NotInheritable Class DialogSerializerRegistryOptions
    Friend Shared ReadOnly lastCaption As DialogSerializerRegistryOptions
End Class
Friend NotInheritable Class DialogService
    Protected Friend Shared ReadOnly lastCaption As DialogService
End Class
Friend NotInheritable Class DialogServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogServiceRegistryOptions
End Class
Friend NotInheritable Class DialogSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogSetRegistryOptions
End Class
Friend NotInheritable Class DialogSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogSetSelectionSite
End Class
Friend NotInheritable Class DialogSettings
    Protected Friend Shared ReadOnly lastCaption As DialogSettings
    ''' <summary>
    ''' Returns the PanelEx in VectorService's LoadingPanel member. Showing, hiding or bringing it
    ''' to front through the result acts on the form's own panel, not on a separate one.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As VectorService) As DevComponents.DotNetBar.PanelEx
        Return form.LoadingPanel
    End Function
End Class
Friend NotInheritable Class DialogSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogSettingsRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX37 member and does nothing else. Calling it any number of times has
    ''' no effect on the form.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX37
    End Function
End Class
Friend NotInheritable Class DialogSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogSettingsSelectionSite
End Class
Friend NotInheritable Class DialogSite
    Protected Friend Shared ReadOnly lastCaption As DialogSite
    ''' <summary>
    ''' Sets the image shown on a DotNetBar ButtonX. The same Image object can be handed to several
    ''' buttons. Disposing it while any of them still uses it leaves those buttons with an Image
    ''' whose GDI+ data is gone, which can make their painting fail.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal button As DevComponents.DotNetBar.ButtonX, ByVal value As Global.System.Drawing.Image)
        button.Image = value
    End Sub
End Class
Friend NotInheritable Class DialogSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogSiteRegistryOptions
End Class
Friend NotInheritable Class DialogStack
    Protected Friend Shared ReadOnly lastCaption As DialogStack
    ''' <summary>
    ''' Sets the visual style of a DotNetBar ButtonX. The parameter is typed as the eDotNetBarStyle
    ''' enumeration, so under Option Strict an Integer read from settings has to be turned into that
    ''' enum with CType before it can be passed.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal button As DevComponents.DotNetBar.ButtonX, ByVal value As DevComponents.DotNetBar.eDotNetBarStyle)
        button.Style = value
    End Sub
End Class
Friend NotInheritable Class DialogStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogStackRegistryOptions
End Class
Friend NotInheritable Class DialogStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogStackSelectionSite
End Class
Friend NotInheritable Class DialogStream
    Protected Friend Shared ReadOnly lastCaption As DialogStream
End Class
Friend NotInheritable Class DialogStreamRegistryOptions
    Friend Shared ReadOnly lastCaption As DialogStreamRegistryOptions
End Class
Friend NotInheritable Class DialogTable
    Protected Friend Shared ReadOnly lastCaption As DialogTable
    ''' <summary>
    ''' Allows or forbids resizing the AdvTree's columns through its AllowUserToResizeColumns
    ''' switch. Nothing else on the tree is changed by this call.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal value As Boolean)
        tree.AllowUserToResizeColumns = value
    End Sub
End Class
Friend NotInheritable Class DialogTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogTableRegistryOptions
End Class
Friend NotInheritable Class DialogTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogTableSelectionSite
End Class
Friend NotInheritable Class DialogTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogTokenRegistryOptions
End Class
Friend NotInheritable Class DialogTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogTokenSelectionSite
End Class
Friend NotInheritable Class DialogTree
    Protected Friend Shared ReadOnly lastCaption As DialogTree
End Class
Friend NotInheritable Class DialogTreeRegistryOptions
    Friend Shared ReadOnly lastCaption As DialogTreeRegistryOptions
End Class
Friend NotInheritable Class DialogTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DialogTypeRegistryOptions
End Class
Friend NotInheritable Class DialogTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DialogTypeSelectionSite
    ''' <summary>
    ''' Returns the tab item in ProjectDictionary's SuperTabItem_Bedroll member. Together with the
    ''' accessors for SuperTabItem_Stirrups and SuperTabItem_Tale, it gives outside code a handle on
    ''' each of those three tabs of that form.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Bedroll
    End Function
End Class
Friend NotInheritable Class Directory
    Protected Friend Shared ReadOnly lastCaption As Directory
End Class
Friend NotInheritable Class DirectoryAttribute
    Protected Friend Shared ReadOnly lastCaption As DirectoryAttribute
End Class
Friend NotInheritable Class DirectoryAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryAttributeRegistryOptions
End Class
Friend NotInheritable Class DirectoryCollection
    Protected Friend Shared ReadOnly lastCaption As DirectoryCollection
End Class
Friend NotInheritable Class DirectoryCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryCollectionRegistryOptions
End Class
Friend NotInheritable Class DirectoryContext
    Protected Friend Shared ReadOnly lastCaption As DirectoryContext
End Class
Friend NotInheritable Class DirectoryContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryContextRegistryOptions
    ''' <summary>
    ''' Stores any object in a DotNetBar ComboItem's Tag, which keeps the value an entry stands for
    ''' apart from the text it shows. Reading it back needs a conversion, for example CInt(item.Tag)
    ''' for a stored Integer. A conversion to an unsuitable type throws InvalidCastException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.Editors.ComboItem, ByVal value As Object)
        item.Tag = value
    End Sub
End Class
Friend NotInheritable Class DirectoryConverter
    Friend Shared ReadOnly lastCaption As DirectoryConverter
    ''' <summary>
    ''' Converts an Object to Boolean by Visual Basic's rules, as CBool does. Nothing gives False. A
    ''' number gives False only when it is zero, so 0 gives False while -1 and 2 both give True. The
    ''' strings "True" and "False" are read regardless of case, and a numeric string such as "0" is
    ''' read as its number. Any other string, such as "yes", throws InvalidCastException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Object) As Boolean
        Return Global.Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(value)
    End Function
End Class
Friend NotInheritable Class DirectoryConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryConverterRegistryOptions
End Class

Friend NotInheritable Class DirectoryDesigner
    Protected Friend Shared ReadOnly lastCaption As DirectoryDesigner
End Class
Friend NotInheritable Class DirectoryDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryDesignerRegistryOptions
End Class
Friend NotInheritable Class DirectoryDictionary
    Friend Shared ReadOnly lastCaption As DirectoryDictionary
    ''' <summary>
    ''' Creates a new DotNetBar ElementStyle on every call, so two callers never share one object,
    ''' and changing the style one caller got leaves all the others as they were. Each new style
    ''' starts from the library's default settings.
    ''' </summary>
    Friend Shared Function ProcessProject() As DevComponents.DotNetBar.ElementStyle
        Return New DevComponents.DotNetBar.ElementStyle()
    End Function
End Class
Friend NotInheritable Class DirectoryDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryDictionaryRegistryOptions
End Class
Friend NotInheritable Class DirectoryDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryDictionarySelectionSite
End Class
Friend NotInheritable Class DirectoryEditor
    Protected Friend Shared ReadOnly lastCaption As DirectoryEditor
End Class
Friend NotInheritable Class DirectoryEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryEditorRegistryOptions
End Class
Friend NotInheritable Class DirectoryEventArgs
    Protected Friend Shared ReadOnly lastCaption As DirectoryEventArgs
End Class
Friend NotInheritable Class DirectoryEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryEventArgsRegistryOptions
End Class
Friend NotInheritable Class DirectoryFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryFactoryRegistryOptions
End Class
Friend NotInheritable Class DirectoryFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryFactorySelectionSite
End Class
Friend NotInheritable Class DirectoryHelper
    Protected Friend Shared ReadOnly lastCaption As DirectoryHelper
End Class
Friend NotInheritable Class DirectoryHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryHelperRegistryOptions
End Class
Friend NotInheritable Class DirectoryHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryHelperSelectionSite
End Class
Friend NotInheritable Class DirectoryInfo
    Protected Friend Shared ReadOnly lastCaption As DirectoryInfo
End Class
Friend NotInheritable Class DirectoryInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryInfoRegistryOptions
End Class
Friend NotInheritable Class DirectoryInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryInvokerRegistryOptions
End Class
Friend NotInheritable Class DirectoryInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryInvokerSelectionSite
End Class
Friend NotInheritable Class DirectoryLayout
    Friend Shared ReadOnly lastCaption As DirectoryLayout
End Class
Friend NotInheritable Class DirectoryLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryLayoutRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX94 member, reading it again on each call rather than keeping a copy
    ''' here.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX94
    End Function
End Class
Friend NotInheritable Class DirectoryLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryLayoutSelectionSite
End Class
Friend NotInheritable Class DirectoryList
    Protected Friend Shared ReadOnly lastCaption As DirectoryList
End Class
Friend NotInheritable Class DirectoryListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryListRegistryOptions
End Class
Friend NotInheritable Class DirectoryLoader
    Protected Friend Shared ReadOnly lastCaption As DirectoryLoader
End Class
Friend NotInheritable Class DirectoryLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryLoaderRegistryOptions
    ''' <summary>
    ''' Assigns a DataGridViewTextBoxColumn to PathEditor's Column4 member. This method makes that
    ''' one assignment and nothing more, so adding the column to a grid's Columns is a separate
    ''' step.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As Global.System.Windows.Forms.DataGridViewTextBoxColumn)
        form.Column4 = value
    End Sub
End Class
Friend NotInheritable Class DirectoryManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryManagerRegistryOptions
End Class
Friend NotInheritable Class DirectoryManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryManagerSelectionSite
End Class
Friend NotInheritable Class DirectoryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryOptions
End Class
Friend NotInheritable Class DirectoryOptionsRegistryOptions
    Friend Shared ReadOnly lastCaption As DirectoryOptionsRegistryOptions
End Class
Friend NotInheritable Class DirectoryProvider
    Protected Friend Shared ReadOnly lastCaption As DirectoryProvider
End Class
Friend NotInheritable Class DirectoryProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryProviderRegistryOptions
End Class
''' <summary>
''' Shared lookup table from numeric ids to display names, kept at class level so all parts of the
''' editor read the same table.
''' </summary>
Friend NotInheritable Class DirectoryProviderSelectionSite
    ''' <summary>
    ''' Not ReadOnly, so the whole table can be swapped by assigning a new Dictionary, and every
    ''' form then sees the new one. There is no initializer here, so until something assigns it the
    ''' field is Nothing and any lookup throws NullReferenceException. Reading a missing id through
    ''' the indexer throws KeyNotFoundException, while TryGetValue returns False and leaves the name
    ''' as Nothing. Adding an id that already exists with Add throws ArgumentException, but
    ''' assigning through the indexer silently overwrites the old name. Keys are UInteger, so an id
    ''' held as a signed Integer has to be converted first. With the default VB overflow checks,
    ''' CUInt(-1) throws OverflowException instead of wrapping to 4294967295. Dictionary is not safe
    ''' for a writer running alongside other readers or writers, so fill or replace it before other
    ''' threads read it.
    ''' </summary>
    Friend Shared lastCaption As Dictionary(Of UInteger, String)
End Class
Friend NotInheritable Class DirectoryQueue
    Protected Friend Shared ReadOnly lastCaption As DirectoryQueue
End Class
Friend NotInheritable Class DirectoryQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryQueueRegistryOptions
End Class
Friend NotInheritable Class DirectoryQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryQueueSelectionSite
End Class
Friend NotInheritable Class DirectoryRegistryOptions
    Friend Shared ReadOnly lastCaption As DirectoryRegistryOptions
End Class
Friend NotInheritable Class DirectoryResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryResolverRegistryOptions
    ''' <summary>
    ''' Returns the element count of a List(Of T), the same as
    ''' DeviceDesignerSelectionSite.ProcessProject, so either can be used. An empty list gives 0,
    ''' which makes the highest valid index, Count - 1, equal to -1, so a For loop from 0 to Count -
    ''' 1 runs no times.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class DirectoryResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryResolverSelectionSite
End Class
Friend NotInheritable Class DirectoryScope
    Protected Friend Shared ReadOnly lastCaption As DirectoryScope
End Class
Friend NotInheritable Class DirectoryScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryScopeRegistryOptions
End Class
Friend NotInheritable Class DirectorySerializer
    Protected Friend Shared ReadOnly lastCaption As DirectorySerializer
End Class
Friend NotInheritable Class DirectorySerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectorySerializerRegistryOptions
End Class
Friend NotInheritable Class DirectoryService
    Protected Friend Shared ReadOnly lastCaption As DirectoryService
End Class
Friend NotInheritable Class DirectoryServiceRegistryOptions
    Friend Shared ReadOnly lastCaption As DirectoryServiceRegistryOptions
End Class
Friend NotInheritable Class DirectorySet
    Protected Friend Shared ReadOnly lastCaption As DirectorySet
End Class
Friend NotInheritable Class DirectorySetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectorySetRegistryOptions
End Class
Friend NotInheritable Class DirectorySetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectorySetSelectionSite
End Class
Friend NotInheritable Class DirectorySettings
    Friend Shared ReadOnly lastCaption As DirectorySettings
End Class
Friend NotInheritable Class DirectorySettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectorySettingsRegistryOptions
End Class
Friend NotInheritable Class DirectorySettingsSelectionSite
    Friend Shared ReadOnly lastCaption As DirectorySettingsSelectionSite
End Class
Friend NotInheritable Class DirectorySite
    Protected Friend Shared ReadOnly lastCaption As DirectorySite
End Class
Friend NotInheritable Class DirectorySiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectorySiteRegistryOptions
End Class
Friend NotInheritable Class DirectorySiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectorySiteSelectionSite
End Class
Friend NotInheritable Class DirectoryStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryStackRegistryOptions
End Class
Friend NotInheritable Class DirectoryStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryStackSelectionSite
    ''' <summary>
    ''' Returns the PictureBox in ProjectDictionary's PictureBox_COURAGE member. Assigning a new
    ''' Image through the result changes what the form shows. PictureBox does not dispose the Image
    ''' it replaces, so the caller decides when to release the old one.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As Global.System.Windows.Forms.PictureBox
        Return form.PictureBox_COURAGE
    End Function
End Class
Friend NotInheritable Class DirectoryStream
    Protected Friend Shared ReadOnly lastCaption As DirectoryStream
End Class
Friend NotInheritable Class DirectoryStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryStreamRegistryOptions
End Class
''' <summary>
''' Shared handle to grid rows, so code outside the form that owns the grid can read and change
''' them.
''' </summary>
Friend NotInheritable Class DirectoryStreamSelectionSite
    ''' <summary>
    ''' This holds a reference to the rows of one DataGridView, not a copy. Rows added or removed
    ''' through it show up in that grid at once, and edits made in the grid show up here. It stays
    ''' Nothing until assigned. While it is set, the owning grid stays reachable even after its form
    ''' closes. Touch it only from the thread that created the grid, as Windows Forms controls
    ''' require. If the grid has a DataSource, calling Add or Remove on this collection throws
    ''' InvalidOperationException. When AllowUserToAddRows is True, Count includes the blank new-row
    ''' placeholder, so a grid with three data rows reports 4.
    ''' </summary>
    Friend Shared lastCaption As DataGridViewRowCollection
End Class
Friend NotInheritable Class DirectoryTable
    Protected Friend Shared ReadOnly lastCaption As DirectoryTable
End Class
Friend NotInheritable Class DirectoryTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryTableRegistryOptions
End Class
Friend NotInheritable Class DirectoryToken
    Protected Friend Shared ReadOnly lastCaption As DirectoryToken
End Class
Friend NotInheritable Class DirectoryTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryTokenRegistryOptions
End Class
Friend NotInheritable Class DirectoryTree
    Protected Friend Shared ReadOnly lastCaption As DirectoryTree
End Class
Friend NotInheritable Class DirectoryTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryTreeRegistryOptions
End Class
Friend NotInheritable Class DirectoryTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryTreeSelectionSite
End Class
Friend NotInheritable Class DirectoryType
    Protected Friend Shared ReadOnly lastCaption As DirectoryType
    ''' <summary>
    ''' Assigns a SuperTabItem to a FunctionStream form's SuperTabItem_Events member. That
    ''' assignment is the whole call, so placing the tab in a tab strip is a separate step.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabItem)
        form.SuperTabItem_Events = value
    End Sub
End Class
Friend NotInheritable Class DirectoryTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DirectoryTypeRegistryOptions
    ''' <summary>
    ''' Returns an image's height in pixels, not in physical units, so a 640 by 480 bitmap gives 480
    ''' whatever its resolution. Reading Height from an Image that has already been disposed throws
    ''' ArgumentException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal image As Global.System.Drawing.Image) As Integer
        Return image.Height
    End Function
End Class
Friend NotInheritable Class DirectoryTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DirectoryTypeSelectionSite
End Class
Friend NotInheritable Class Disk
    Protected Friend Shared ReadOnly lastCaption As Disk
End Class
Friend NotInheritable Class DiskAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskAttributeRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX144 member. Like the other QueueProvider accessors, it returns
    ''' Nothing if that member has not been assigned yet.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX144
    End Function
End Class
Friend NotInheritable Class DiskAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskAttributeSelectionSite
End Class
Friend NotInheritable Class DiskCollection
    Protected Friend Shared ReadOnly lastCaption As DiskCollection
End Class
Friend NotInheritable Class DiskCollectionRegistryOptions
    Friend Shared ReadOnly lastCaption As DiskCollectionRegistryOptions
End Class
Friend NotInheritable Class DiskContext
    Protected Friend Shared ReadOnly lastCaption As DiskContext
End Class
Friend NotInheritable Class DiskContextRegistryOptions
    Friend Shared ReadOnly lastCaption As DiskContextRegistryOptions
End Class
Friend NotInheritable Class DiskConverter
    Protected Friend Shared ReadOnly lastCaption As DiskConverter
    ''' <summary>
    ''' Returns the enumerator's current element as Object without moving it forward. Current is
    ''' only meaningful after MoveNext has returned True. Before the first MoveNext, or after
    ''' MoveNext returns False, many enumerators throw InvalidOperationException. A value-type
    ''' element comes back boxed, so getting it back needs a conversion such as CInt.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal enumerator As Global.System.Collections.IEnumerator) As Object
        Return enumerator.Current
    End Function
End Class
Friend NotInheritable Class DiskConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskConverterRegistryOptions
End Class
Friend NotInheritable Class DiskConverterSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskConverterSelectionSite
End Class
Friend NotInheritable Class DiskDesigner
    Protected Friend Shared ReadOnly lastCaption As DiskDesigner
End Class
Friend NotInheritable Class DiskDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskDesignerRegistryOptions
    ''' <summary>
    ''' Passes a file name and its bytes to the MultipartForm's UploadFile and returns the String it
    ''' gives back. There is no Try here, so any exception UploadFile raises reaches the caller
    ''' unchanged. What that String holds, and whether an empty data array is accepted, are decided
    ''' by UploadFile.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As MultipartForm, ByVal fileName As String, ByVal data As Byte()) As String
        Return form.UploadFile(fileName, data)
    End Function
End Class
Friend NotInheritable Class DiskDictionary
    Protected Friend Shared ReadOnly lastCaption As DiskDictionary
End Class
Friend NotInheritable Class DiskDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskDictionaryRegistryOptions
End Class
Friend NotInheritable Class DiskEditor
    Protected Friend Shared ReadOnly lastCaption As DiskEditor
    ''' <summary>
    ''' Shows or hides the grid's row header column, the strip to the left of the first cell. Hiding
    ''' it also removes the header a user would click to select a whole row, so row selection then
    ''' depends on SelectionMode and clicks on cells.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal dataGridView As Global.System.Windows.Forms.DataGridView, ByVal value As Boolean)
        dataGridView.RowHeadersVisible = value
    End Sub
End Class
Friend NotInheritable Class DiskEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskEditorRegistryOptions
End Class
Friend NotInheritable Class DiskEventArgs
    Friend Shared ReadOnly lastCaption As DiskEventArgs
End Class
Friend NotInheritable Class DiskEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskEventArgsRegistryOptions
End Class
Friend NotInheritable Class DiskFactory
    Protected Friend Shared ReadOnly lastCaption As DiskFactory
End Class
Friend NotInheritable Class DiskFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskFactoryRegistryOptions
End Class
Friend NotInheritable Class DiskHelper
    Protected Friend Shared ReadOnly lastCaption As DiskHelper
End Class
Friend NotInheritable Class DiskHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskHelperRegistryOptions
End Class
Friend NotInheritable Class DiskHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskHelperSelectionSite
End Class
Friend NotInheritable Class DiskInfo
    Friend Shared ReadOnly lastCaption As DiskInfo
End Class
Friend NotInheritable Class DiskInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskInfoRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX77
    End Function
End Class
Friend NotInheritable Class DiskInfoSelectionSite
    Friend Shared ReadOnly lastCaption As DiskInfoSelectionSite
End Class
Friend NotInheritable Class DiskInvoker
    Protected Friend Shared ReadOnly lastCaption As DiskInvoker
End Class
Friend NotInheritable Class DiskInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskInvokerRegistryOptions
End Class
Friend NotInheritable Class DiskLayout
    Protected Friend Shared ReadOnly lastCaption As DiskLayout
End Class
Friend NotInheritable Class DiskLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskLayoutRegistryOptions
End Class
Friend NotInheritable Class DiskLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskLayoutSelectionSite
End Class
Friend NotInheritable Class DiskList
    Protected Friend Shared ReadOnly lastCaption As DiskList
End Class
Friend NotInheritable Class DiskListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskListRegistryOptions
End Class
Friend NotInheritable Class DiskLoader
    Protected Friend Shared ReadOnly lastCaption As DiskLoader
End Class
Friend NotInheritable Class DiskLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskLoaderRegistryOptions
End Class
Friend NotInheritable Class DiskManager
    Protected Friend Shared ReadOnly lastCaption As DiskManager
    ''' <summary>
    ''' Sets a control's Text exactly as DeviceOptions.ProcessProject does, so the two can be used
    ''' in place of each other. On a Form the Text is the title-bar caption; on a label or button it
    ''' is the text shown.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As String)
        control.Text = value
    End Sub
End Class
Friend NotInheritable Class DiskManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskManagerRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX47 member. The result can be passed to any method here that takes a
    ''' Control, such as the BackColor or Text setters.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX47
    End Function
End Class
Friend NotInheritable Class DiskManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskManagerSelectionSite
End Class
Friend NotInheritable Class DiskOptions
    Protected Friend Shared ReadOnly lastCaption As DiskOptions
End Class
Friend NotInheritable Class DiskOptionsRegistryOptions
    Friend Shared ReadOnly lastCaption As DiskOptionsRegistryOptions
End Class
Friend NotInheritable Class DiskProvider
    Protected Friend Shared ReadOnly lastCaption As DiskProvider
End Class
Friend NotInheritable Class DiskProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskProviderRegistryOptions
End Class
Friend NotInheritable Class DiskQueue
    Protected Friend Shared ReadOnly lastCaption As DiskQueue
End Class
Friend NotInheritable Class DiskQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskQueueRegistryOptions
End Class
Friend NotInheritable Class DiskQueueSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskQueueSelectionSite
End Class
Friend NotInheritable Class DiskRegistryOptions
    Friend Shared ReadOnly lastCaption As DiskRegistryOptions
End Class
Friend NotInheritable Class DiskResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskResolverRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX154 member. A form of Nothing throws NullReferenceException on the
    ''' member read.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX154
    End Function
End Class
Friend NotInheritable Class DiskResolverSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskResolverSelectionSite
End Class
Friend NotInheritable Class DiskScope
    Protected Friend Shared ReadOnly lastCaption As DiskScope
End Class
Friend NotInheritable Class DiskScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskScopeRegistryOptions
End Class
Friend NotInheritable Class DiskSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskSerializerRegistryOptions
End Class
Friend NotInheritable Class DiskSerializerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskSerializerSelectionSite
    ''' <summary>
    ''' Returns the tab item in ProjectDictionary's SuperTabItem_Tale member, the form's own object,
    ''' so changes made through the result show on that tab.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Tale
    End Function
End Class
Friend NotInheritable Class DiskService
    Protected Friend Shared ReadOnly lastCaption As DiskService
End Class
Friend NotInheritable Class DiskServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskServiceRegistryOptions
End Class
Friend NotInheritable Class DiskSet
    Friend Shared ReadOnly lastCaption As DiskSet
End Class
Friend NotInheritable Class DiskSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskSetRegistryOptions
End Class
Friend NotInheritable Class DiskSetSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskSetSelectionSite
End Class
Friend NotInheritable Class DiskSettings
    Protected Friend Shared ReadOnly lastCaption As DiskSettings
    ''' <summary>
    ''' Removes every element from the list. Count becomes 0 but Capacity stays as it was, so a list
    ''' that held 1000 items keeps room for 1000 without reallocating. The same list object is
    ''' emptied, not replaced, so every other reference to it also sees it empty.
    ''' </summary>
    Friend Shared Sub ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T))
        list.Clear()
    End Sub
End Class
Friend NotInheritable Class DiskSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskSettingsRegistryOptions
End Class
Friend NotInheritable Class DiskSettingsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskSettingsSelectionSite
End Class
Friend NotInheritable Class DiskSite
    Protected Friend Shared ReadOnly lastCaption As DiskSite
End Class
Friend NotInheritable Class DiskSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskSiteRegistryOptions
End Class
Friend NotInheritable Class DiskStack
    Protected Friend Shared ReadOnly lastCaption As DiskStack
End Class
Friend NotInheritable Class DiskStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskStackRegistryOptions
End Class
Friend NotInheritable Class DiskStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskStreamRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX137
    End Function
End Class
Friend NotInheritable Class DiskStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskStreamSelectionSite
End Class
Friend NotInheritable Class DiskTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskTableRegistryOptions
End Class
Friend NotInheritable Class DiskTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskTableSelectionSite
End Class
Friend NotInheritable Class DiskToken
    Protected Friend Shared ReadOnly lastCaption As DiskToken
End Class
Friend NotInheritable Class DiskTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskTokenRegistryOptions
End Class
Friend NotInheritable Class DiskTree
    Protected Friend Shared ReadOnly lastCaption As DiskTree
End Class
Friend NotInheritable Class DiskTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskTreeRegistryOptions
End Class
Friend NotInheritable Class DiskType
    Friend Shared ReadOnly lastCaption As DiskType
    ''' <summary>
    ''' Returns SystemColors.Control, the colour Windows uses for the face of standard controls. As
    ''' a system colour it follows the user's Windows colour scheme, so a control given this value
    ''' picks up the new shade when the scheme changes. Passing it to DeviceStream.ProcessProject
    ''' gives a control that colour as its background.
    ''' </summary>
    Friend Shared Function ProcessProject() As Global.System.Drawing.Color
        Return Global.System.Drawing.SystemColors.Control
    End Function
End Class
Friend NotInheritable Class DiskTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DiskTypeRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX4 member, the lowest-numbered of the QueueProvider labels reached
    ''' by this group of accessors.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX4
    End Function
End Class
Friend NotInheritable Class DiskTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DiskTypeSelectionSite
End Class
Friend NotInheritable Class DockingPane
    Protected Friend Shared ReadOnly lastCaption As DockingPane
End Class
Friend NotInheritable Class DockingPaneAttribute
    Protected Friend Shared ReadOnly lastCaption As DockingPaneAttribute
End Class
Friend NotInheritable Class DockingPaneAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneAttributeRegistryOptions
End Class
Friend NotInheritable Class DockingPaneAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneAttributeSelectionSite
End Class
Friend NotInheritable Class DockingPaneCollection
    Protected Friend Shared ReadOnly lastCaption As DockingPaneCollection
End Class
Friend NotInheritable Class DockingPaneCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneCollectionRegistryOptions
End Class
Friend NotInheritable Class DockingPaneContext
    Protected Friend Shared ReadOnly lastCaption As DockingPaneContext
End Class
Friend NotInheritable Class DockingPaneContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneContextRegistryOptions
End Class
''' <summary>
''' Shared slot through which other parts of the editor reach a single PartitionInvoker value.
''' </summary>
Friend NotInheritable Class DockingPaneContextSelectionSite
    ''' <summary>
    ''' Writable and Shared, so one value serves the whole application and the last assignment wins
    ''' for every reader. There is no initializer, so reads before the first assignment get the
    ''' type's default value, which is Nothing if it is a class.
    ''' </summary>
    Friend Shared lastCaption As PartitionInvoker
End Class
Friend NotInheritable Class DockingPaneConverter
    Protected Friend Shared ReadOnly lastCaption As DockingPaneConverter
End Class
Friend NotInheritable Class DockingPaneConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneConverterRegistryOptions
End Class
Friend NotInheritable Class DockingPaneDesigner
    Protected Friend Shared ReadOnly lastCaption As DockingPaneDesigner
End Class
Friend NotInheritable Class DockingPaneDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneDesignerRegistryOptions
End Class
Friend NotInheritable Class DockingPaneDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneDesignerSelectionSite
End Class
Friend NotInheritable Class DockingPaneDictionary
    Protected Friend Shared ReadOnly lastCaption As DockingPaneDictionary
End Class
Friend NotInheritable Class DockingPaneDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneDictionaryRegistryOptions
    ''' <summary>
    ''' Returns the form's LabelX122 member as it is at the time of the call.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX122
    End Function
End Class
Friend NotInheritable Class DockingPaneDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneDictionarySelectionSite
End Class
Friend NotInheritable Class DockingPaneEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneEditorRegistryOptions
End Class
Friend NotInheritable Class DockingPaneEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneEditorSelectionSite
End Class
Friend NotInheritable Class DockingPaneEventArgs
    Protected Friend Shared ReadOnly lastCaption As DockingPaneEventArgs
    ''' <summary>
    ''' Replaces the default style for all column header cells of the grid. While
    ''' EnableHeadersVisualStyles is True, the visual style theme overrides this style's BackColor
    ''' and ForeColor, so set it to False when those colours must show. A header cell's own Style
    ''' still takes priority over this default.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal dataGridView As Global.System.Windows.Forms.DataGridView, ByVal value As Global.System.Windows.Forms.DataGridViewCellStyle)
        dataGridView.ColumnHeadersDefaultCellStyle = value
    End Sub
End Class
Friend NotInheritable Class DockingPaneEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneEventArgsRegistryOptions
End Class
Friend NotInheritable Class DockingPaneFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DockingPaneFactoryRegistryOptions
End Class
Friend NotInheritable Class DockingPaneFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As DockingPaneFactorySelectionSite
End Class
