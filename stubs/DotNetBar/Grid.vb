' Stand-in for DevComponents DotNetBar, written from the program's callers: the grid and its input columns and cells.

Namespace DevComponents.DotNetBar.Controls

    Public Class DataGridViewX
        Inherits DataGridView
        Public Property SelectAllSignVisible As Boolean = True
    End Class

    Public Class DataGridViewIntegerInputCell
        Inherits DataGridViewTextBoxCell
        Public Overrides ReadOnly Property ValueType As Type
            Get
                Return GetType(Integer)
            End Get
        End Property
    End Class

    Public Class DataGridViewDoubleInputCell
        Inherits DataGridViewTextBoxCell
        Public Overrides ReadOnly Property ValueType As Type
            Get
                Return GetType(Double)
            End Get
        End Property
    End Class

    Public Class DataGridViewDateTimeInputCell
        Inherits DataGridViewTextBoxCell
        Public Overrides ReadOnly Property ValueType As Type
            Get
                Return GetType(Date)
            End Get
        End Property
    End Class

    Public Class DataGridViewComboBoxExCell
        Inherits DataGridViewComboBoxCell
    End Class

    Public Class DataGridViewCheckBoxXCell
        Inherits DataGridViewCheckBoxCell
    End Class

    Public Class DataGridViewIntegerInputColumn
        Inherits DataGridViewTextBoxColumn
        Public Sub New()
            CellTemplate = New DataGridViewIntegerInputCell()
        End Sub
    End Class

    Public Class DataGridViewDoubleInputColumn
        Inherits DataGridViewTextBoxColumn
        Public Sub New()
            CellTemplate = New DataGridViewDoubleInputCell()
        End Sub
        Public Property BackgroundStyle As New ElementStyle()
        Public Property Increment As Double = 1
        Public Property InputHorizontalAlignment As Editors.eHorizontalAlignment
        Public Property ShowUpDown As Boolean
    End Class

    Public Class DataGridViewDateTimeInputColumn
        Inherits DataGridViewTextBoxColumn
        Public Sub New()
            CellTemplate = New DataGridViewDateTimeInputCell()
        End Sub
    End Class

    Public Class DataGridViewComboBoxExColumn
        Inherits DataGridViewComboBoxColumn
        Public Sub New()
            CellTemplate = New DataGridViewComboBoxExCell()
        End Sub
    End Class

    Public Class DataGridViewCheckBoxXColumn
        Inherits DataGridViewCheckBoxColumn
        Public Sub New()
            CellTemplate = New DataGridViewCheckBoxXCell()
        End Sub
        Public Property Checked As Boolean
        Public Property CheckState As CheckState
        Public Property CheckValue As Object
    End Class

End Namespace
