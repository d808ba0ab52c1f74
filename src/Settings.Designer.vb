
Friend NotInheritable Class SolutionAttributeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionAttributeRegistryOptions

End Class

Friend NotInheritable Class SolutionCollection

    Protected Friend Shared ReadOnly lastCaption As SolutionCollection
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal value As Boolean)
        item.GlobalItem = value
    End Sub

End Class

Friend NotInheritable Class SolutionCollectionRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionCollectionRegistryOptions

End Class

Friend NotInheritable Class SolutionCollectionSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionCollectionSelectionSite

End Class

Friend NotInheritable Class SolutionContext

    Protected Friend Shared ReadOnly lastCaption As SolutionContext

End Class

Friend NotInheritable Class SolutionContextRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionContextRegistryOptions

End Class

Friend NotInheritable Class SolutionConverter

    Protected Friend Shared ReadOnly lastCaption As SolutionConverter
    Friend Shared Function ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree) As DevComponents.AdvTree.NodeCollection
        Return tree.Nodes
    End Function

End Class

Friend NotInheritable Class SolutionConverterRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionConverterRegistryOptions

End Class

Friend NotInheritable Class SolutionConverterSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionConverterSelectionSite

End Class

Friend NotInheritable Class SolutionDesigner

    Protected Friend Shared ReadOnly lastCaption As SolutionDesigner

End Class

Friend NotInheritable Class SolutionDesignerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionDesignerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem21
    End Function

End Class

Friend NotInheritable Class SolutionDesignerSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionDesignerSelectionSite

End Class

Friend NotInheritable Class SolutionDictionary

    Protected Friend Shared ReadOnly lastCaption As SolutionDictionary

End Class

Friend NotInheritable Class SolutionDictionaryRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionDictionaryRegistryOptions

End Class

Friend NotInheritable Class SolutionEditor

    Protected Friend Shared ReadOnly lastCaption As SolutionEditor
    Friend Shared Sub ProcessProject(ByVal node As DevComponents.AdvTree.Node, ByVal value As String)
        node.Text = value
    End Sub

End Class

Friend NotInheritable Class SolutionEditorRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionEditorRegistryOptions

End Class

Friend NotInheritable Class SolutionEditorSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionEditorSelectionSite

End Class

Friend NotInheritable Class SolutionEventArgs

    Protected Friend Shared ReadOnly lastCaption As SolutionEventArgs

End Class

Friend NotInheritable Class SolutionEventArgsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionEventArgsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As DriveTree) As DevComponents.DotNetBar.ButtonX
        Return form.Button_Submit
    End Function

End Class

Friend NotInheritable Class SolutionFactory

    Protected Friend Shared ReadOnly lastCaption As SolutionFactory
    Friend Shared Function ProcessProject(ByVal input As DevComponents.Editors.IntegerInput) As Integer
        Return input.Value
    End Function

End Class

Friend NotInheritable Class SolutionFactoryRegistryOptions

    Friend Shared ReadOnly lastCaption As SolutionFactoryRegistryOptions

End Class

Friend NotInheritable Class SolutionFactorySelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionFactorySelectionSite

End Class

Friend NotInheritable Class SolutionHelper

    Protected Friend Shared ReadOnly lastCaption As SolutionHelper

End Class

Friend NotInheritable Class SolutionHelperRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionHelperRegistryOptions

End Class

Friend NotInheritable Class SolutionHelperSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionHelperSelectionSite

End Class

Friend NotInheritable Class SolutionInfo

    Protected Friend Shared ReadOnly lastCaption As SolutionInfo
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.ButtonItem, ByVal value As Global.System.Drawing.Color)
        item.ForeColor = value
    End Sub

End Class

Friend NotInheritable Class SolutionInfoRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionInfoRegistryOptions

End Class

Friend NotInheritable Class SolutionInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As SolutionInfoSelectionSite
    Friend Shared Function ProcessProject(ByVal value As Object) As WindowStack()
        Return DirectCast(value, WindowStack())
    End Function
End Class

Friend NotInheritable Class SolutionInvoker

    Protected Friend Shared ReadOnly lastCaption As SolutionInvoker

End Class

Friend NotInheritable Class SolutionInvokerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionInvokerRegistryOptions

End Class

Friend NotInheritable Class SolutionLayout

    Protected Friend Shared ReadOnly lastCaption As SolutionLayout

