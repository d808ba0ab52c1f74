' Stand-in for DevComponents DotNetBar, written from the program's callers: the Editors namespace (numeric inputs, combo items).

Namespace DevComponents.Editors

    Public Enum eHorizontalAlignment
        Left
    End Enum

    ''' <summary>Item of a ComboBoxEx; the box shows its Text.</summary>
    Public Class ComboItem
        Public Property Text As String
        Public Property ForeColor As Color = Color.Empty
        Public Property Image As Image
        Public Property Tag As Object

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class InputButtonSettings
        Public Property Shortcut As DotNetBar.eShortcut
    End Class

    ''' <summary>Integer input on a NumericUpDown; values outside MinValue..MaxValue are clamped.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown

        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
        End Sub

        Public Property BackgroundStyle As New DotNetBar.ElementStyle()
        Public Property ButtonFreeText As New InputButtonSettings()
        Public Property ShowUpDown As Boolean

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(ByVal v As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, CDec(v)))
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(ByVal v As Integer)
                Minimum = v
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(ByVal v As Integer)
                Maximum = v
            End Set
        End Property
    End Class

    ''' <summary>Floating point input on a NumericUpDown; values outside MinValue..MaxValue are clamped.</summary>
    Public Class DoubleInput
        Inherits NumericUpDown

        Private Const Limit As Double = 1.0E+27

        Public Sub New()
            DecimalPlaces = 6
            Minimum = CDec(-Limit)
            Maximum = CDec(Limit)
        End Sub

        Public Property BackgroundStyle As New DotNetBar.ElementStyle()
        Public Property ButtonFreeText As New InputButtonSettings()
        Public Property ShowUpDown As Boolean
        Public Property WatermarkColor As Color
        Public Property WatermarkText As String

        Private Shared Function ToDec(ByVal d As Double) As Decimal
            If Double.IsNaN(d) Then Return 0D
            Return CDec(Math.Max(-Limit, Math.Min(Limit, d)))
        End Function

        Public Shadows Property Value As Double
            Get
                Return CDbl(MyBase.Value)
            End Get
            Set(ByVal v As Double)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, ToDec(v)))
            End Set
        End Property

        Public Property MinValue As Double
            Get
                Return CDbl(Minimum)
            End Get
            Set(ByVal v As Double)
                Minimum = ToDec(v)
            End Set
        End Property

        Public Property MaxValue As Double
            Get
                Return CDbl(Maximum)
            End Get
            Set(ByVal v As Double)
                Maximum = ToDec(v)
            End Set
        End Property

        Public Shadows Property Increment As Double
            Get
                Return CDbl(MyBase.Increment)
            End Get
            Set(ByVal v As Double)
                MyBase.Increment = ToDec(v)
            End Set
        End Property

        ''' <summary>Shows the value without trailing zeros.</summary>
        Protected Overrides Sub UpdateEditText()
            If UserEdit Then ParseEditText()
            ChangingText = True
            Text = CDbl(MyBase.Value).ToString("0.######")
        End Sub
    End Class

End Namespace
