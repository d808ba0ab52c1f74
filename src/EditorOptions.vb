' A user control that edits one typed option value, either a hexadecimal UInt32, an Int32, a
' Single or a Boolean, depending on which constructor runs. Each constructor records the starting
' value and a type code, then shows only the matching editor: PanelEx1 for the integers,
' Control_Double or Control_Bool. PropertyValue and ValueChanged later compare the editor's
' current value with that stored original. GetNode wraps the control in a tree node for hosting,
' and DisposeNode detaches and disposes both node and control.
Imports DevComponents.AdvTree

Partial Public NotInheritable Class EditorOptions : Inherits UserControl

#Region " Fields "
    Dim ValueUInt As UInt32
    Dim ValueInt As Int32
    Dim ValueSingle As Single
    Dim ValueBool As Boolean
    ''' <summary>
    ''' Type code set by the constructors: 1 UInt32, 2 Int32, 3 Single, 4 Boolean, with 0 meaning
    ''' none; it selects which stored field and editor the value methods compare.
    ''' </summary>
    Dim ValueType As Integer = 0
    ''' <summary>
    ''' Created on first GetNode call and cleared by DisposeNode.
    ''' </summary>
    Private LinkedNode As Node = Nothing
#End Region

#Region " Add Option "

    Public Sub New(ByVal Caption As String, ByVal Value As Int32, Optional ByVal Minimum As Int32 = Integer.MinValue, Optional ByVal Maximum As Int32 = Integer.MaxValue)

        ' This call is required by the designer.
        InitializeComponent()

        ValueType = 2
        ValueInt = Value
        ' Add any initialization after the InitializeComponent() call.
        Me.Label_Name.Font = GetFont(10.0F)
        Me.Label_Name.Text = Translate(Caption)

        Me.Control_Bool.Visible = False
        Me.Control_Double.Visible = False
        Me.PanelEx1.Visible = True
        Me.PanelEx1.BringToFront()

        ' The bounds default to the full Int32 range and are set before Value, so the range is in
        ' place when the starting value is assigned.
        Me.Control_Hash.Minimum = Minimum
        Me.Control_Hash.Maximum = Maximum
        Me.Control_Hash.Value = Value

    End Sub

    Public Sub New(ByVal Caption As String, ByVal Value As UInt32, Optional ByVal Minimum As UInt32 = UInt32.MinValue, Optional ByVal Maximum As UInt32 = UInt32.MaxValue)

        ' This call is required by the designer.
        InitializeComponent()

        ValueType = 1
        ValueUInt = Value
        ' Add any initialization after the InitializeComponent() call.
        Me.Label_Name.Font = GetFont(10.0F)
        Me.Label_Name.Text = Translate(Caption)
        Me.Label_0x.Font = Me.Label_Name.Font

        Me.Control_Bool.Visible = False
        Me.Control_Double.Visible = False
        Me.PanelEx1.Visible = True
        Me.PanelEx1.BringToFront()

        Me.Control_Hash.Minimum = Minimum
        Me.Control_Hash.Maximum = Maximum
        Me.Control_Hash.Value = Value
        ' UInt32 values are edited in hexadecimal, with Label_0x shown beside the name as the
        ' prefix.
        Me.Control_Hash.Hexadecimal = True
        Me.Label_0x.Visible = True
        ' Shrinks the name label by the prefix label's width plus a 4 pixel gap so the two fit in
        ' the same space.
        Me.Label_Name.Width = Me.Label_Name.Width - Me.Label_0x.Width - 4

    End Sub

    Public Sub New(ByVal Caption As String, ByVal Value As Single, Optional ByVal Minimum As Single = Single.MinValue, Optional ByVal Maximum As Single = Single.MaxValue)

        ' This call is required by the designer.
        InitializeComponent()

        ValueType = 3
        ValueSingle = Value
        ' Add any initialization after the InitializeComponent() call.
        Me.Label_Name.Font = GetFont(10.0F)
        Me.Label_Name.Text = Translate(Caption)

        Me.Control_Bool.Visible = False
        Me.PanelEx1.Visible = False
        Me.Control_Double.Visible = True
        Me.Control_Double.BringToFront()

        Me.Control_Double.MinValue = Minimum
        Me.Control_Double.MaxValue = Maximum
        ' The up and down arrows step the floating value by 0.1.
        Me.Control_Double.Increment = 0.1R
        Me.Control_Double.Value = Value

    End Sub

    Public Sub New(ByVal Caption As String, ByVal Value As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ValueType = 4
        ValueBool = Value
        ' Add any initialization after the InitializeComponent() call.
        Me.Label_Name.Font = GetFont(10.0F)
        Me.Label_Name.Text = Translate(Caption)

        Me.PanelEx1.Visible = False
        Me.Control_Double.Visible = False
        Me.Control_Bool.Visible = True
        Me.Control_Bool.BringToFront()

        Me.Control_Bool.Value = Value

    End Sub

#End Region

#Region " Values "

    ''' <summary>
    ''' Returns the editor's value only when it differs from the original, and otherwise returns 0,
    ''' so an unchanged option and one changed to zero look alike. ForceValue affects only the
    ''' Single case, where it returns the editor value unconverted.
    ''' </summary>
    Public Function PropertyValue(Optional ByVal ForceValue As Boolean = False) As Object
        If ValueType = 3 Then
            If ForceValue = True Then
                Return Me.Control_Double.Value
            Else
                ' Both sides are compared as Single strings, so differences finer than Single's
                ' printed precision count as unchanged; a Double 0.1 from the editor becomes
                ' Single 0.1 and matches a stored 0.1.
                If CSng(Me.Control_Double.Value.ToString).ToString <> ValueSingle.ToString Then
                    Return CSng(Me.Control_Double.Value.ToString)
                End If
            End If
        ElseIf ValueType = 4 Then
            If Me.Control_Bool.Value <> ValueBool Then
                Return Me.Control_Bool.Value
            End If
        ElseIf ValueType = 2 Then
            If Me.Control_Hash.Value <> ValueInt Then
                Return CInt(Me.Control_Hash.Value.ToString)
            End If
        ElseIf ValueType = 1 Then
            If Me.Control_Hash.Value <> ValueUInt Then
                Return CUInt(Me.Control_Hash.Value.ToString)
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Uses the same string comparisons as PropertyValue but reports only whether a change
    ''' happened; type code 0 always gives False.
    ''' </summary>
    Public Function ValueChanged() As Boolean
        If ValueType <> 0 Then
            If ValueType = 3 Then
                Dim NewSingle As Single = CSng(Me.Control_Double.Value.ToString)
                If NewSingle.ToString <> ValueSingle.ToString Then Return True
            ElseIf ValueType = 4 Then
                Dim NewBool As Boolean = Me.Control_Bool.Value
                If NewBool.ToString <> ValueBool.ToString Then Return True
            ElseIf ValueType = 2 Then
                Dim NewInt As Integer = CInt(Me.Control_Hash.Value.ToString)
                If NewInt.ToString <> ValueInt.ToString Then Return True
            ElseIf ValueType = 1 Then
                Dim NewUInt As UInteger = CUInt(Me.Control_Hash.Value.ToString)
                If NewUInt.ToString <> ValueUInt.ToString Then Return True
            End If
        End If
        Return False
    End Function

