' A user control for one challenge entry. It shows a picture, a completion switch and a shared
' tooltip, and raises CompletedChanged with its type and challenge indices when the switch is
' toggled by the user. cgd lazily builds one tree Node that hosts the control. ProcessProject sets
' the switch from code without raising the event, using the _Updating flag. DeployPackage tears
' down the node and image and disposes the control.
Imports DevComponents.AdvTree
Imports X3T_INFINITY

Partial Public NotInheritable Class PathHelper

    ''' <summary>
    ''' A value of -1 means unset; CompletedChanged is raised only when neither index is -1.
    ''' </summary>
    Private _TypeIndex As Integer = -1
    Private _ChallengeIndex As Integer = -1
    Private _Node As Node = Nothing
    Private _Image As System.Drawing.Image = Nothing
    ''' <summary>
    ''' True while ProcessProject sets the switch, so ValueChanged does not report that change.
    ''' </summary>
    Private _Updating As Boolean = False

    Public Delegate Sub DriveManager(ByVal TypeIndex As Integer, ByVal ChallengeIndex As Integer, ByVal Completed As Boolean)

    Public Event CompletedChanged As DriveManager

    ''' <summary>
    ''' The indices are assigned only at the end, so a ValueChanged caused by setting the switch
    ''' value during construction still sees -1 and raises no event.
    ''' </summary>
    Public Sub New(ByVal TypeIndex As Integer, ByVal ChallengeIndex As Integer, ByVal Completed As Boolean, ByVal Picture As System.Drawing.Image, ByVal Title As String, ByVal Description As String, ByVal Note As String)
        InitializeComponent()
        Dim Loader As BuilderSettings.SymbolConverter = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage(""))
        Dim Info As DevComponents.DotNetBar.SuperTooltipInfo
        Me.PictureBox_Image.Image = Loader.ProcessProject(New System.Drawing.Size(), 0)
        Me.PictureBox_Image.BackgroundImage = Picture
        Me.SwitchButton_Completed.Value = Completed
        ' This image, built from Picture with a 128 by 128 size, is kept so DeployPackage can
        ' dispose it.
        _Image = ServerToken.ProcessProject(Picture, New System.Drawing.Size(128, 128), True)
        Info = New DevComponents.DotNetBar.SuperTooltipInfo()
        Info.Color = DevComponents.DotNetBar.eTooltipColor.Office2003
        Info.HeaderText = Title
        Info.BodyText = Description
        ' A null or empty note leaves the tooltip footer unset.
        If Not String.IsNullOrEmpty(Note) Then
            If Note.ToLower().Contains(ServerToken.DeployPackage("")) Then
                Info.FooterText = Replace(Note, "", ServerToken.DeployPackage(""))
            Else
                Info.FooterText = Note
            End If
        End If
        Info.BodyImage = _Image
        ' One tooltip is attached to the control, the picture and the switch, so hovering over any
        ' of them shows it.
        Me.SuperTooltip.SetSuperTooltip(Me, Info)
        Me.SuperTooltip.SetSuperTooltip(Me.PictureBox_Image, Info)
        Me.SuperTooltip.SetSuperTooltip(Me.SwitchButton_Completed, Info)
        _TypeIndex = TypeIndex
        _ChallengeIndex = ChallengeIndex
    End Sub

    ''' <summary>
    ''' The indices stay -1 here, so toggling the switch never raises CompletedChanged.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Dim Loader As BuilderSettings.SymbolConverter = ServerToken.cip(ServerToken.DeployPackage("")).clo(ServerToken.DeployPackage(""))
        Me.Button_Back.Image = Loader.ProcessProject(New System.Drawing.Size(), 0)
        Me.Button_Back.Visible = True
        Me.Button_Back.BringToFront()
    End Sub

    Public ReadOnly Property TypeIndex As Integer
        Get
            Return _TypeIndex
        End Get
    End Property

    Public ReadOnly Property ChallengeIndex As Integer
        Get
            Return _ChallengeIndex
        End Get
    End Property

    ''' <summary>
    ''' Repeated calls return the cached node until DeployPackage clears it. Both Tag and
    ''' HostedControl point back to this control.
    ''' </summary>
    Public Function cgd() As Node
        If _Node IsNot Nothing Then
            Return _Node
        Else
            _Node = New Node()
            _Node.Tag = Me
            _Node.HostedControl = Me
            Return _Node
        End If
    End Function

    Private Sub SwitchButton_Completed_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SwitchButton_Completed.ValueChanged
        If Not _Updating Then
            If _TypeIndex <> -1 AndAlso _ChallengeIndex <> -1 Then
                RaiseEvent CompletedChanged(_TypeIndex, _ChallengeIndex, Me.SwitchButton_Completed.Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The value is assigned only when it differs, and _Updating suppresses the event for that
    ''' assignment.
    ''' </summary>
    Public Sub ProcessProject(ByVal Completed As Boolean)
        _Updating = True
        If Me.SwitchButton_Completed.Value <> Completed Then
            Me.SwitchButton_Completed.Value = Completed
        End If
        _Updating = False
    End Sub

    ''' <summary>
    ''' The indices are reset first, so a switch change during teardown raises no event. The Try
    ''' blocks absorb errors such as a null _Node when cgd was never called.
    ''' </summary>
    Public Sub DeployPackage()
        _TypeIndex = -1
        _ChallengeIndex = -1
        Try
            _Node.HostedControl = Nothing
            _Node.Tag = Nothing
        Catch ex As Exception
        End Try
        Try
            _Node.Dispose()
        Catch ex As Exception
        End Try
        _Node = Nothing
        Try
            _Image.Dispose()
        Catch ex As Exception
        End Try
        _Image = Nothing
        Me.PictureBox_Image.Image = Nothing
        Me.PictureBox_Image.BackgroundImage = Nothing
        Me.Dispose()
    End Sub
End Class
