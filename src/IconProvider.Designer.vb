<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IconProvider
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Me.components = New System.ComponentModel.Container()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox.Location = New System.Drawing.Point(5, 7)
        Me.PictureBox.MaximumSize = New System.Drawing.Size(543, 555)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(543, 555)
        Me.PictureBox.TabIndex = 1
        Me.PictureBox.TabStop = False
        '
        'Timer
        '
        Me.Timer.Interval = 3000
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.Gray
        Me.Line1.Location = New System.Drawing.Point(5, 7)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(1, 555)
        Me.Line1.TabIndex = 5
        Me.Line1.Text = "Line1"
        Me.Line1.Visible = False
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.Gray
        Me.Line2.Location = New System.Drawing.Point(547, 7)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(1, 555)
        Me.Line2.TabIndex = 6
        Me.Line2.Text = "Line2"
        Me.Line2.VerticalLine = True
        Me.Line2.Visible = False
        '
        'IconProvider
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PictureBox)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximumSize = New System.Drawing.Size(548, 569)
        Me.MinimumSize = New System.Drawing.Size(548, 569)
        Me.Name = "IconProvider"
        Me.Size = New System.Drawing.Size(548, 569)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
End Class
