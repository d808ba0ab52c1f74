''' <summary>
''' Gives the rest of the program one-line shared helpers that either read a control from a form or
''' store one into it (QueueProvider, FunctionStream, PathEditor, DriveTree), set a single property
''' on a control, or wrap a small library call such as a list lookup or a BitArray copy. The helpers
''' are spread over many sealed classes, and most of those classes hold nothing but a shared
''' ReadOnly field of their own type. That field has no initializer, so it starts as Nothing. Each
''' helper reads or writes only its arguments, so the calls need no set order. The only shared state
''' is the class-level fields.
''' </summary>
Friend NotInheritable Class ProjectAttribute
    ''' <summary>
    ''' Protected Friend on a NotInheritable class gives no extra reach through inheritance, so this
    ''' field is only visible inside the assembly, and it stays Nothing because nothing in this
    ''' class assigns it.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As ProjectAttribute
    ''' <summary>
    ''' Control.Name is the key that ControlCollection.Find and the string indexer of a Controls
    ''' collection match against. Renaming a control therefore changes which lookup string finds it,
    ''' and a control that has not been renamed keeps its old key.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal name As String)
        control.Name = name
    End Sub
    ''' <summary>
    ''' The body is the same assignment as ProcessProject above, so either method leaves the control
    ''' in the same state.
    ''' </summary>
    Friend Shared Sub DeployPackage(ByVal control As Global.System.Windows.Forms.Control, ByVal name As String)
        control.Name = name
    End Sub
End Class

Friend NotInheritable Class ProjectAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectAttributeRegistryOptions
    ''' <summary>
    ''' Hands back whatever LabelX reference the form holds in LabelX45 at the time of the call, and
    ''' creates nothing. If form is Nothing, the member access raises NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.LabelX
        Return form.LabelX45
    End Function
End Class

Friend NotInheritable Class ProjectCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectCollectionRegistryOptions
End Class

Friend NotInheritable Class ProjectContext
    Protected Friend Shared ReadOnly lastCaption As ProjectContext
    ''' <summary>
    ''' Replaces the reference the form keeps in SuperTabControlPanel3. ProjectToken.ProcessProject
    ''' writes SuperTabControlPanel12 on the same form type in the same way, and QueueType and
    ''' RegistryEditor read panels back from it.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabControlPanel)
        form.SuperTabControlPanel3 = value
    End Sub
End Class

Friend NotInheritable Class ProjectContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectContextRegistryOptions
End Class

Friend NotInheritable Class ProjectContextSelectionSite
    Friend Shared ReadOnly lastCaption As ProjectContextSelectionSite
End Class

Friend NotInheritable Class ProjectConverter
    Protected Friend Shared ReadOnly lastCaption As ProjectConverter
End Class

Friend NotInheritable Class ProjectConverterRegistryOptions
    Friend Shared ReadOnly lastCaption As ProjectConverterRegistryOptions
End Class

Friend NotInheritable Class ProjectDesigner
    Friend Shared ReadOnly lastCaption As ProjectDesigner
    ''' <summary>
    ''' Each call builds a new, empty Container. The caller owns it, and disposing the Container
    ''' also disposes every component added to it, so one Container should be made per owner and not
    ''' shared.
    ''' </summary>
    Friend Shared Function ProcessProject() As Global.System.ComponentModel.IContainer
        Return New Global.System.ComponentModel.Container()
    End Function
End Class

Friend NotInheritable Class ProjectDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectDesignerRegistryOptions
End Class

Friend NotInheritable Class ProjectDesignerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProjectDesignerSelectionSite
End Class

Friend NotInheritable Class ProjectDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectDictionaryRegistryOptions
    ''' <summary>
    ''' Returns the form's Input_Deed_Status IntegerInput by reference, so the caller reads or
    ''' changes the live control and not a copy of its value.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Deed_Status
    End Function
End Class