#End Region

#Region " Node "
    Public Sub DisposeNode()

        If LinkedNode IsNot Nothing Then

            ' The node is removed from its parent first so the tree no longer refers to it once it
            ' is disposed.
            If LinkedNode.Parent IsNot Nothing Then LinkedNode.Parent.Nodes.Remove(LinkedNode)

            ' HostedControl is cleared before the node is disposed so that disposing the node does
            ' not act on this control; the control is disposed separately below.
            LinkedNode.HostedControl = Nothing

            LinkedNode.Dispose()

        End If

        LinkedNode = Nothing

        Me.Dispose()
    End Sub

    Public Function GetNode() As Node

        ' Repeated calls return the same node, whose Tag and HostedControl both point back to this
        ' control.
        If LinkedNode IsNot Nothing Then Return LinkedNode

        LinkedNode = New Node()

        LinkedNode.Tag = Me

        LinkedNode.HostedControl = Me

        Return LinkedNode

    End Function

#End Region

#Region " Names used by the pages "
    ''' <summary>
    ''' Alternative names used by the pages, each forwarding straight to the method above.
    ''' </summary>
    Public Function ProcessProject(Optional ByVal ForceValue As Boolean = False) As Object
        Return PropertyValue(ForceValue)
    End Function

    Public Function ckz() As Boolean
        Return ValueChanged()
    End Function

    Public Function cla() As Node
        Return GetNode()
    End Function

    Public Sub DeployPackage()
        DisposeNode()
    End Sub

    ''' <summary>
    ''' Fonts and caption translation both come from ServerToken.
    ''' </summary>
    Private Shared Function GetFont(ByVal size As Single) As Font
        Return ServerToken.GetFont(size)
    End Function

    Private Shared Function Translate(ByVal text As String) As String
        Return ServerToken.GetText(text)
    End Function
#End Region

End Class
