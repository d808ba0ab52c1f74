''' <summary>
''' Holds a second set of sealed helper classes, most of which declare a Shared ReadOnly field of
''' their own type with no initializer, so it is Nothing. DomainContextSelectionSite and
''' DomainSettingsSelectionSite instead hold writable fields: a jagged byte array and a
''' PcitureStream. The Shared ProcessProject methods each wrap a single framework call or member
''' access, such as fetching a control field from a ProjectDictionary or QueueProvider form, testing
''' substring containment, counting a generic list, tagging a control, building a Font or an empty
''' grid column, ending component initialization, or setting DotNetBar sizing and color-scheme
''' properties. Those two writable fields are the only mutable state here. The methods may be called
''' in any order, except that EndInit belongs after a matching BeginInit on the same component.
''' </summary>
Friend NotInheritable Class Domain
    Protected Friend Shared ReadOnly lastCaption As Domain
End Class

Friend NotInheritable Class DomainAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainAttributeRegistryOptions
End Class

Friend NotInheritable Class DomainAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainAttributeSelectionSite
    ''' <summary>
    ''' Returns the SuperTabStrip_TackAndServices field of a ProjectDictionary form. Callers receive
    ''' the strip object itself, so changes made through the result apply to that form's strip.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SuperTabStrip
        Return form.SuperTabStrip_TackAndServices
    End Function
End Class

Friend NotInheritable Class DomainCollection
    Protected Friend Shared ReadOnly lastCaption As DomainCollection
End Class

Friend NotInheritable Class DomainCollectionRegistryOptions
    Friend Shared ReadOnly lastCaption As DomainCollectionRegistryOptions
End Class

Friend NotInheritable Class DomainContext
    Protected Friend Shared ReadOnly lastCaption As DomainContext
End Class

Friend NotInheritable Class DomainContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainContextRegistryOptions
End Class

Friend NotInheritable Class DomainContextSelectionSite
    ''' <summary>
    ''' Writable Shared jagged array in which each element is its own Byte() that may differ in
    ''' length or be Nothing. Nothing in this class fills it, so it starts as Nothing, and readers
    ''' depend on some other code assigning it first.
    ''' </summary>
    Friend Shared lastCaption As Byte()()
End Class

Friend NotInheritable Class DomainConverter
    Protected Friend Shared ReadOnly lastCaption As DomainConverter
End Class

Friend NotInheritable Class DomainConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainConverterRegistryOptions
End Class

Friend NotInheritable Class DomainDesigner
    Protected Friend Shared ReadOnly lastCaption As DomainDesigner
End Class

Friend NotInheritable Class DomainDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainDesignerRegistryOptions
End Class

Friend NotInheritable Class DomainDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainDesignerSelectionSite
End Class

Friend NotInheritable Class DomainDictionary
    Protected Friend Shared ReadOnly lastCaption As DomainDictionary
End Class

Friend NotInheritable Class DomainDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainDictionaryRegistryOptions
End Class

Friend NotInheritable Class DomainEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainEditorRegistryOptions
End Class

Friend NotInheritable Class DomainEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainEditorSelectionSite
End Class

Friend NotInheritable Class DomainEventArgs
    Protected Friend Shared ReadOnly lastCaption As DomainEventArgs
End Class

Friend NotInheritable Class DomainEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainEventArgsRegistryOptions
End Class

Friend NotInheritable Class DomainFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainFactoryRegistryOptions
    ''' <summary>
    ''' Generic count for any List(Of T): an empty list gives 0, and a list holding three Nothing
    ''' items still gives 3. The compiler infers T from the argument, so callers need not name it. A
    ''' Nothing list throws NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class DomainFactorySelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainFactorySelectionSite
End Class

Friend NotInheritable Class DomainHelper
    Protected Friend Shared ReadOnly lastCaption As DomainHelper
End Class

Friend NotInheritable Class DomainHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainHelperRegistryOptions
End Class

Friend NotInheritable Class DomainInfo
    Protected Friend Shared ReadOnly lastCaption As DomainInfo
End Class

Friend NotInheritable Class DomainInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainInfoRegistryOptions
End Class

Friend NotInheritable Class DomainInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainInvokerRegistryOptions
End Class

Friend NotInheritable Class DomainInvokerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainInvokerSelectionSite
    ''' <summary>
    ''' Returns the PictureBox stored in the form's PictureBox_MOUNT field, so code outside the form
    ''' can change that control's image or other properties directly.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As Global.System.Windows.Forms.PictureBox
        Return form.PictureBox_MOUNT
    End Function
End Class

Friend NotInheritable Class DomainLayout
    Protected Friend Shared ReadOnly lastCaption As DomainLayout
