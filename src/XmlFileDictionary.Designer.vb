<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class XmlFileDictionary
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Title = New DevComponents.DotNetBar.LabelX()
        Me.Label_Count = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'Label_Title
        '
        '
        '
        '
        Me.Label_Title.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Title.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Title.Font = New System.Drawing.Font("", 10.5!)
        Me.Label_Title.Location = New System.Drawing.Point(0, 0)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.PaddingLeft = 5
        Me.Label_Title.Size = New System.Drawing.Size(175, 66)
        Me.Label_Title.TabIndex = 0
        '
        'Label_Count
        '
        '
        '
        '
        Me.Label_Count.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Count.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label_Count.Font = New System.Drawing.Font("", 10.5!)
        Me.Label_Count.Location = New System.Drawing.Point(0, 66)
        Me.Label_Count.Name = "Label_Count"
        Me.Label_Count.PaddingRight = 5
        Me.Label_Count.Size = New System.Drawing.Size(175, 34)
        Me.Label_Count.TabIndex = 1
        Me.Label_Count.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'XmlFileDictionary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Label_Title)
        Me.Controls.Add(Me.Label_Count)
        Me.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Name = "XmlFileDictionary"
        Me.Size = New System.Drawing.Size(175, 100)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label_Title As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_Count As DevComponents.DotNetBar.LabelX

End Class