Friend NotInheritable Class ProjectDictionarySelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProjectDictionarySelectionSite
    ''' <summary>
    ''' The list indexer accepts only indexes from 0 to Count - 1 and raises
    ''' ArgumentOutOfRangeException otherwise. For a list of 3 items, index 2 returns the last item
    ''' and index 3 throws. QueueSerializer and RegistryTokenRegistryOptions carry the same body.
    ''' </summary>
    Friend Shared Function ProcessProject(Of T)(ByVal list As Global.System.Collections.Generic.List(Of T), ByVal index As Integer) As T
        Return list(index)
    End Function
End Class

Friend NotInheritable Class ProjectEditor
    Protected Friend Shared ReadOnly lastCaption As ProjectEditor
End Class

Friend NotInheritable Class ProjectEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectEditorRegistryOptions
End Class

Friend NotInheritable Class ProjectEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProjectEditorSelectionSite
End Class

Friend NotInheritable Class ProjectEventArgs
    Friend Shared ReadOnly lastCaption As ProjectEventArgs
End Class

Friend NotInheritable Class ProjectEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectEventArgsRegistryOptions
End Class

Friend NotInheritable Class ProjectFactory
    Protected Friend Shared ReadOnly lastCaption As ProjectFactory
End Class

Friend NotInheritable Class ProjectFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectFactoryRegistryOptions
    ''' <summary>
    ''' PathEditor and DriveTree each expose a member named LoadingPanel. Because the parameter
    ''' types differ, this method reads the PathEditor one and ProjectLoaderRegistryOptions reads
    ''' the DriveTree one.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As PathEditor) As DevComponents.DotNetBar.PanelEx
        Return form.LoadingPanel
    End Function
End Class

Friend NotInheritable Class ProjectHelperRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectHelperRegistryOptions
End Class

Friend NotInheritable Class ProjectHelperSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProjectHelperSelectionSite
End Class

Friend NotInheritable Class ProjectInfo
    Protected Friend Shared ReadOnly lastCaption As ProjectInfo
    ''' <summary>
    ''' Returns the ElementStyle object the form keeps in ElementStyle2. Since ElementStyle is a
    ''' class, changes made through the returned reference act on the form's own style object.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As FunctionStream) As DevComponents.DotNetBar.ElementStyle
        Return form.ElementStyle2
    End Function
End Class

Friend NotInheritable Class ProjectInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectInfoRegistryOptions
End Class

Friend NotInheritable Class ProjectInfoSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProjectInfoSelectionSite
End Class

Friend NotInheritable Class ProjectInvoker
    Protected Friend Shared ReadOnly lastCaption As ProjectInvoker
End Class

Friend NotInheritable Class ProjectInvokerRegistryOptions
    Friend Shared ReadOnly lastCaption As ProjectInvokerRegistryOptions
End Class

Friend NotInheritable Class ProjectLayout
    Protected Friend Shared ReadOnly lastCaption As ProjectLayout
End Class

Friend NotInheritable Class ProjectLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectLayoutRegistryOptions
End Class

Friend NotInheritable Class ProjectList
    Protected Friend Shared ReadOnly lastCaption As ProjectList
End Class

Friend NotInheritable Class ProjectListRegistryOptions
    Friend Shared ReadOnly lastCaption As ProjectListRegistryOptions
End Class

Friend NotInheritable Class ProjectLoader
    Protected Friend Shared ReadOnly lastCaption As ProjectLoader
End Class

Friend NotInheritable Class ProjectLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectLoaderRegistryOptions
    ''' <summary>
    ''' Same read as ProjectFactoryRegistryOptions, but on a DriveTree form, so the panel returned
    ''' belongs to that form.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As DriveTree) As DevComponents.DotNetBar.PanelEx
        Return form.LoadingPanel
    End Function
End Class

Friend NotInheritable Class ProjectManager
    Protected Friend Shared ReadOnly lastCaption As ProjectManager
End Class

Friend NotInheritable Class ProjectManagerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectManagerRegistryOptions
End Class

Friend NotInheritable Class ProjectManagerSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProjectManagerSelectionSite
End Class

Friend NotInheritable Class ProjectOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectOptions
End Class

Friend NotInheritable Class ProjectOptionsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectOptionsRegistryOptions
End Class

Friend NotInheritable Class ProjectProvider
    Protected Friend Shared ReadOnly lastCaption As ProjectProvider
End Class

Friend NotInheritable Class ProjectProviderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectProviderRegistryOptions
End Class

Friend NotInheritable Class ProjectQueue
    Protected Friend Shared ReadOnly lastCaption As ProjectQueue
End Class

Friend NotInheritable Class ProjectQueueRegistryOptions
    Friend Shared ReadOnly lastCaption As ProjectQueueRegistryOptions
End Class

Friend NotInheritable Class ProjectRegistryOptions
    Friend Shared ReadOnly lastCaption As ProjectRegistryOptions
End Class

Friend NotInheritable Class ProjectResolver
    Protected Friend Shared ReadOnly lastCaption As ProjectResolver
End Class

Friend NotInheritable Class ProjectResolverRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectResolverRegistryOptions
End Class

Friend NotInheritable Class ProjectScope
    Protected Friend Shared ReadOnly lastCaption As ProjectScope
End Class

Friend NotInheritable Class ProjectScopeRegistryOptions
    Friend Shared ReadOnly lastCaption As ProjectScopeRegistryOptions
End Class

Friend NotInheritable Class ProjectScopeSelectionSite
    ''' <summary>
    ''' Unlike the ReadOnly fields around it, this one can be reassigned at any time. It is a single
    ''' list shared by every caller in the process, it starts as Nothing, and List(Of T) does not
    ''' lock, so concurrent writers need their own synchronization.
    ''' </summary>
    Friend Shared lastCaption As List(Of Integer)