End Class

Friend NotInheritable Class DomainLayoutRegistryOptions
    Friend Shared ReadOnly lastCaption As DomainLayoutRegistryOptions
End Class

Friend NotInheritable Class DomainList
    Protected Friend Shared ReadOnly lastCaption As DomainList
End Class

Friend NotInheritable Class DomainListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainListRegistryOptions
End Class

Friend NotInheritable Class DomainLoader
    Protected Friend Shared ReadOnly lastCaption As DomainLoader
    ''' <summary>
    ''' Second self-typed Shared ReadOnly field alongside lastCaption. It also has no initializer,
    ''' so it is Nothing.
    ''' </summary>
    Friend Shared ReadOnly firstGenerator As DomainLoader
    ''' <summary>
    ''' Tests whether value occurs in text using an ordinal, case-sensitive comparison. For example,
    ''' "Designer" contains "sign" gives True, while "SIGN" gives False. An empty value always gives
    ''' True, and a Nothing value raises ArgumentNullException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal text As String, ByVal value As String) As Boolean
        Return text.Contains(value)
    End Function
End Class

Friend NotInheritable Class DomainLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainLoaderRegistryOptions
End Class

Friend NotInheritable Class DomainLoaderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainLoaderSelectionSite
End Class

Friend NotInheritable Class DomainManager
    Protected Friend Shared ReadOnly lastCaption As DomainManager
End Class

Friend NotInheritable Class DomainManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainManagerRegistryOptions
    ''' <summary>
    ''' Returns the SuperTabItem_Regions tab item from a QueueProvider form, letting callers work
    ''' with that tab from outside the form.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem_Regions
    End Function
End Class

Friend NotInheritable Class DomainManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainManagerSelectionSite
End Class

Friend NotInheritable Class DomainOptions
    Protected Friend Shared ReadOnly lastCaption As DomainOptions
    ''' <summary>
    ''' Extra self-typed Shared ReadOnly field, matching the one in DomainLoader. Without an
    ''' initializer it is Nothing.
    ''' </summary>
    Friend Shared ReadOnly firstGenerator As DomainOptions
    ''' <summary>
    ''' Stores any object in the control's Tag property, which WinForms keeps for the caller without
    ''' interpreting it. Assigning Nothing clears any earlier tag.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Object)
        control.Tag = value
    End Sub
End Class

Friend NotInheritable Class DomainOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainOptionsRegistryOptions
End Class

Friend NotInheritable Class DomainOptionsSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainOptionsSelectionSite
End Class

Friend NotInheritable Class DomainProvider
    Friend Shared ReadOnly lastCaption As DomainProvider
    ''' <summary>
    ''' Builds a new Font from a family name, size, style, unit and GDI character set. The caller
    ''' owns the returned Font and should dispose it when done. A size of zero or less raises
    ''' ArgumentException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal family As String, ByVal size As Single, ByVal style As Global.System.Drawing.FontStyle, ByVal unit As Global.System.Drawing.GraphicsUnit, ByVal gdiCharSet As Byte) As Global.System.Drawing.Font
        Return New Global.System.Drawing.Font(family, size, style, unit, gdiCharSet)
    End Function
End Class

Friend NotInheritable Class DomainProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainProviderRegistryOptions
    ''' <summary>
    ''' Returns the LabelX49 field of a QueueProvider form, following the same direct-field pattern
    ''' as the other QueueProvider accessors in this file.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX49
    End Function
End Class

Friend NotInheritable Class DomainProviderSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainProviderSelectionSite
End Class

Friend NotInheritable Class DomainQueue
    Protected Friend Shared ReadOnly lastCaption As DomainQueue
End Class

Friend NotInheritable Class DomainQueueRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainQueueRegistryOptions
End Class

Friend NotInheritable Class DomainQueueSelectionSite
    Friend Shared ReadOnly lastCaption As DomainQueueSelectionSite
End Class

Friend NotInheritable Class DomainRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainRegistryOptions
End Class

Friend NotInheritable Class DomainResolver
    Protected Friend Shared ReadOnly lastCaption As DomainResolver
End Class

Friend NotInheritable Class DomainResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainResolverRegistryOptions
End Class

Friend NotInheritable Class DomainScope
    Protected Friend Shared ReadOnly lastCaption As DomainScope
    ''' <summary>
    ''' Calls EndInit on the component to signal that batched property setup is finished. It should
    ''' follow a BeginInit on the same object so the component applies any deferred initialization
    ''' once.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal component As Global.System.ComponentModel.ISupportInitialize)
        component.EndInit()
    End Sub
End Class

Friend NotInheritable Class DomainScopeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainScopeRegistryOptions
End Class

Friend NotInheritable Class DomainScopeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainScopeSelectionSite
End Class

Friend NotInheritable Class DomainSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainSelectionSite
End Class

Friend NotInheritable Class DomainSerializer
    Protected Friend Shared ReadOnly lastCaption As DomainSerializer
End Class

Friend NotInheritable Class DomainSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainSerializerRegistryOptions
End Class

Friend NotInheritable Class DomainService
    Protected Friend Shared ReadOnly lastCaption As DomainService
    ''' <summary>
    ''' Fixes the image size of a DotNetBar ButtonItem to the given Size, for example 16 by 16. Size
    ''' is a structure, so later changes to the caller's variable do not reach the button.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal button As DevComponents.DotNetBar.ButtonItem, ByVal size As Global.System.Drawing.Size)
        button.ImageFixedSize = size
    End Sub