End Class

Friend NotInheritable Class SolutionLayoutRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionLayoutRegistryOptions
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As Global.System.Drawing.Color)
        item.OffTextColor = value
    End Sub

End Class

Friend NotInheritable Class SolutionList

    Protected Friend Shared ReadOnly lastCaption As SolutionList

End Class

Friend NotInheritable Class SolutionListRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionListRegistryOptions

End Class

Friend NotInheritable Class SolutionListSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionListSelectionSite

End Class

Friend NotInheritable Class SolutionLoader

    Protected Friend Shared ReadOnly lastCaption As SolutionLoader

End Class

Friend NotInheritable Class SolutionLoaderRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionLoaderRegistryOptions

End Class

Friend NotInheritable Class SolutionLoaderSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionLoaderSelectionSite

End Class

Friend NotInheritable Class SolutionManager

    Protected Friend Shared ReadOnly lastCaption As SolutionManager

End Class

Friend NotInheritable Class SolutionManagerRegistryOptions

    Friend Shared ReadOnly lastCaption As SolutionManagerRegistryOptions

End Class

Friend NotInheritable Class SolutionOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionOptions
    Friend Shared Sub ProcessProject(ByVal items As Global.System.Windows.Forms.ComboBox.ObjectCollection, ByVal values As Object())
        items.AddRange(values)
    End Sub

End Class

Friend NotInheritable Class SolutionOptionsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionOptionsRegistryOptions

End Class

Friend NotInheritable Class SolutionOptionsSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionOptionsSelectionSite

End Class

Friend NotInheritable Class SolutionProvider

    Protected Friend Shared ReadOnly lastCaption As SolutionProvider

End Class

Friend NotInheritable Class SolutionProviderRegistryOptions

    Friend Shared ReadOnly lastCaption As SolutionProviderRegistryOptions

End Class

Friend NotInheritable Class SolutionQueue

    Protected Friend Shared ReadOnly lastCaption As SolutionQueue

End Class

Friend NotInheritable Class SolutionQueueRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionQueueRegistryOptions

End Class

Friend NotInheritable Class SolutionQueueSelectionSite

    Friend Shared ReadOnly lastCaption As SolutionQueueSelectionSite

End Class

Friend NotInheritable Class SolutionRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionRegistryOptions

End Class

Friend NotInheritable Class SolutionResolverRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionResolverRegistryOptions

End Class

Friend NotInheritable Class SolutionResolverSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionResolverSelectionSite

End Class

Friend NotInheritable Class SolutionScopeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionScopeRegistryOptions

End Class

Friend NotInheritable Class SolutionScopeSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionScopeSelectionSite

End Class

Friend NotInheritable Class SolutionSerializer

    Friend Shared ReadOnly lastCaption As SolutionSerializer
    Friend Shared Function DeployPackage(ByVal form As Global.System.Windows.Forms.Form) As Global.System.Drawing.Icon
        Return form.Icon
    End Function
    Friend Shared Function ProcessProject(ByVal form As Global.System.Windows.Forms.Form) As Global.System.Drawing.Icon
        Return form.Icon
    End Function

    Protected Friend Shared ReadOnly firstGenerator As SolutionSerializer

End Class

Friend NotInheritable Class SolutionSerializerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionSerializerRegistryOptions

End Class

Friend NotInheritable Class SolutionSerializerSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionSerializerSelectionSite

End Class

Friend NotInheritable Class SolutionService

    Friend Shared ReadOnly lastCaption As SolutionService

End Class

Friend NotInheritable Class SolutionServiceRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionServiceRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.ButtonItem
        Return form.MostDownloadedButton
    End Function

End Class

Friend NotInheritable Class SolutionSet

    Protected Friend Shared ReadOnly lastCaption As SolutionSet
    Friend Shared Sub ProcessProject(ByVal panel As DevComponents.DotNetBar.PanelEx, ByVal value As Global.System.Drawing.Color)
        panel.CanvasColor = value
    End Sub

End Class

Friend NotInheritable Class SolutionSetRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionSetRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX1
    End Function

End Class

Friend NotInheritable Class SolutionSetSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionSetSelectionSite

End Class

Friend NotInheritable Class SolutionSettings

    Protected Friend Shared ReadOnly lastCaption As SolutionSettings

End Class

