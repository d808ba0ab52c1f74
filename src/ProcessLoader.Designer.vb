<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ProcessLoader
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    <System.Diagnostics.DebuggerNonUserCode()>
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TextBox_Search = New System.Windows.Forms.TextBox()
        Me.Grid_Items = New System.Windows.Forms.DataGridView()
        Me.Column_Add = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button_Add = New DevComponents.DotNetBar.ButtonX()
        CType(Me.Grid_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox_Search
        '
        Me.TextBox_Search.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Search.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_Search.Name = "TextBox_Search"
        Me.TextBox_Search.Size = New System.Drawing.Size(384, 20)
        Me.TextBox_Search.TabIndex = 0
        '
        'Grid_Items
        '
        Me.Grid_Items.AllowUserToAddRows = False
        Me.Grid_Items.AllowUserToDeleteRows = False
        Me.Grid_Items.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid_Items.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column_Add, Me.Column_Name, Me.Column_Amount})
        Me.Grid_Items.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Items.Location = New System.Drawing.Point(0, 20)
        Me.Grid_Items.Name = "Grid_Items"
        Me.Grid_Items.RowHeadersVisible = False
        Me.Grid_Items.Size = New System.Drawing.Size(384, 305)
        Me.Grid_Items.TabIndex = 1
        '
        'Column_Add
        '
        Me.Column_Add.FillWeight = 15.0!
        Me.Column_Add.Name = "Column_Add"
        '
        'Column_Name
        '
        Me.Column_Name.FillWeight = 65.0!
        Me.Column_Name.Name = "Column_Name"
        Me.Column_Name.ReadOnly = True
        '
        'Column_Amount
        '
        Me.Column_Amount.FillWeight = 20.0!
        Me.Column_Amount.Name = "Column_Amount"
        '
        'Button_Add
        '
        Me.Button_Add.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button_Add.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button_Add.Location = New System.Drawing.Point(0, 325)
        Me.Button_Add.Name = "Button_Add"
        Me.Button_Add.Size = New System.Drawing.Size(384, 36)
        Me.Button_Add.TabIndex = 2
        '
        'ProcessLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 361)
        Me.Controls.Add(Me.Grid_Items)
        Me.Controls.Add(Me.TextBox_Search)
        Me.Controls.Add(Me.Button_Add)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProcessLoader"
        Me.ShowIcon = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.Grid_Items, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox_Search As System.Windows.Forms.TextBox
    Friend WithEvents Grid_Items As System.Windows.Forms.DataGridView
    Friend WithEvents Column_Add As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button_Add As DevComponents.DotNetBar.ButtonX
End Class
