''' <summary>
''' Sealed helper classes, each with at most one shared ProcessProject member that does a single
''' property write, property read or cast on a user-interface object. This gives callers a named
''' static entry point for one UI step. Most of these members set a property on a DotNetBar or
''' Windows Forms object. Several others assign or read members of the FunctionStream, PathEditor
''' and QueueProvider instances the caller passes in. The methods keep no state of their own and
''' work only on their arguments. Call order matters only where two helpers touch the same member,
''' as EmulatorToken and FormSerializer do with NodeConnector2. Most methods use their first
''' argument without a check, so passing Nothing there raises NullReferenceException.
''' </summary>
Friend NotInheritable Class EditorSet
    Protected Friend Shared ReadOnly lastCaption As EditorSet
End Class

Friend NotInheritable Class EditorSettings
    Friend Shared ReadOnly lastCaption As EditorSettings
End Class

Friend NotInheritable Class EditorSite
    Friend Shared ReadOnly lastCaption As EditorSite
End Class

Friend NotInheritable Class EditorStack
    Protected Friend Shared ReadOnly lastCaption As EditorStack
End Class

Friend NotInheritable Class EditorStream
    Friend Shared ReadOnly lastCaption As EditorStream
End Class

Friend NotInheritable Class EditorTable
    Friend Shared ReadOnly lastCaption As EditorTable
End Class

Friend NotInheritable Class EditorToken
    Protected Friend Shared ReadOnly lastCaption As EditorToken
End Class

Friend NotInheritable Class EditorType
    Protected Friend Shared ReadOnly lastCaption As EditorType
    ''' <summary>
    ''' Changes only the font the tab uses while it is the selected tab, leaving its unselected look
    ''' alone. A Nothing tab raises NullReferenceException before anything is assigned, while a
    ''' Nothing font is handed straight to the DotNetBar setter, which decides what that means.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal tab As DevComponents.DotNetBar.SuperTabItem, ByVal font As Global.System.Drawing.Font)
        tab.SelectedTabFont = font
    End Sub
End Class

Friend NotInheritable Class EmulatorAttribute
    Protected Friend Shared ReadOnly lastCaption As EmulatorAttribute
End Class

Friend NotInheritable Class EmulatorCollection
    Protected Friend Shared ReadOnly lastCaption As EmulatorCollection
End Class

Friend NotInheritable Class EmulatorConverter
    Protected Friend Shared ReadOnly lastCaption As EmulatorConverter
End Class

Friend NotInheritable Class EmulatorDesigner
    Protected Friend Shared ReadOnly lastCaption As EmulatorDesigner
End Class

Friend NotInheritable Class EmulatorDictionary
    Protected Friend Shared ReadOnly lastCaption As EmulatorDictionary
End Class

Friend NotInheritable Class EmulatorEventArgs
    Protected Friend Shared ReadOnly lastCaption As EmulatorEventArgs
End Class

Friend NotInheritable Class EmulatorFactory
    Protected Friend Shared ReadOnly lastCaption As EmulatorFactory
    ''' <summary>
    ''' Points the form's SuperTabControl2 member at the supplied control, replacing any earlier
    ''' reference, and Nothing clears it. Because the form arrives as an argument, one helper serves
    ''' any FunctionStream instance rather than a fixed form.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabControl)
        form.SuperTabControl2 = value
    End Sub
End Class

Friend NotInheritable Class EmulatorHelper
    Protected Friend Shared ReadOnly lastCaption As EmulatorHelper
End Class

Friend NotInheritable Class EmulatorInfo
    Protected Friend Shared ReadOnly lastCaption As EmulatorInfo
End Class

Friend NotInheritable Class EmulatorInvoker
    Protected Friend Shared ReadOnly lastCaption As EmulatorInvoker
End Class

Friend NotInheritable Class EmulatorList
    Protected Friend Shared ReadOnly lastCaption As EmulatorList
End Class

