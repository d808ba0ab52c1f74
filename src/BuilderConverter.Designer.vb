<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuilderConverter
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ScreenIndexLabel = New System.Windows.Forms.Label()
        Me.ScreenIndexInput = New System.Windows.Forms.NumericUpDown()
        Me.LimitTextBoxLengthCheck = New System.Windows.Forms.CheckBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelButton_ = New System.Windows.Forms.Button()
        CType(Me.ScreenIndexInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScreenIndexLabel
        '
        Me.ScreenIndexLabel.AutoSize = True
        Me.ScreenIndexLabel.Location = New System.Drawing.Point(12, 16)
        Me.ScreenIndexLabel.Name = "ScreenIndexLabel"
        Me.ScreenIndexLabel.Size = New System.Drawing.Size(100, 13)
        Me.ScreenIndexLabel.TabIndex = 0
        Me.ScreenIndexLabel.Text = "AddOnScreenIndex"
        '
        'ScreenIndexInput
        '
        Me.ScreenIndexInput.Location = New System.Drawing.Point(160, 12)
        Me.ScreenIndexInput.Maximum = New Decimal(New Integer() {Integer.MaxValue, 0, 0, 0})
        Me.ScreenIndexInput.Name = "ScreenIndexInput"
        Me.ScreenIndexInput.Size = New System.Drawing.Size(100, 20)
        Me.ScreenIndexInput.TabIndex = 1
        '
        'LimitTextBoxLengthCheck
        '
        Me.LimitTextBoxLengthCheck.AutoSize = True
        Me.LimitTextBoxLengthCheck.Location = New System.Drawing.Point(12, 44)
        Me.LimitTextBoxLengthCheck.Name = "LimitTextBoxLengthCheck"
        Me.LimitTextBoxLengthCheck.Size = New System.Drawing.Size(130, 17)
        Me.LimitTextBoxLengthCheck.TabIndex = 2
        Me.LimitTextBoxLengthCheck.Text = "LimitTextBoxLength"
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(104, 76)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "OK"
        '
        'CancelButton_
        '
        Me.CancelButton_.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton_.Location = New System.Drawing.Point(185, 76)
        Me.CancelButton_.Name = "CancelButton_"
        Me.CancelButton_.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton_.TabIndex = 4
        Me.CancelButton_.Text = "Cancel"
        '
        'BuilderConverter
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelButton_
        Me.ClientSize = New System.Drawing.Size(272, 111)
        Me.Controls.Add(Me.ScreenIndexLabel)
        Me.Controls.Add(Me.ScreenIndexInput)
        Me.Controls.Add(Me.LimitTextBoxLengthCheck)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CancelButton_)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BuilderConverter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BuilderConverter"
        CType(Me.ScreenIndexInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ScreenIndexLabel As System.Windows.Forms.Label
    Friend WithEvents ScreenIndexInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents LimitTextBoxLengthCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton_ As System.Windows.Forms.Button
End Class