Friend NotInheritable Class SolutionSettingsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionSettingsRegistryOptions

End Class

Friend NotInheritable Class SolutionSite

    Friend Shared ReadOnly lastCaption As SolutionSite

End Class

Friend NotInheritable Class SolutionSiteRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionSiteRegistryOptions

End Class

Friend NotInheritable Class SolutionStack

    Protected Friend Shared ReadOnly lastCaption As SolutionStack

End Class

Friend NotInheritable Class SolutionStackRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionStackRegistryOptions

End Class

Friend NotInheritable Class SolutionStreamRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionStreamRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Herb_2
    End Function

End Class

Friend NotInheritable Class SolutionStreamSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionStreamSelectionSite

End Class

Friend NotInheritable Class SolutionTable

    Protected Friend Shared ReadOnly lastCaption As SolutionTable

End Class

Friend NotInheritable Class SolutionTableRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionTableRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.RecentFilesButtonPanel
    End Function

End Class

Friend NotInheritable Class SolutionToken

    Protected Friend Shared ReadOnly lastCaption As SolutionToken
    Friend Shared Function ProcessProject(ByVal style As DevComponents.DotNetBar.ItemStyle) As DevComponents.DotNetBar.ColorEx
        Return style.BorderColor
    End Function

End Class

Friend NotInheritable Class SolutionTokenRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionTokenRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX27
    End Function

End Class

Friend NotInheritable Class SolutionTokenSelectionSite

    Protected Friend Shared ReadOnly lastCaption As SolutionTokenSelectionSite

End Class

Friend NotInheritable Class SolutionTree

    Protected Friend Shared ReadOnly lastCaption As SolutionTree

End Class

Friend NotInheritable Class SolutionTreeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionTreeRegistryOptions

End Class

Friend NotInheritable Class SolutionTypeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As SolutionTypeRegistryOptions

End Class

Friend NotInheritable Class SolutionTypeSelectionSite

    Friend Shared ReadOnly lastCaption As SolutionTypeSelectionSite

End Class

Friend NotInheritable Class Store

    Protected Friend Shared ReadOnly lastCaption As Store

End Class

Friend NotInheritable Class StoreAttribute

    Protected Friend Shared ReadOnly lastCaption As StoreAttribute

End Class

Friend NotInheritable Class StoreAttributeRegistryOptions

    Friend Shared ReadOnly lastCaption As StoreAttributeRegistryOptions

End Class

Friend NotInheritable Class StoreCollection

    Protected Friend Shared ReadOnly lastCaption As StoreCollection
    Friend Shared Function ProcessProject(ByVal text As String) As String
        Return text.ToLower()
    End Function

End Class

Friend NotInheritable Class StoreCollectionRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreCollectionRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX75
    End Function

End Class

Friend NotInheritable Class StoreCollectionSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreCollectionSelectionSite

End Class

Friend NotInheritable Class StoreContextRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreContextRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Shops_PurchaseLists
    End Function

End Class

Friend NotInheritable Class StoreContextSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreContextSelectionSite

End Class

Friend NotInheritable Class StoreConverter

    Protected Friend Shared ReadOnly lastCaption As StoreConverter

End Class

Friend NotInheritable Class StoreConverterRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreConverterRegistryOptions

End Class

Friend NotInheritable Class StoreDesigner

    Protected Friend Shared ReadOnly lastCaption As StoreDesigner

End Class

Friend NotInheritable Class StoreDesignerRegistryOptions

    Friend Shared ReadOnly lastCaption As StoreDesignerRegistryOptions

End Class

Friend NotInheritable Class StoreDictionary

    Protected Friend Shared ReadOnly lastCaption As StoreDictionary
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabItem)
        form.SuperTabItem3 = value
    End Sub

End Class

Friend NotInheritable Class StoreDictionaryRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreDictionaryRegistryOptions

End Class

Friend NotInheritable Class StoreDictionarySelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreDictionarySelectionSite

End Class

Friend NotInheritable Class StoreEditor

    Protected Friend Shared ReadOnly lastCaption As StoreEditor
    Friend Shared Sub ProcessProject(ByVal grid As Global.System.Windows.Forms.DataGridView, ByVal value As Boolean)
        grid.MultiSelect = value
    End Sub

End Class

Friend NotInheritable Class StoreEditorRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreEditorRegistryOptions

End Class

