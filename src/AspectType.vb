' Defines the code side of a designer-built user control that lays out a detail view from
' DevComponents DotNetBar controls: title, uploader and date labels, like, dislike and download
' counts, action buttons, description and comments tabs, and image navigation buttons. The
' constructor builds the controls first, then stores the objects passed in, takes one image from
' the control's image list, and calls two helpers. Dispose releases the designer's component
' container before handing off to the base control's cleanup. Two fields take their starting
' values from application settings when the control is created.
Imports System
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Threading.Thread
Imports System.Xml.Serialization
Imports ICSharpCode.SharpZipLib.Zip
Imports Newtonsoft
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AspectType
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base UserControl still releases its window handle and
        ' child controls even if disposing the container throws.
        Try
            ' Managed components are released only on an explicit Dispose call. During
            ' finalization, when disposing is False, they may already have been collected, so they
            ' are left alone.
            If disposing Then
                If Not (lastCaption Is Nothing) Then
                    lastCaption.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private lastCaption As System.ComponentModel.IContainer

    Friend WithEvents MainPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ThisUsersFilesButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents PostDateLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents OptionsPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ShareButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ShareButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents FavoriteButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FavoriteButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DislikeButtibPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DislikeButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DownloadButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DownloadButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ReportButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ReportButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LikeButtonPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LikeButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents GameInfoSuperTabControlPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents AdvTree As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents CommentsSuperTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents DescriptionSuperTabControlPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DesTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents DescriptionSuperTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SizeLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents AddReviewButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents InfoPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TitleLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents MenuPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents UploaderLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents BackButton As System.Windows.Forms.PictureBox
    Friend WithEvents LikesDownloadsPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DownloadsLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents DislikesLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents LikesLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ImageBackButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImageForwardButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker

    Private propStore As PathEditor
    Private cache As RegistryQueue
    Private collapsedItems As String()
    Private gameProp As System.Drawing.Image
    ''' <summary>
    ''' Read once from application settings when the instance is created. Field initializers run
    ''' before the rest of the constructor body, so this value is already set when
    ''' InitializeComponent executes.
    ''' </summary>
    Private ImageNumber As Integer = My.Settings.AddOnScreenIndex
    Private xmlList As String()
    ''' <summary>
    ''' Also taken from settings at creation time. Later changes to that setting do not update this
    ''' field.
    ''' </summary>
    Private positive As Boolean = My.Settings.LimitTextBoxLength


    ''' <summary>
    ''' Runs its steps in a fixed order. InitializeComponent must come first because a later line
    ''' reads ImageList1, which it creates.
    ''' </summary>
    Public Sub New(ByVal cache As RegistryQueue, ByVal propStore As PathEditor, ByVal collapsedItems As String())

        ' This call is required by the designer.
        InitializeComponent()
        _Load = cache
        Me.propStore = propStore
        _Resolver = collapsedItems
        ' Index 4 selects the fifth image in the designer-filled list. The list must hold at least
        ' five images, or this line throws ArgumentOutOfRangeException.
        _ExtractedImageDds = ImageList1.Images(4)
        ' Both helper calls come after every assignment above, so any field they read is already
        ' set when they run.
        Dim creationIndex As Integer = GetPictureIndex()
        Dim templateList As String() = ExtractImagesFromDdsFiles()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