Friend NotInheritable Class EmulatorLoader
    Protected Friend Shared ReadOnly lastCaption As EmulatorLoader
End Class

Friend NotInheritable Class EmulatorProvider
    Protected Friend Shared ReadOnly lastCaption As EmulatorProvider
End Class

Friend NotInheritable Class EmulatorQueue
    Protected Friend Shared ReadOnly lastCaption As EmulatorQueue
End Class

Friend NotInheritable Class EmulatorResolver
    Protected Friend Shared ReadOnly lastCaption As EmulatorResolver
End Class

Friend NotInheritable Class EmulatorSerializer
    Protected Friend Shared ReadOnly lastCaption As EmulatorSerializer
End Class

Friend NotInheritable Class EmulatorService
    Protected Friend Shared ReadOnly lastCaption As EmulatorService
End Class

Friend NotInheritable Class EmulatorSet
    Protected Friend Shared ReadOnly lastCaption As EmulatorSet
    ''' <summary>
    ''' Sets the control's background colour. Under Windows Forms, Color.Empty makes the control
    ''' fall back to its parent's background. Color.Transparent raises ArgumentException unless the
    ''' control's style supports transparent back colours. An opaque colour such as
    ''' Color.FromArgb(255, 240, 240, 240) is applied as given.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal color As Global.System.Drawing.Color)
        control.BackColor = color
    End Sub
End Class

Friend NotInheritable Class EmulatorSettings
    Protected Friend Shared ReadOnly lastCaption As EmulatorSettings
End Class

Friend NotInheritable Class EmulatorStack
    Protected Friend Shared ReadOnly lastCaption As EmulatorStack
    ''' <summary>
    ''' Renames the DotNetBar element style. Nothing here checks the name, so an empty, Nothing or
    ''' repeated name is passed through, and any uniqueness among styles has to be kept by the
    ''' caller.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal name As String)
        style.Name = name
    End Sub
End Class

Friend NotInheritable Class EmulatorTable
    Protected Friend Shared ReadOnly lastCaption As EmulatorTable
End Class

Friend NotInheritable Class EmulatorToken
    Protected Friend Shared ReadOnly lastCaption As EmulatorToken
    ''' <summary>
    ''' Writes the form's NodeConnector2 member. FormSerializer.ProcessProject is the matching read
    ''' of that same member, so these two helpers must name the same FunctionStream instance for a
    ''' stored connector to be read back.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.NodeConnector)
        form.NodeConnector2 = value
    End Sub
End Class

Friend NotInheritable Class EmulatorTree
    Protected Friend Shared ReadOnly lastCaption As EmulatorTree
End Class

Friend NotInheritable Class EmulatorType
    Protected Friend Shared ReadOnly lastCaption As EmulatorType
    ''' <summary>
    ''' Replaces the tree held in the form's AdvTree_PearsonUnlocks member with the one given;
    ''' Nothing clears the reference.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.AdvTree.AdvTree)
        form.AdvTree_PearsonUnlocks = value
    End Sub
End Class

Friend NotInheritable Class FileAttribute
    Protected Friend Shared ReadOnly lastCaption As FileAttribute
End Class

Friend NotInheritable Class FileCollection
    Friend Shared ReadOnly lastCaption As FileCollection
End Class

Friend NotInheritable Class FileConverter
    Protected Friend Shared ReadOnly lastCaption As FileConverter
End Class

Friend NotInheritable Class FileDictionary
    Protected Friend Shared ReadOnly lastCaption As FileDictionary
End Class

Friend NotInheritable Class FileEditor
    Protected Friend Shared ReadOnly lastCaption As FileEditor
End Class

Friend NotInheritable Class FileEventArgs
    Protected Friend Shared ReadOnly lastCaption As FileEventArgs
End Class

Friend NotInheritable Class FileFactory
    Protected Friend Shared ReadOnly lastCaption As FileFactory
End Class

Friend NotInheritable Class FileHelper
    Protected Friend Shared ReadOnly lastCaption As FileHelper
End Class