Friend NotInheritable Class StoreEventArgs

    Protected Friend Shared ReadOnly lastCaption As StoreEventArgs

End Class

Friend NotInheritable Class StoreEventArgsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreEventArgsRegistryOptions

End Class

Friend NotInheritable Class StoreFactory

    Protected Friend Shared ReadOnly lastCaption As StoreFactory

End Class

Friend NotInheritable Class StoreFactoryRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreFactoryRegistryOptions

End Class

Friend NotInheritable Class StoreHelperRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreHelperRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Beats_Track_1
    End Function

End Class

Friend NotInheritable Class StoreHelperSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreHelperSelectionSite

End Class

Friend NotInheritable Class StoreInfo

    Protected Friend Shared ReadOnly lastCaption As StoreInfo

End Class

Friend NotInheritable Class StoreInfoRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreInfoRegistryOptions

End Class

Friend NotInheritable Class StoreInvoker

    Protected Friend Shared ReadOnly lastCaption As StoreInvoker

End Class

Friend NotInheritable Class StoreInvokerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreInvokerRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As Global.System.Windows.Forms.DataGridViewTextBoxColumn
        Return form.Column1
    End Function

End Class

Friend NotInheritable Class StoreLayoutRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreLayoutRegistryOptions

End Class

Friend NotInheritable Class StoreLayoutSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreLayoutSelectionSite

End Class

Friend NotInheritable Class StoreList

    Protected Friend Shared ReadOnly lastCaption As StoreList
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Integer)
        control.TabIndex = value
    End Sub

End Class

Friend NotInheritable Class StoreListRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreListRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX34
    End Function

End Class

Friend NotInheritable Class StoreListSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreListSelectionSite

End Class

Friend NotInheritable Class StoreLoaderRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreLoaderRegistryOptions

End Class

Friend NotInheritable Class StoreLoaderSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreLoaderSelectionSite

End Class

Friend NotInheritable Class StoreManager

    Protected Friend Shared ReadOnly lastCaption As StoreManager

End Class

Friend NotInheritable Class StoreManagerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreManagerRegistryOptions

End Class

Friend NotInheritable Class StoreOptions

    Protected Friend Shared ReadOnly lastCaption As StoreOptions

End Class

Friend NotInheritable Class StoreOptionsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreOptionsRegistryOptions

End Class

Friend NotInheritable Class StoreOptionsSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreOptionsSelectionSite

End Class

Friend NotInheritable Class StoreProvider

    Friend Shared ReadOnly lastCaption As StoreProvider

End Class

Friend NotInheritable Class StoreProviderRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreProviderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX113
    End Function

End Class

Friend NotInheritable Class StoreProviderSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreProviderSelectionSite
    Friend Shared Sub ProcessProject(ByVal form As ComponentTree, ByVal value As DevComponents.AdvTree.NodeConnector)
        form.NodeConnector1 = value
    End Sub

End Class

Friend NotInheritable Class StoreQueue

    Protected Friend Shared ReadOnly lastCaption As StoreQueue

End Class

Friend NotInheritable Class StoreQueueRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreQueueRegistryOptions

End Class

Friend NotInheritable Class StoreRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreRegistryOptions

End Class

Friend NotInheritable Class StoreResolver

    Protected Friend Shared ReadOnly lastCaption As StoreResolver

End Class

Friend NotInheritable Class StoreResolverRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreResolverRegistryOptions

End Class

Friend NotInheritable Class StoreResolverSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreResolverSelectionSite

End Class

Friend NotInheritable Class StoreScope

    Protected Friend Shared ReadOnly lastCaption As StoreScope
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Drawing.Image)
        control.BackgroundImage = value
    End Sub

End Class

Friend NotInheritable Class StoreScopeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreScopeRegistryOptions

End Class

Friend NotInheritable Class StoreSelectionSite

    Friend Shared lastCaption As Stub

End Class

Friend NotInheritable Class StoreSerializer

    Friend Shared ReadOnly lastCaption As StoreSerializer

End Class

Friend NotInheritable Class StoreSerializerRegistryOptions

    Friend Shared ReadOnly lastCaption As StoreSerializerRegistryOptions

End Class

Friend NotInheritable Class StoreService

    Protected Friend Shared ReadOnly lastCaption As StoreService

End Class

Friend NotInheritable Class StoreServiceRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreServiceRegistryOptions

End Class

Friend NotInheritable Class StoreSet

    Protected Friend Shared ReadOnly lastCaption As StoreSet

