' Wraps single operations in Shared ProcessProject methods that callers reach through a class
' name. They set properties on DotNetBar, AdvTree and Windows Forms objects, read controls held by
' form objects, read a point's vertical coordinate and pad text on the right. Each method runs
' exactly one statement, keeps no state and calls no other, so the methods can be called in any
' order. When the first argument is a reference type and is Nothing, the call throws
' NullReferenceException before anything changes.
#Region " Classes "


Friend NotInheritable Class ActionCollection
    Protected Friend Shared ReadOnly lastCaption As ActionCollection
    ''' <summary>
    ''' Stores value in the FunctionStream object's ElementStyle2 member without any check, so a
    ''' Nothing value passes straight through to that member.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal form As FunctionStream, ByVal value As DevComponents.DotNetBar.ElementStyle)
        form.ElementStyle2 = value
    End Sub
End Class

Friend NotInheritable Class ActionContextRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionContextRegistryOptions
    ''' <summary>
    ''' Returns the IntegerInput held in the form's Input_Shops_Main_6 member. IntegerInput is a
    ''' class, so the caller gets a reference, and edits made through the result act on that same
    ''' control object.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal form As QueueProvider) As DevComponents.Editors.IntegerInput
        Return form.Input_Shops_Main_6
    End Function
End Class




Friend NotInheritable Class ActionListSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionListSelectionSite
    ''' <summary>
    ''' Sets the slider's Value directly. This method applies no range check of its own against the
    ''' slider's minimum or maximum.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal item As DevComponents.DotNetBar.SliderItem, ByVal value As Integer)
        item.Value = value
    End Sub
End Class


Friend NotInheritable Class ActionProvider
    Protected Friend Shared ReadOnly lastCaption As ActionProvider
    ''' <summary>
    ''' Replaces the tree's NodesConnector with the given connector. If the same connector object is
    ''' passed to several trees, they all share that one instance, and a change to it is seen by
    ''' each of them.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal tree As DevComponents.AdvTree.AdvTree, ByVal connector As DevComponents.AdvTree.NodeConnector)
        tree.NodesConnector = connector
    End Sub
End Class


Friend NotInheritable Class ActionSerializerRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionSerializerRegistryOptions
    ''' <summary>
    ''' Pads on the right until the result is totalWidth characters long. For example, "ab" with
    ''' width 5 and "."c gives "ab...". A width at or below the text's length returns the text
    ''' unchanged, and a negative width raises ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal text As String, ByVal totalWidth As Integer, ByVal paddingChar As Char) As String
        Return text.PadRight(totalWidth, paddingChar)
    End Function
End Class

Friend NotInheritable Class ActionSet
    Protected Friend Shared ReadOnly lastCaption As ActionSet
    ''' <summary>
    ''' Assigns the lower bound of the DoubleInput. The method passes the value through without
    ''' comparing it to the control's current maximum.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal input As DevComponents.Editors.DoubleInput, ByVal value As Double)
        input.MinValue = value
    End Sub
End Class


''' <summary>
''' Every class in this file is NotInheritable and holds one Shared ReadOnly field typed as the
''' class itself. Only the declaration initializer or a Shared Sub New may assign such a field.
''' Until one does, it reads as Nothing, so a member access through it throws.
''' </summary>
Friend NotInheritable Class ActionStack
    Protected Friend Shared ReadOnly lastCaption As ActionStack
End Class

Friend NotInheritable Class ActionStackRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionStackRegistryOptions
End Class

Friend NotInheritable Class ActionStreamRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionStreamRegistryOptions
End Class

Friend NotInheritable Class ActionStreamSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionStreamSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.SliderItem
        Return form.Slider_Cleanliness
    End Function
End Class

Friend NotInheritable Class ActionTable
    Protected Friend Shared ReadOnly lastCaption As ActionTable
    ''' <summary>
    ''' Sets the control's ForeColor. Passing Color.Empty makes a Windows Forms control fall back to
    ''' its parent's fore color instead of a fixed one.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Global.System.Drawing.Color)
        control.ForeColor = value
    End Sub
End Class

Friend NotInheritable Class ActionTableRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionTableRegistryOptions
End Class

Friend NotInheritable Class ActionTableSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionTableSelectionSite
End Class

Friend NotInheritable Class ActionTokenRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionTokenRegistryOptions
End Class

Friend NotInheritable Class ActionTokenSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionTokenSelectionSite
    Friend Shared Function ProcessProject(ByVal form As ProjectDictionary) As DevComponents.DotNetBar.ButtonX
        Return form.Button_Rename
    End Function
End Class

Friend NotInheritable Class ActionTreeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionTreeRegistryOptions
End Class

Friend NotInheritable Class ActionTreeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionTreeSelectionSite
End Class

Friend NotInheritable Class ActionType
    ''' <summary>
    ''' This field is Friend where its neighbours are Protected Friend. In a NotInheritable
    ''' class both reach exactly the same code, the whole assembly, so the difference changes no
    ''' caller.
    ''' </summary>
    Friend Shared ReadOnly lastCaption As ActionType
    ''' <summary>
    ''' Reads only the vertical coordinate, so a Point with X 10 and Y 25 returns 25. Point is a
    ''' structure passed ByVal, which means the caller's value cannot change and the argument can
    ''' never be Nothing. An unset Point gives 0.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal point As Global.System.Drawing.Point) As Integer
        Return point.Y
    End Function
End Class

Friend NotInheritable Class ActionTypeRegistryOptions
    Protected Friend Shared ReadOnly lastCaption As ActionTypeRegistryOptions
End Class

Friend NotInheritable Class ActionTypeSelectionSite
    Protected Friend Shared ReadOnly lastCaption As ActionTypeSelectionSite
End Class

#End Region