Friend NotInheritable Class FileInfo
    Protected Friend Shared ReadOnly lastCaption As FileInfo
End Class

Friend NotInheritable Class FileInvoker
    Protected Friend Shared ReadOnly lastCaption As FileInvoker
End Class

Friend NotInheritable Class FileLayout
    Protected Friend Shared ReadOnly lastCaption As FileLayout
End Class

Friend NotInheritable Class FileList
    Protected Friend Shared ReadOnly lastCaption As FileList
End Class

Friend NotInheritable Class FileLoader
    Protected Friend Shared ReadOnly lastCaption As FileLoader
End Class

Friend NotInheritable Class FileManager
    Protected Friend Shared ReadOnly lastCaption As FileManager
End Class

Friend NotInheritable Class FileOptions
    Protected Friend Shared ReadOnly lastCaption As FileOptions
End Class

Friend NotInheritable Class FileProvider
    Protected Friend Shared ReadOnly lastCaption As FileProvider
End Class

Friend NotInheritable Class FileResolver
    Friend Shared ReadOnly lastCaption As FileResolver
    ''' <summary>
    ''' Returns the shared Encoding.UTF8 instance, so every call yields the same object rather than
    ''' a new UTF8Encoding. That encoding reports the UTF-8 byte order mark as its preamble, so
    ''' writers that honour the preamble put a BOM at the start of new output. When decoding, it
    ''' replaces malformed byte sequences with U+FFFD instead of throwing.
    ''' </summary>
    Friend Shared Function ProcessProject() As Global.System.Text.Encoding
        Return Global.System.Text.Encoding.UTF8
    End Function
End Class

Friend NotInheritable Class FileScope
    Protected Friend Shared ReadOnly lastCaption As FileScope
End Class

Friend NotInheritable Class FileSerializer
    Protected Friend Shared ReadOnly lastCaption As FileSerializer
    ''' <summary>
    ''' Copies the node list into a new array in list order. An empty list yields a zero-length
    ''' array, not Nothing. Later additions or removals on the list do not show in the array, but
    ''' the Node objects are shared, so editing a node is visible through both.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal list As Global.System.Collections.Generic.List(Of DevComponents.AdvTree.Node)) As DevComponents.AdvTree.Node()
        Return list.ToArray()
    End Function
End Class

Friend NotInheritable Class FileService
    Friend Shared ReadOnly lastCaption As FileService
End Class

Friend NotInheritable Class FileSet
    Protected Friend Shared ReadOnly lastCaption As FileSet
End Class

Friend NotInheritable Class FileSettings
    Friend Shared ReadOnly lastCaption As FileSettings
End Class

Friend NotInheritable Class FileSite
    Protected Friend Shared ReadOnly lastCaption As FileSite
End Class

Friend NotInheritable Class FileStack
    Protected Friend Shared ReadOnly lastCaption As FileStack
    ''' <summary>
    ''' Stores the style in the form's ElementStyle9 member. FormStack.ProcessProject has the same
    ''' parameter list but writes ElementStyle8, so calling the wrong helper still compiles and puts
    ''' the style in the other member.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.ElementStyle)
        form.ElementStyle9 = value
    End Sub
End Class