End Class

Friend NotInheritable Class StoreSetRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreSetRegistryOptions

End Class

Friend NotInheritable Class StoreSettings

    Friend Shared ReadOnly lastCaption As StoreSettings
    Friend Shared Function ProcessProject(ByVal pair As KeyValuePair(Of WindowStack, DevComponents.AdvTree.Node)) As DevComponents.AdvTree.Node
        Return pair.Value
    End Function

End Class

Friend NotInheritable Class StoreSettingsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreSettingsRegistryOptions
    Friend Shared Function ProcessProject(ByVal algorithm As Global.System.Security.Cryptography.SymmetricAlgorithm) As Global.System.Security.Cryptography.ICryptoTransform
        Return algorithm.CreateEncryptor()
    End Function

End Class

Friend NotInheritable Class StoreSite

    Protected Friend Shared ReadOnly lastCaption As StoreSite

End Class

Friend NotInheritable Class StoreSiteRegistryOptions

    Friend Shared ReadOnly lastCaption As StoreSiteRegistryOptions

End Class

Friend NotInheritable Class StoreStack

    Protected Friend Shared ReadOnly lastCaption As StoreStack

End Class

Friend NotInheritable Class StoreStackRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreStackRegistryOptions

End Class

Friend NotInheritable Class StoreStackSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreStackSelectionSite

End Class

Friend NotInheritable Class StoreStreamRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreStreamRegistryOptions

End Class

Friend NotInheritable Class StoreStreamSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreStreamSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Mount
    End Function

End Class

Friend NotInheritable Class StoreTable

    Protected Friend Shared ReadOnly lastCaption As StoreTable

End Class

Friend NotInheritable Class StoreTableRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreTableRegistryOptions

End Class

Friend NotInheritable Class StoreToken

    Protected Friend Shared ReadOnly lastCaption As StoreToken

End Class

Friend NotInheritable Class StoreTokenRegistryOptions

    Friend Shared ReadOnly lastCaption As StoreTokenRegistryOptions

End Class

Friend NotInheritable Class StoreTree

    Protected Friend Shared ReadOnly lastCaption As StoreTree

End Class

Friend NotInheritable Class StoreTreeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreTreeRegistryOptions

End Class

Friend NotInheritable Class StoreTypeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StoreTypeRegistryOptions

End Class

Friend NotInheritable Class StoreTypeSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StoreTypeSelectionSite

End Class

Friend NotInheritable Class StreamAttribute

    Protected Friend Shared ReadOnly lastCaption As StreamAttribute

End Class

Friend NotInheritable Class StreamAttributeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamAttributeRegistryOptions

End Class

Friend NotInheritable Class StreamCollectionRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamCollectionRegistryOptions

End Class

Friend NotInheritable Class StreamCollectionSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamCollectionSelectionSite
    Friend Shared Sub ProcessProject(ByVal list As List(Of String), ByVal index As Integer, ByVal value As String)
        list(index) = value
    End Sub

End Class

Friend NotInheritable Class StreamContext

    Protected Friend Shared ReadOnly lastCaption As StreamContext

End Class

Friend NotInheritable Class StreamContextRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamContextRegistryOptions

End Class

Friend NotInheritable Class StreamContextSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamContextSelectionSite

End Class

Friend NotInheritable Class StreamConverter

    Friend Shared ReadOnly lastCaption As StreamConverter

End Class

Friend NotInheritable Class StreamConverterRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamConverterRegistryOptions

End Class

Friend NotInheritable Class StreamConverterSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamConverterSelectionSite

End Class

Friend NotInheritable Class StreamDesigner

    Friend Shared ReadOnly lastCaption As StreamDesigner

End Class

Friend NotInheritable Class StreamDesignerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamDesignerRegistryOptions
    Friend Shared Sub ProcessProject(ByVal node As DevComponents.AdvTree.Node, ByVal value As Boolean)
        node.Expanded = value
    End Sub

End Class

Friend NotInheritable Class StreamDictionaryRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamDictionaryRegistryOptions

End Class

Friend NotInheritable Class StreamDictionarySelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamDictionarySelectionSite
    Friend Shared Function ProcessProject(ByVal dictionary As Dictionary(Of String, WindowStack()), ByVal key As String) As WindowStack()
        Return dictionary(key)
    End Function

End Class

