<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BookmarkManager
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    'Métodos internos da implementação IDisposable
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso Me.components IsNot Nothing Then
                Me.components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    '''Obrigatório para designer do Windows
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TitleLabel = New DevComponents.DotNetBar.LabelX()
        Me.RemainingLabel = New DevComponents.DotNetBar.LabelX()
        Me.PercentLabel = New DevComponents.DotNetBar.LabelX()
        Me.ProgressBar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.TitleLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TitleLabel.Font = New System.Drawing.Font("Segoe UI Light", 12.0!)
        Me.TitleLabel.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Location = New System.Drawing.Point(12, 66)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(504, 23)
        Me.TitleLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TitleLabel.TabIndex = 2
        Me.TitleLabel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'RemainingLabel
        '
        Me.RemainingLabel.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.RemainingLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RemainingLabel.Font = New System.Drawing.Font("Segoe UI Light", 9.75!)
        Me.RemainingLabel.ForeColor = System.Drawing.Color.Black
        Me.RemainingLabel.Location = New System.Drawing.Point(12, 148)
        Me.RemainingLabel.Name = "RemainingLabel"
        Me.RemainingLabel.Size = New System.Drawing.Size(504, 23)
        Me.RemainingLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RemainingLabel.TabIndex = 3
        Me.RemainingLabel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PercentLabel
        '
        Me.PercentLabel.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.PercentLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PercentLabel.Font = New System.Drawing.Font("Segoe UI Light", 9.75!)
        Me.PercentLabel.ForeColor = System.Drawing.Color.Black
        Me.PercentLabel.Location = New System.Drawing.Point(12, 245)
        Me.PercentLabel.Name = "PercentLabel"
        Me.PercentLabel.Size = New System.Drawing.Size(484, 23)
        Me.PercentLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PercentLabel.TabIndex = 4
        '
        'ProgressBar
        '
        Me.ProgressBar.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ProgressBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBar.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar.Location = New System.Drawing.Point(12, 218)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(504, 21)
        Me.ProgressBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ProgressBar.TabIndex = 5
        '
        'BookmarkManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 284)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.RemainingLabel)
        Me.Controls.Add(Me.PercentLabel)
        Me.Controls.Add(Me.ProgressBar)
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(544, 323)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(544, 323)
        Me.Name = "BookmarkManager"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Updating..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TitleLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents RemainingLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents PercentLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProgressBar As DevComponents.DotNetBar.Controls.ProgressBarX
End Class