Friend NotInheritable Class FileStream
    Protected Friend Shared ReadOnly lastCaption As FileStream
    ''' <summary>
    ''' Sets only the footer text of the tooltip description; other text on the same
    ''' SuperTooltipInfo keeps its current value.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal info As DevComponents.DotNetBar.SuperTooltipInfo, ByVal text As String)
        info.FooterText = text
    End Sub
End Class

Friend NotInheritable Class FileTable
    Protected Friend Shared ReadOnly lastCaption As FileTable
End Class

Friend NotInheritable Class FileToken
    Protected Friend Shared ReadOnly lastCaption As FileToken
End Class

Friend NotInheritable Class FileTree
    Protected Friend Shared ReadOnly lastCaption As FileTree
End Class

Friend NotInheritable Class FileType
    Friend Shared ReadOnly lastCaption As FileType
End Class

Friend NotInheritable Class FormAttribute
    Protected Friend Shared ReadOnly lastCaption As FormAttribute
End Class

Friend NotInheritable Class FormDesigner
    Friend Shared ReadOnly lastCaption As FormDesigner
End Class

Friend NotInheritable Class FormDictionary
    Protected Friend Shared ReadOnly lastCaption As FormDictionary
End Class

Friend NotInheritable Class FormEditor
    Protected Friend Shared ReadOnly lastCaption As FormEditor
End Class

Friend NotInheritable Class FormEventArgs
    Protected Friend Shared ReadOnly lastCaption As FormEventArgs
End Class

Friend NotInheritable Class FormFactory
    Protected Friend Shared ReadOnly lastCaption As FormFactory
End Class

Friend NotInheritable Class FormHelper
    Protected Friend Shared ReadOnly lastCaption As FormHelper
End Class

Friend NotInheritable Class FormInfo
    Friend Shared ReadOnly lastCaption As FormInfo
End Class

Friend NotInheritable Class FormInvoker
    Protected Friend Shared ReadOnly lastCaption As FormInvoker
    ''' <summary>
    ''' Selects the item at the zero-based index. ComboBoxEx derives from the Windows Forms
    ''' ComboBox, so -1 clears the selection and any index below -1 or at least Items.Count raises
    ''' ArgumentOutOfRangeException. A real change raises SelectedIndexChanged, whose handlers run
    ''' before this method returns. Example: with three items, 2 selects the last one and 3 throws.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal combo As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal index As Integer)
        combo.SelectedIndex = index
    End Sub
End Class

Friend NotInheritable Class FormList
    Protected Friend Shared ReadOnly lastCaption As FormList
End Class

Friend NotInheritable Class FormManager
    Protected Friend Shared ReadOnly lastCaption As FormManager
End Class

Friend NotInheritable Class FormOptions
    Protected Friend Shared ReadOnly lastCaption As FormOptions
End Class

Friend NotInheritable Class FormProvider
    Protected Friend Shared ReadOnly lastCaption As FormProvider
End Class

Friend NotInheritable Class FormQueue
    Friend Shared ReadOnly lastCaption As FormQueue
End Class

Friend NotInheritable Class FormResolver
    Protected Friend Shared ReadOnly lastCaption As FormResolver
End Class

Friend NotInheritable Class FormScope
    Protected Friend Shared ReadOnly lastCaption As FormScope
End Class

Friend NotInheritable Class FormSerializer
    Protected Friend Shared ReadOnly lastCaption As FormSerializer
    ''' <summary>
    ''' Reads the form's NodeConnector2 member, the counterpart of EmulatorToken.ProcessProject. No
    ''' connector is created or checked here, so the result is whatever the member holds at the
    ''' moment of the call, Nothing included.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.AdvTree.NodeConnector
        Return form.NodeConnector2
    End Function
End Class

Friend NotInheritable Class FormService
    Friend Shared ReadOnly lastCaption As FormService
End Class

Friend NotInheritable Class FormSet
    Protected Friend Shared ReadOnly lastCaption As FormSet
    ''' <summary>
    ''' Sets the style's BackColor2 only, leaving BackColor as it was, so just one of the style's
    ''' two background colours changes.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal style As DevComponents.DotNetBar.ElementStyle, ByVal color As Global.System.Drawing.Color)
        style.BackColor2 = color
    End Sub
End Class

Friend NotInheritable Class FormSettings
    Protected Friend Shared ReadOnly lastCaption As FormSettings
End Class

Friend NotInheritable Class FormSite
    Protected Friend Shared ReadOnly lastCaption As FormSite
End Class

Friend NotInheritable Class FormStack
    Protected Friend Shared ReadOnly lastCaption As FormStack
    ''' <summary>
    ''' Stores the style in ElementStyle8; compare FileStack.ProcessProject, which has the same
    ''' shape but targets ElementStyle9.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.ElementStyle)
        form.ElementStyle8 = value
    End Sub