Friend NotInheritable Class StreamEditor

    Protected Friend Shared ReadOnly lastCaption As StreamEditor

End Class

Friend NotInheritable Class StreamEditorRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamEditorRegistryOptions

End Class

Friend NotInheritable Class StreamEventArgsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamEventArgsRegistryOptions

End Class

Friend NotInheritable Class StreamEventArgsSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamEventArgsSelectionSite

End Class

Friend NotInheritable Class StreamFactoryRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamFactoryRegistryOptions

End Class

Friend NotInheritable Class StreamFactorySelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamFactorySelectionSite
    Friend Shared Function ProcessProject(ByVal dictionary As Dictionary(Of String, WindowStack()), ByVal key As String) As Boolean
        Return dictionary.ContainsKey(key)
    End Function

End Class

Friend NotInheritable Class StreamHelper

    Protected Friend Shared ReadOnly lastCaption As StreamHelper

End Class

Friend NotInheritable Class StreamHelperRegistryOptions

    Friend Shared ReadOnly lastCaption As StreamHelperRegistryOptions

End Class

Friend NotInheritable Class StreamInfo

    Protected Friend Shared ReadOnly lastCaption As StreamInfo
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.NodeConnector
        Return form.NodeConnector9
    End Function

End Class

Friend NotInheritable Class StreamInfoRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamInfoRegistryOptions

End Class

Friend NotInheritable Class StreamInfoSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamInfoSelectionSite

End Class

Friend NotInheritable Class StreamInvoker

    Protected Friend Shared ReadOnly lastCaption As StreamInvoker

End Class

Friend NotInheritable Class StreamInvokerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamInvokerRegistryOptions

End Class

Friend NotInheritable Class StreamLayout

    Protected Friend Shared ReadOnly lastCaption As StreamLayout

End Class

Friend NotInheritable Class StreamLayoutRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamLayoutRegistryOptions

End Class

Friend NotInheritable Class StreamListRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamListRegistryOptions

End Class

Friend NotInheritable Class StreamListSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamListSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.ButtonX
        Return form.Button_Settings
    End Function

End Class

Friend NotInheritable Class StreamLoader

    Friend Shared ReadOnly lastCaption As StreamLoader

End Class

Friend NotInheritable Class StreamLoaderRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamLoaderRegistryOptions

End Class

Friend NotInheritable Class StreamLoaderSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamLoaderSelectionSite

End Class

Friend NotInheritable Class StreamManager

    Protected Friend Shared ReadOnly lastCaption As StreamManager

End Class

Friend NotInheritable Class StreamManagerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamManagerRegistryOptions

End Class

Friend NotInheritable Class StreamManagerSelectionSite

    Friend Shared lastCaption As AspectLayout

End Class

Friend NotInheritable Class StreamOptionsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamOptionsRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.SwitchButton
        Return form.SwitchButton_Shops_Main_4
    End Function

End Class

Friend NotInheritable Class StreamOptionsSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamOptionsSelectionSite

End Class

Friend NotInheritable Class StreamProviderRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamProviderRegistryOptions

End Class

Friend NotInheritable Class StreamProviderSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamProviderSelectionSite

End Class

Friend NotInheritable Class StreamQueue

    Protected Friend Shared ReadOnly lastCaption As StreamQueue

End Class

Friend NotInheritable Class StreamQueueRegistryOptions

    Friend Shared ReadOnly lastCaption As StreamQueueRegistryOptions

End Class

Friend NotInheritable Class StreamRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamRegistryOptions

End Class

Friend NotInheritable Class StreamResolver

    Protected Friend Shared ReadOnly lastCaption As StreamResolver

End Class

Friend NotInheritable Class StreamResolverRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamResolverRegistryOptions

End Class

Friend NotInheritable Class StreamScope

    Protected Friend Shared ReadOnly lastCaption As StreamScope

End Class

Friend NotInheritable Class StreamScopeRegistryOptions

    Friend Shared ReadOnly lastCaption As StreamScopeRegistryOptions

End Class

Friend NotInheritable Class StreamScopeSelectionSite

    Friend Shared lastCaption As DockingPaneInfo

End Class

Friend NotInheritable Class StreamSerializer

    Protected Friend Shared ReadOnly lastCaption As StreamSerializer

End Class

Friend NotInheritable Class StreamSerializerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamSerializerRegistryOptions

End Class

Friend NotInheritable Class StreamService

    Protected Friend Shared ReadOnly lastCaption As StreamService

