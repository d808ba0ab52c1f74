' Stand-in for DevComponents DotNetBar, written from the program's callers: styling types and enums (stored, not drawn).

Namespace DevComponents.DotNetBar

    Public Enum eBackgroundImagePosition
        Tile
        Center
        Stretch
    End Enum

    Public Enum eBorderSide
        Left
        Top
        Bottom
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        RaisedInner
        Etched
        DoubleLine
    End Enum

    Public Enum eButtonColor
        OrangeWithBackground
        Blue
        Flat
        Office2007WithBackground
        BlueWithBackground
        BlueOrb
        Orange
        Magenta
        MagentaWithBackground
    End Enum

    ' Only reached through hidden integer casts; the member name is a placeholder.
    Public Enum eButtonStyle
        [Default]
    End Enum

    Public Enum eColorSchemePart
        PanelText
        PanelBorder
        ButtonText
        ItemText
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eDockSide
        Document
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
        Office2007
        Office2010
        Metro
        VS2005
        VisualStudio2012Light
        Auto
        Office2010Black
    End Enum

    Public Enum eImagePosition
        Top
    End Enum

    ' Only reached through hidden integer casts; the member names are placeholders.
    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum eStyle
        Metro
    End Enum

    Public Enum eShortcut
        F2
    End Enum

    Public Enum eStyleBackgroundImage
        Tile
        Center
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Etched
    End Enum

    Public Enum eSuperTabLayoutType
        Wrap
    End Enum

    Public Enum eSuperTabStyle
        Office2010BackstageBlue
        Office2007
    End Enum

    Public Enum eTabStripAlignment
        Top
    End Enum

    Public Enum eToastGlowColor
        Blue
        Orange
    End Enum

    Public Enum eToastPosition
        MiddleCenter
    End Enum

    Public Enum eTooltipColor
        [Default]
        Gray
        Office2003
        Lemon
        Yellow
        Office2010Orange
        Office2010Yellow
        [System]
    End Enum

    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>PanelEx.Style. PanelEx reads these when it paints.</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public Property BackColor1 As New ColorEx()
        Public Property BackColor2 As New ColorEx()
        Public Property BorderColor As New ColorEx()
        Public Property ForeColor As New ColorEx()
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eBackgroundImagePosition
    End Class

    Public Class ElementStyle
        Inherits Component
        Public Property Name As String
        Public Property [Class] As String
        Public Property Description As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorGradientAngle As Integer
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eStyleBackgroundImage
        Public Property TextColor As Color = Color.Empty
        Public Property Border As eStyleBorderType
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderColor2 As Color = Color.Empty
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeftColor As Color = Color.Empty
        Public Property BorderTopColor As Color = Color.Empty
        Public Property BorderRightColor As Color = Color.Empty
        Public Property BorderBottomColor As Color = Color.Empty
        Public Property BorderLeftWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingBottom As Integer
    End Class

    Public Class ElementStyleCollection
        Inherits System.Collections.ObjectModel.Collection(Of ElementStyle)
        Public Shadows Function Add(ByVal style As ElementStyle) As Integer
            MyBase.Add(style)
            Return Count - 1
        End Function
    End Class

    Public Class StyleManager
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ManagerStyle As eStyle
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Structure MetroColorGeneratorParameters
        Private ReadOnly _canvas As Color
        Private ReadOnly _base As Color
        Public Sub New(ByVal canvasColor As Color, ByVal baseColor As Color)
            _canvas = canvasColor
            _base = baseColor
        End Sub
    End Structure
End Namespace

' Namespaces the program imports without using any of their types.
Namespace DevComponents.DotNetBar.Rendering
    Public NotInheritable Class RenderingNamespace
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.SuperGrid
    Public NotInheritable Class SuperGridNamespace
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace DevComponents.Editors.DateTimeAdv
    Public NotInheritable Class DateTimeAdvNamespace
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace DevComponents.Rendering
    Public NotInheritable Class RenderingNamespace
        Private Sub New()
        End Sub
    End Class
End Namespace
