' Declares, as a sealed designer-generated user control, DotNetBar labels, a panel and a combo box
' held in Friend WithEvents fields so Handles clauses can bind their events, alongside private
' references to a registry queue and emulator objects.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class QueueProvider
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private lastCaption As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means assigning a new control to one of these fields moves handlers bound through
    ''' Handles from the old instance to the new one.
    ''' </summary>
    Friend WithEvents LabelX156 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX157 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx15 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX158 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX159 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX160 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX161 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboBox_Vignettes_Camp As DevComponents.DotNetBar.Controls.ComboBoxEx

    ''' <summary>
    ''' These private references start as Nothing and only this sealed class can assign them, so
    ''' using one before assignment throws a NullReferenceException.
    ''' </summary>
    Private RegQueue As RegistryQueue
    Private IconHolder As Emulator.DomainFactory.IconEditor
    Private ReferenceController As Emulator.PageInvoker.MethodInfo
    Private RuntimeHolder As Emulator.PageInvoker.EmulatorEditor
    Private TemplateHandle As Emulator.PageInvoker.TemplateToken
    Private LineHandle As Emulator.PageInvoker.Line
    Private Token As Emulator.SelectionLoader.ContextToken
    Private QueryHandle As Emulator.SelectionLoader.Path
    Private OptionsHolder As Emulator.SelectionLoader.Path.OptionsList
    Private DirectoryHolder As Emulator.ConfigInvoker.DirectoryResolver
    Private DatabaseHandle As Emulator.ActivatorToken.DatabaseService
    Private AddinHandle As Emulator.StoreContext.AddinInvoker
    Private IconGroup As Emulator.DeviceLoader.IconType
    Private ContextManager As Emulator.DeviceLoader.ContextManager
    Private ReferenceBuilder As Emulator.DeviceLoader.ReferenceFactory
End Class