End Class

Friend NotInheritable Class ProjectSerializer
    Friend Shared ReadOnly lastCaption As ProjectSerializer
End Class

Friend NotInheritable Class ProjectSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectSerializerRegistryOptions
End Class

Friend NotInheritable Class ProjectService
    Protected Friend Shared ReadOnly lastCaption As ProjectService
End Class

Friend NotInheritable Class ProjectServiceRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectServiceRegistryOptions
End Class

Friend NotInheritable Class ProjectServiceSelectionSite
    Friend Shared ReadOnly lastCaption As ProjectServiceSelectionSite
End Class

Friend NotInheritable Class ProjectSet
    Protected Friend Shared ReadOnly lastCaption As ProjectSet
End Class

Friend NotInheritable Class ProjectSetRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectSetRegistryOptions
End Class

Friend NotInheritable Class ProjectSettings
    Protected Friend Shared ReadOnly lastCaption As ProjectSettings
    ''' <summary>
    ''' BitArray.CopyTo into a Byte array packs eight bits per byte, placing bit i in bytes(index +
    ''' i \ 8) at bit position i Mod 8. For example, a 10-bit array copied at index 3 fills bytes 3
    ''' and 4, with bits 8 and 9 landing in the two low bits of byte 4. The target must have room
    ''' for every byte written, or the call throws.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal bits As Global.System.Collections.BitArray, ByVal bytes As Byte(), ByVal index As Integer)
        bits.CopyTo(bytes, index)
    End Sub
End Class

Friend NotInheritable Class ProjectSettingsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectSettingsRegistryOptions
End Class

Friend NotInheritable Class ProjectSettingsSelectionSite
    ''' <summary>
    ''' A writable shared slot for one Exception. Each assignment overwrites the previous one, so
    ''' only the last stored exception is available, and it is Nothing until something stores one.
    ''' </summary>
    Friend Shared lastCaption As Exception
End Class

Friend NotInheritable Class ProjectSite
    Protected Friend Shared ReadOnly lastCaption As ProjectSite
End Class

Friend NotInheritable Class ProjectSiteRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectSiteRegistryOptions
End Class

Friend NotInheritable Class ProjectSiteSelectionSite
    Friend Shared ReadOnly lastCaption As ProjectSiteSelectionSite
End Class

Friend NotInheritable Class ProjectStack
    Protected Friend Shared ReadOnly lastCaption As ProjectStack
End Class

Friend NotInheritable Class ProjectStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectStackRegistryOptions
End Class

Friend NotInheritable Class ProjectStream
    Protected Friend Shared ReadOnly lastCaption As ProjectStream
End Class

Friend NotInheritable Class ProjectStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectStreamRegistryOptions
End Class

Friend NotInheritable Class ProjectTable
    Protected Friend Shared ReadOnly lastCaption As ProjectTable
End Class

Friend NotInheritable Class ProjectTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectTableRegistryOptions
    ''' <summary>
    ''' Setting Node.Expanded opens or collapses only this node. It does not change the Expanded
    ''' state of its child nodes.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal node As DevComponents.AdvTree.Node, ByVal expanded As Boolean)
        node.Expanded = expanded
    End Sub
End Class

Friend NotInheritable Class ProjectToken
    Protected Friend Shared ReadOnly lastCaption As ProjectToken
    ''' <summary>
    ''' Writes the form's SuperTabControlPanel12, the same member RegistryEditor.ProcessProject
    ''' returns. After this call, that reader yields value.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.SuperTabControlPanel)
        form.SuperTabControlPanel12 = value
    End Sub
End Class

Friend NotInheritable Class ProjectTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectTokenRegistryOptions
End Class

Friend NotInheritable Class ProjectTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProjectTokenSelectionSite
End Class

Friend NotInheritable Class ProjectTreeRegistryOptions
    Friend Shared ReadOnly lastCaption As ProjectTreeRegistryOptions
End Class

Friend NotInheritable Class ProjectTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ProjectTreeSelectionSite
End Class

Friend NotInheritable Class ProjectType
    Protected Friend Shared ReadOnly lastCaption As ProjectType
End Class

Friend NotInheritable Class ProjectTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ProjectTypeRegistryOptions
End Class
