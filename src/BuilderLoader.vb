Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Public NotInheritable Class BuilderLoader

    ''' <summary>
    ''' Creates an item tile in the form of a user control rather than a PictureBox.
    ''' </summary>
    ''' <param name="itemImage">Image shown as the main picture of the item.</param>
    ''' <param name="ownedImage">Image shown on the owned marker while the item is owned.</param>
    ''' <param name="hash">Hash of the item.</param>
    ''' <param name="displayName">Name of the item shown on the label.</param>
    ''' <param name="isOwned">If true; the owned image is shown and the item starts as owned.</param>
    ''' <param name="comment">Text displayed on a tooltip.</param>
    ''' <param name="fontSize">Font size of the name label.</param>
    Public Sub New(ByVal itemImage As Image, ByVal ownedImage As Image, ByVal hash As UInteger, displayName As String, isOwned As Boolean,
                       Optional comment As String = Nothing,
                       Optional ByVal fontSize As Single = 17)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        FullImage = ownedImage
        Me.VehicleHash = hash
        Owned = isOwned
        ' PreviousOwned is set only here, so IsChanged always compares against the state the tile
        ' was created with, not the last saved state.
        Me.PreviousOwned = isOwned

        Label_Name.Font = New Font(Label_Name.Font.FontFamily, fontSize)
        Label_Name.Text = displayName
        PictureBox_Weapon.Image = itemImage

        If isOwned Then
            ' FullImage keeps ownedImage even when the item starts unowned, so a later toggle or
            ' SetState(True) can still show it.
            PictureBox_Owned.Image = ownedImage
        End If

        ' The owned-marker hint is only attached when a comment is given; without one the tile has
        ' no tooltips at all.
        If Not String.IsNullOrEmpty(comment) Then
            Dim tooltip As New SuperTooltipInfo
            tooltip.Color = eTooltipColor.Yellow
            tooltip.BodyText = comment

            SuperTooltip.SetSuperTooltip(Me, tooltip)
            SuperTooltip.SetSuperTooltip(PictureBox1, tooltip)
            SuperTooltip.SetSuperTooltip(Label_Name, tooltip)

            tooltip = New SuperTooltipInfo
            tooltip.Color = eTooltipColor.Office2010Yellow
            tooltip.BodyText = "Click to toggle whether this item is owned."

            SuperTooltip.SetSuperTooltip(PictureBox_Owned, tooltip)
        End If
    End Sub

    Private FullImage As Image = Nothing
    Private VehicleHash As UInteger = 0
    Private Owned As Boolean = False
    Private PreviousOwned As Boolean = False
    Private ComponentReference As Node = Nothing

    ''' <summary>
    ''' Returns the tree node that hosts this control, creating it on first use.
    ''' </summary>
    ''' <returns></returns>
    Public Function ReturnNode() As Node
        ' The node is created once and cached, so every caller gets the same node hosting this
        ' tile.
        If ComponentReference IsNot Nothing Then
            Return ComponentReference
        Else
            ComponentReference = New Node()
            ComponentReference.Tag = Me
            ComponentReference.HostedControl = Me
            Return ComponentReference
        End If
    End Function

    ''' <summary>
    ''' Returns the hash of the item.
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property ReturnHash() As UInteger
        Get
            Return VehicleHash
        End Get
    End Property
    ''' <summary>
    ''' Returns the value of what state it is in: Owned or not.
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property ReturnState() As Boolean
        Get
            Return Owned
        End Get
    End Property

    ''' <summary>
    ''' Returns whether the owned state differs from the state the control was created with.
    ''' </summary>
    ''' <returns></returns>
    Public Function IsChanged() As Boolean
        If Owned = PreviousOwned Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Sets the item owned or not owned and updates the owned image.
    ''' </summary>
    ''' <param name="State"></param>
    Public Sub SetState(State As Boolean)
        If State Then
            Owned = True
            PictureBox_Owned.Image = FullImage
        Else
            Owned = False
            PictureBox_Owned.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same effect as SetState(Not Owned); PreviousOwned is untouched, so two clicks make IsChanged
    ''' False again.
    ''' </summary>
    Private Sub ToggleMe(sender As Object, e As EventArgs) Handles PictureBox_Owned.Click

        If Owned Then
            Owned = False
            PictureBox_Owned.Image = Nothing
        Else
            Owned = True
            PictureBox_Owned.Image = FullImage
        End If

    End Sub


    Public Sub ResetComponent()

        ' If ReturnNode was never called, ComponentReference is Nothing and the exception from
        ' this call is swallowed.
        Try
            ComponentReference.HostedControl = Nothing
        Catch ex As Exception
        End Try
        Try
            ComponentReference.Remove()
        Catch ex As Exception
        End Try

        FullImage = Nothing
        PictureBox_Owned.Image = Nothing
        PictureBox_Weapon.Image = Nothing

        VehicleHash = 0
        ' PreviousOwned is not reset, so after this IsChanged is True for a tile created as owned.
        Owned = False
        Me.Refresh()

    End Sub


End Class