End Class

Friend NotInheritable Class StreamServiceRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamServiceRegistryOptions

End Class

Friend NotInheritable Class StreamServiceSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamServiceSelectionSite

End Class

Friend NotInheritable Class StreamSet

    Protected Friend Shared ReadOnly lastCaption As StreamSet

End Class

Friend NotInheritable Class StreamSetRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamSetRegistryOptions

End Class

Friend NotInheritable Class StreamSetSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamSetSelectionSite

End Class

Friend NotInheritable Class StreamSettings

    Protected Friend Shared ReadOnly lastCaption As StreamSettings

End Class

Friend NotInheritable Class StreamSettingsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamSettingsRegistryOptions

End Class

Friend NotInheritable Class StreamSettingsSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamSettingsSelectionSite

End Class

Friend NotInheritable Class StreamSite

    Protected Friend Shared ReadOnly lastCaption As StreamSite

End Class

Friend NotInheritable Class StreamSiteRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamSiteRegistryOptions

End Class

Friend NotInheritable Class StreamStack

    Protected Friend Shared ReadOnly lastCaption As StreamStack
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal value As Boolean)
        tree.DragDropNodeCopyEnabled = value
    End Sub

End Class

Friend NotInheritable Class StreamStackRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamStackRegistryOptions

End Class

Friend NotInheritable Class StreamStackSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamStackSelectionSite

End Class

Friend NotInheritable Class StreamStreamRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamStreamRegistryOptions

End Class

Friend NotInheritable Class StreamStreamSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamStreamSelectionSite

End Class

Friend NotInheritable Class StreamTable

    Protected Friend Shared ReadOnly lastCaption As StreamTable

End Class

Friend NotInheritable Class StreamTableRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamTableRegistryOptions

End Class

Friend NotInheritable Class StreamToken

    Protected Friend Shared ReadOnly lastCaption As StreamToken

End Class

Friend NotInheritable Class StreamTokenRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamTokenRegistryOptions

End Class

Friend NotInheritable Class StreamTree

    Protected Friend Shared ReadOnly lastCaption As StreamTree

End Class

Friend NotInheritable Class StreamTreeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamTreeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.SuperTabItem
        Return form.SuperTabItem3
    End Function

End Class

Friend NotInheritable Class StreamTreeSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamTreeSelectionSite

End Class

Friend NotInheritable Class StreamType

    Protected Friend Shared ReadOnly lastCaption As StreamType

End Class

Friend NotInheritable Class StreamTypeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StreamTypeRegistryOptions

End Class

Friend NotInheritable Class StreamTypeSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StreamTypeSelectionSite

End Class

Friend NotInheritable Class StubAttribute

    Protected Friend Shared ReadOnly lastCaption As StubAttribute

End Class

Friend NotInheritable Class StubAttributeRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubAttributeRegistryOptions

End Class

Friend NotInheritable Class StubAttributeSelectionSite

    Friend Shared ReadOnly lastCaption As StubAttributeSelectionSite

End Class

Friend NotInheritable Class StubCollection

    Protected Friend Shared ReadOnly lastCaption As StubCollection

End Class

Friend NotInheritable Class StubCollectionRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubCollectionRegistryOptions

End Class

Friend NotInheritable Class StubContext

    Protected Friend Shared ReadOnly lastCaption As StubContext

End Class

Friend NotInheritable Class StubContextRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubContextRegistryOptions

End Class

Friend NotInheritable Class StubContextSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StubContextSelectionSite

End Class

Friend NotInheritable Class StubConverter

    Protected Friend Shared ReadOnly lastCaption As StubConverter

End Class

Friend NotInheritable Class StubConverterRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubConverterRegistryOptions

End Class

Friend NotInheritable Class StubDesigner

    Protected Friend Shared ReadOnly lastCaption As StubDesigner

End Class

Friend NotInheritable Class StubDesignerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubDesignerRegistryOptions

End Class

Friend NotInheritable Class StubDictionary

    Protected Friend Shared ReadOnly lastCaption As StubDictionary

End Class

Friend NotInheritable Class StubDictionaryRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubDictionaryRegistryOptions

End Class

Friend NotInheritable Class StubEditor

    Protected Friend Shared ReadOnly lastCaption As StubEditor

End Class

Friend NotInheritable Class StubEditorRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubEditorRegistryOptions
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.MyButtonPanel = value
    End Sub