End Class

Friend NotInheritable Class FormStream
    Protected Friend Shared ReadOnly lastCaption As FormStream
End Class

Friend NotInheritable Class FormTable
    Protected Friend Shared ReadOnly lastCaption As FormTable
End Class

Friend NotInheritable Class FormToken
    Protected Friend Shared ReadOnly lastCaption As FormToken
    Friend Shared ReadOnly firstGenerator As FormToken
    ''' <summary>
    ''' Returns the control's top-left corner in its parent's client coordinates. Point is a
    ''' structure, so the result is a copy. Adding 10 to its X, for example, leaves the control
    ''' where it was until the changed Point is assigned back to Location.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal control As Global.System.Windows.Forms.Control) As Global.System.Drawing.Point
        Return control.Location
    End Function
End Class

Friend NotInheritable Class FormTree
    Protected Friend Shared ReadOnly lastCaption As FormTree
End Class

Friend NotInheritable Class FormType
    Protected Friend Shared ReadOnly lastCaption As FormType
End Class

Friend NotInheritable Class [Function]
    Protected Friend Shared ReadOnly lastCaption As [Function]
End Class

Friend NotInheritable Class FunctionAttribute
    Friend Shared ReadOnly lastCaption As FunctionAttribute
End Class

Friend NotInheritable Class FunctionCollection
    Protected Friend Shared ReadOnly lastCaption As FunctionCollection
End Class

Friend NotInheritable Class FunctionContext
    Protected Friend Shared ReadOnly lastCaption As FunctionContext
End Class

Friend NotInheritable Class FunctionConverter
    Protected Friend Shared ReadOnly lastCaption As FunctionConverter
End Class

Friend NotInheritable Class FunctionDesigner
    Protected Friend Shared ReadOnly lastCaption As FunctionDesigner
End Class

Friend NotInheritable Class FunctionDictionary
    Protected Friend Shared ReadOnly lastCaption As FunctionDictionary
End Class

Friend NotInheritable Class FunctionLayout
    Protected Friend Shared ReadOnly lastCaption As FunctionLayout
    ''' <summary>
    ''' Replaces the panel referenced by the form's PanelMain member with the one given.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.PanelEx)
        form.PanelMain = value
    End Sub
End Class


Friend NotInheritable Class FunctionManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionManagerRegistryOptions
    ''' <summary>
    ''' Assigns the grid column to the PathEditor's Column3 member; in this file it is the only
    ''' helper that works on a PathEditor.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As PathEditor, ByVal value As Global.System.Windows.Forms.DataGridViewTextBoxColumn)
        form.Column3 = value
    End Sub
End Class

Friend NotInheritable Class FunctionProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionProviderRegistryOptions
    ''' <summary>
    ''' Sets only the bottom edge of the padding, so Top, Left and Right keep their current values.
    ''' The integer is passed on unchanged, and a negative or very large value is not rejected here.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal padding As DevComponents.DotNetBar.ItemPadding, ByVal value As Integer)
        padding.Bottom = value
    End Sub
End Class


Friend NotInheritable Class FunctionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As FunctionRegistryOptions
    ''' <summary>
    ''' Returns the QueueProvider's LabelX17 member as it stands. Nothing is created or checked
    ''' here, so a member holding Nothing yields Nothing.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX17
    End Function
End Class





Friend NotInheritable Class FunctionTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As FunctionTreeSelectionSite
    ''' <summary>
    ''' Casts the object to an AdvTree Node with no conversion. A Node or any subclass comes back as
    ''' the same object, and Nothing comes back as Nothing. Anything else, a String for instance,
    ''' raises InvalidCastException, so values taken from untyped sources such as a Tag or an event
    ''' sender need a known type first.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Object) As DevComponents.AdvTree.Node
        Return DirectCast(value, DevComponents.AdvTree.Node)
    End Function
End Class
