<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TreeNodeManager
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Formularz przesłania metodę dispose, aby wyczyścić listę składników.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy używać do modyfikacji formularzy Edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Main = New DevComponents.DotNetBar.PanelEx()
        Me.SaveSlotComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.SubmitButton = New DevComponents.DotNetBar.ButtonX()
        Me.Panel_Main.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Main
        '
        Me.Panel_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Main.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Main.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Main.Controls.Add(Me.PanelEx1)
        Me.Panel_Main.Controls.Add(Me.SaveSlotComboBox)
        Me.Panel_Main.Controls.Add(Me.LabelX1)
        Me.Panel_Main.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Main.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Main.Name = "Panel_Main"
        Me.Panel_Main.Size = New System.Drawing.Size(378, 261)
        Me.Panel_Main.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Main.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.Panel_Main.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.Panel_Main.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.Panel_Main.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Main.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Panel_Main.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Main.Style.GradientAngle = 90
        Me.Panel_Main.TabIndex = 0
        '
        'SaveSlotComboBox
        '
        Me.SaveSlotComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveSlotComboBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveSlotComboBox.DisplayMember = "Text"
        Me.SaveSlotComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SaveSlotComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SaveSlotComboBox.ForeColor = System.Drawing.Color.Black
        Me.SaveSlotComboBox.FormattingEnabled = True
        Me.SaveSlotComboBox.ItemHeight = 15
        Me.SaveSlotComboBox.Location = New System.Drawing.Point(96, 40)
        Me.SaveSlotComboBox.Name = "SaveSlotComboBox"
        Me.SaveSlotComboBox.Size = New System.Drawing.Size(223, 21)
        Me.SaveSlotComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SaveSlotComboBox.TabIndex = 15
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.Location = New System.Drawing.Point(15, 38)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.PaddingLeft = 5
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 14
        Me.LabelX1.Text = "Select player: "
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.SubmitButton)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(338, 38)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(28, 23)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 16
        '
        'SubmitButton
        '
        Me.SubmitButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SubmitButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.SubmitButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SubmitButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SubmitButton.Location = New System.Drawing.Point(0, 0)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(28, 23)
        Me.SubmitButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SubmitButton.TabIndex = 17
        Me.SubmitButton.Text = "->"
        Me.SubmitButton.TextColor = System.Drawing.Color.White
        '
        'TreeNodeManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 261)
        Me.Controls.Add(Me.Panel_Main)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TreeNodeManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select save slot"
        Me.Panel_Main.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Main As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SaveSlotComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SubmitButton As DevComponents.DotNetBar.ButtonX
End Class