End Class

Friend NotInheritable Class DomainServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainServiceRegistryOptions
End Class

Friend NotInheritable Class DomainSet
    Protected Friend Shared ReadOnly lastCaption As DomainSet
End Class

Friend NotInheritable Class DomainSetRegistryOptions
    Friend Shared ReadOnly lastCaption As DomainSetRegistryOptions
End Class

Friend NotInheritable Class DomainSettings
    Friend Shared ReadOnly lastCaption As DomainSettings
    ''' <summary>
    ''' Creates a fresh DataGridViewTextBoxColumn on every call, so each caller gets its own
    ''' instance. A column belongs to one DataGridView at a time, so instances must not be shared
    ''' between grids.
    ''' </summary>
    Friend Shared Function ProcessProject() As Global.System.Windows.Forms.DataGridViewTextBoxColumn
        Return New Global.System.Windows.Forms.DataGridViewTextBoxColumn()
    End Function
End Class

Friend NotInheritable Class DomainSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainSettingsRegistryOptions
End Class

Friend NotInheritable Class DomainSettingsSelectionSite
    ''' <summary>
    ''' Writable Shared field holding a PcitureStream. Unlike most neighbouring fields it is not
    ''' ReadOnly, so any code in the assembly may replace it at any time, and it is Nothing until
    ''' that happens.
    ''' </summary>
    Friend Shared lastCaption As PcitureStream
End Class

Friend NotInheritable Class DomainSite
    Protected Friend Shared ReadOnly lastCaption As DomainSite
End Class

Friend NotInheritable Class DomainSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainSiteRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        ' Returns the SuperTabItem18 field from a QueueProvider form, or Nothing if that field has
        ' not been set on the form.
        Return form.SuperTabItem18
    End Function
End Class

Friend NotInheritable Class DomainSiteSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainSiteSelectionSite
End Class

Friend NotInheritable Class DomainStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainStackRegistryOptions
End Class

Friend NotInheritable Class DomainStackSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainStackSelectionSite
End Class

Friend NotInheritable Class DomainStream
    Protected Friend Shared ReadOnly lastCaption As DomainStream
End Class

Friend NotInheritable Class DomainStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainStreamRegistryOptions
End Class

Friend NotInheritable Class DomainStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainStreamSelectionSite
End Class

Friend NotInheritable Class DomainTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainTableRegistryOptions
End Class

Friend NotInheritable Class DomainTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainTableSelectionSite
End Class

Friend NotInheritable Class DomainToken
    Protected Friend Shared ReadOnly lastCaption As DomainToken
End Class

Friend NotInheritable Class DomainTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainTokenRegistryOptions
End Class

Friend NotInheritable Class DomainTree
    Protected Friend Shared ReadOnly lastCaption As DomainTree
End Class

Friend NotInheritable Class DomainTreeRegistryOptions
    Friend Shared ReadOnly lastCaption As DomainTreeRegistryOptions
End Class

Friend NotInheritable Class DomainType
    Protected Friend Shared ReadOnly lastCaption As DomainType
    ''' <summary>
    ''' Applies a DotNetBar color-scheme style to a PanelEx. The enumeration value is passed through
    ''' unchanged, so any effect on appearance comes from the panel itself.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal panel As DevComponents.DotNetBar.PanelEx, ByVal style As DevComponents.DotNetBar.eDotNetBarStyle)
        panel.ColorSchemeStyle = style
    End Sub
End Class

Friend NotInheritable Class DomainTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As DomainTypeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        ' Returns the LabelX11 field from a QueueProvider form. A Nothing form raises
        ' NullReferenceException rather than making the method return Nothing.
        Return form.LabelX11
    End Function
End Class

Friend NotInheritable Class DomainTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As DomainTypeSelectionSite
End Class