End Class

Friend NotInheritable Class StubEventArgs

    Protected Friend Shared ReadOnly lastCaption As StubEventArgs

End Class

Friend NotInheritable Class StubEventArgsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubEventArgsRegistryOptions

End Class

Friend NotInheritable Class StubEventArgsSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StubEventArgsSelectionSite

End Class

Friend NotInheritable Class StubFactoryRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubFactoryRegistryOptions

End Class

Friend NotInheritable Class StubFactorySelectionSite

    Protected Friend Shared ReadOnly lastCaption As StubFactorySelectionSite

End Class

Friend NotInheritable Class StubHelper

    Protected Friend Shared ReadOnly lastCaption As StubHelper

End Class

Friend NotInheritable Class StubHelperRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubHelperRegistryOptions

End Class

Friend NotInheritable Class StubHelperSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StubHelperSelectionSite

End Class

Friend NotInheritable Class StubInfo

    Protected Friend Shared ReadOnly lastCaption As StubInfo

End Class

Friend NotInheritable Class StubInfoRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubInfoRegistryOptions

End Class

Friend NotInheritable Class StubInfoSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StubInfoSelectionSite

End Class

Friend NotInheritable Class StubInvoker

    Protected Friend Shared ReadOnly lastCaption As StubInvoker

End Class

Friend NotInheritable Class StubInvokerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubInvokerRegistryOptions

End Class

Friend NotInheritable Class StubInvokerSelectionSite

    Friend Shared lastCaption As ToolbarDictionary

End Class

Friend NotInheritable Class StubLayout

    Protected Friend Shared ReadOnly lastCaption As StubLayout

End Class

Friend NotInheritable Class StubLayoutRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubLayoutRegistryOptions

End Class

Friend NotInheritable Class StubLayoutSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StubLayoutSelectionSite

End Class

Friend NotInheritable Class StubList

    Protected Friend Shared ReadOnly lastCaption As StubList

End Class

Friend NotInheritable Class StubListRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubListRegistryOptions

End Class

Friend NotInheritable Class StubLoader

    Protected Friend Shared ReadOnly lastCaption As StubLoader

End Class

Friend NotInheritable Class StubLoaderRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubLoaderRegistryOptions

End Class

Friend NotInheritable Class StubLoaderSelectionSite

    Protected Friend Shared ReadOnly lastCaption As StubLoaderSelectionSite

End Class

Friend NotInheritable Class StubManager

    Protected Friend Shared ReadOnly lastCaption As StubManager

End Class

Friend NotInheritable Class StubManagerRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubManagerRegistryOptions

End Class

Friend NotInheritable Class StubOptions

    Protected Friend Shared ReadOnly lastCaption As StubOptions

End Class

Friend NotInheritable Class StubOptionsRegistryOptions

    Protected Friend Shared ReadOnly lastCaption As StubOptionsRegistryOptions

End Class

Friend NotInheritable Class StubProvider

    Protected Friend Shared ReadOnly lastCaption As StubProvider

End Class

Friend NotInheritable Class StubProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As StubProviderRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX90
    End Function
End Class

Friend NotInheritable Class StubRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As StubRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX132
    End Function
End Class

Friend NotInheritable Class StubResolver
    Protected Friend Shared ReadOnly lastCaption As StubResolver
    Friend Shared Sub ProcessProject(ByVal color As DevComponents.DotNetBar.ColorEx, ByVal value As Global.System.Drawing.Color)
        color.Color = value
    End Sub
End Class

Friend NotInheritable Class StubResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As StubResolverRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX22
    End Function
End Class

Friend NotInheritable Class StubStream
    Protected Friend Shared ReadOnly lastCaption As StubStream
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.SuperTabControlPanel
        Return form.SuperTabControlPanel2
    End Function
End Class

Friend NotInheritable Class StubTable
    Protected Friend Shared ReadOnly lastCaption As StubTable
    Friend Shared Function ProcessProject(ByVal value As Double) As Double
        Return Global.System.Math.Round(value)
    End Function
End Class

Friend NotInheritable Class StubTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As StubTableRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX68
    End Function
End Class

Friend NotInheritable Class StubTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As StubTokenRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.Panel_Host
    End Function
End Class


Friend NotInheritable Class StubTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As StubTypeRegistryOptions
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Shops_Main_7
    End Function
End Class
