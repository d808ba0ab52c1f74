' Declares a set of sealed classes in paired regions, and most of them hold nothing but a shared
' read-only field typed as the class itself. Three classes also carry one shared helper each, and
' every helper does a single operation on the argument it is given. One sets a text color on a
' DotNetBar switch button, one ends an operating-system process, and one hands back a combo box
' held by a QueueProvider form. None of the helpers reads or writes the shared fields, so they
' share no state and can be called in any order.
#Region "Bitmap"
NotInheritable Class Bitmap
    ''' <summary>
    ''' Because the class is NotInheritable, no subclass can exist, so Protected adds nothing here
    ''' and the field is reachable exactly as a Friend member would be. It is ReadOnly with no
    ''' initializer, so only a shared constructor of this class could give it a value other than
    ''' Nothing. Every similar field below follows the same pattern.
    ''' </summary>
    Protected Friend Shared ReadOnly lastCaption As Bitmap
End Class
#End Region

#Region "BitmapList"
NotInheritable Class BitmapListRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapListRegistryOptions
End Class

NotInheritable Class BitmapListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapListSelectionSite
End Class
#End Region

#Region "BitmapAttribute"
NotInheritable Class BitmapAttribute
    Protected Friend Shared ReadOnly lastCaption As BitmapAttribute
End Class

NotInheritable Class BitmapAttributeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapAttributeRegistryOptions
End Class

NotInheritable Class BitmapAttributeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapAttributeSelectionSite
End Class
#End Region

#Region "BitmapCollection"
NotInheritable Class BitmapCollection
    Protected Friend Shared ReadOnly lastCaption As BitmapCollection
End Class

NotInheritable Class BitmapCollectionRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapCollectionRegistryOptions
End Class

NotInheritable Class BitmapCollectionSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapCollectionSelectionSite
End Class
#End Region

#Region "BitmapLayout"
NotInheritable Class BitmapLayoutRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapLayoutRegistryOptions
End Class

NotInheritable Class BitmapLayoutSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapLayoutSelectionSite
End Class
#End Region

#Region "BitmapInfo"
NotInheritable Class BitmapInfo
    Protected Friend Shared ReadOnly lastCaption As BitmapInfo
End Class

NotInheritable Class BitmapInfoRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapInfoRegistryOptions
    ''' <summary>
    ''' Copies value straight into OnTextColor with no check or conversion, so any Color is
    ''' accepted, including Color.Empty. Passing Nothing for item raises a NullReferenceException at
    ''' the assignment.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SwitchButtonItem, ByVal value As Global.System.Drawing.Color)
        item.OnTextColor = value
    End Sub
End Class
#End Region

#Region "BitmapDictionary"
NotInheritable Class BitmapDictionary
    Protected Friend Shared ReadOnly lastCaption As BitmapDictionary
End Class

NotInheritable Class BitmapDictionaryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapDictionaryRegistryOptions
End Class
#End Region

#Region "BitmapHelper"
NotInheritable Class BitmapHelper
    Protected Friend Shared ReadOnly lastCaption As BitmapHelper
End Class

NotInheritable Class BitmapHelperRegistryOptions
    ''' <summary>
    ''' Declared Friend, not Protected Friend, but in a sealed class both reach the same code, so
    ''' the two forms behave alike.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As BitmapHelperRegistryOptions
End Class
#End Region

#Region "BitmapFactory"
NotInheritable Class BitmapFactory
    Protected Friend Shared ReadOnly lastCaption As BitmapFactory
End Class

NotInheritable Class BitmapFactoryRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapFactoryRegistryOptions
End Class
#End Region

#Region "BitmapDesigner"
NotInheritable Class BitmapDesigner
    Protected Friend Shared ReadOnly lastCaption As BitmapDesigner
End Class

NotInheritable Class BitmapDesignerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapDesignerRegistryOptions
End Class
#End Region

#Region "BitmapConverter"
NotInheritable Class BitmapConverter
    Protected Friend Shared ReadOnly lastCaption As BitmapConverter
End Class

NotInheritable Class BitmapConverterRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapConverterRegistryOptions
End Class
#End Region

#Region "BitmapContext"
NotInheritable Class BitmapContext
    Protected Friend Shared ReadOnly lastCaption As BitmapContext
End Class

NotInheritable Class BitmapContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapContextRegistryOptions
End Class
#End Region

#Region "BitmapInvoker"
NotInheritable Class BitmapInvoker
    Protected Friend Shared ReadOnly lastCaption As BitmapInvoker
End Class

NotInheritable Class BitmapInvokerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapInvokerRegistryOptions
End Class

NotInheritable Class BitmapInvokerSelectionSite
    ''' <summary>
    ''' This field is not ReadOnly and is typed AddinScope rather than its own class. Any code in
    ''' the assembly can reassign it at any time, so a reader cannot assume it keeps one value.
    ''' </summary>
    Friend Shared lastCaption As AddinScope
End Class
#End Region

#Region "BitmapLoader"
NotInheritable Class BitmapLoader
    Protected Friend Shared ReadOnly lastCaption As BitmapLoader
    ''' <summary>
    ''' Kill ends the process at once and gives it no chance to close cleanly, unlike
    ''' CloseMainWindow. The call can return before the process has fully exited, so a caller that
    ''' needs it gone should follow with WaitForExit. A Nothing argument throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal process As Global.System.Diagnostics.Process)
        process.Kill()
    End Sub
End Class

NotInheritable Class BitmapLoaderRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapLoaderRegistryOptions
End Class
#End Region

#Region "BitmapEventArgs"
NotInheritable Class BitmapEventArgs
    Protected Friend Shared ReadOnly lastCaption As BitmapEventArgs
End Class

NotInheritable Class BitmapEventArgsRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapEventArgsRegistryOptions
End Class
#End Region

#Region "BitmapEditor"
NotInheritable Class BitmapEditorRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As BitmapEditorRegistryOptions
    ''' <summary>
    ''' Returns the form's own ComboBox_Vignettes_Ambient_2 control, not a copy, so a caller that
    ''' changes the result changes what the form shows. A Nothing form throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return form.ComboBox_Vignettes_Ambient_2
    End Function
End Class

NotInheritable Class BitmapEditorSelectionSite
    Protected Friend Shared ReadOnly lastCaption As BitmapEditorSelectionSite
End Class
#End Region
