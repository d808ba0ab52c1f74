<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PcitureProvider
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Main = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Okay = New DevComponents.DotNetBar.ButtonX()
        Me.RichTextBox_Message = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Panel_Main.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Main
        '
        Me.Panel_Main.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Main.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Main.Controls.Add(Me.RichTextBox_Message)
        Me.Panel_Main.Controls.Add(Me.PanelEx3)
        Me.Panel_Main.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Main.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Main.Name = "Panel_Main"
        Me.Panel_Main.Size = New System.Drawing.Size(384, 211)
        Me.Panel_Main.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Main.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel_Main.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel_Main.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Main.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel_Main.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Main.Style.GradientAngle = 90
        Me.Panel_Main.TabIndex = 0
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.Button_Okay)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx3.Location = New System.Drawing.Point(0, 181)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(384, 30)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 1
        '
        'Button_Okay
        '
        Me.Button_Okay.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Okay.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button_Okay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Okay.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button_Okay.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.Button_Okay.Location = New System.Drawing.Point(284, 0)
        Me.Button_Okay.Name = "Button_Okay"
        Me.Button_Okay.Size = New System.Drawing.Size(100, 30)
        Me.Button_Okay.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button_Okay.TabIndex = 0
        Me.Button_Okay.Text = "OK"
        Me.Button_Okay.TextColor = System.Drawing.Color.White
        '
        'RichTextBox_Message
        '
        Me.RichTextBox_Message.BackColor = System.Drawing.Color.White
        Me.RichTextBox_Message.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RichTextBox_Message.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.RichTextBox_Message.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.RichTextBox_Message.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RichTextBox_Message.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Message.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox_Message.Name = "RichTextBox_Message"
        Me.RichTextBox_Message.ReadOnly = True
        Me.RichTextBox_Message.Rtf = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Segoe UI;}}" & vbCrLf & "\viewkind4\uc1\pard\f0\fs17\par" & vbCrLf & "}" & vbCrLf
        Me.RichTextBox_Message.ShortcutsEnabled = False
        Me.RichTextBox_Message.Size = New System.Drawing.Size(384, 181)
        Me.RichTextBox_Message.TabIndex = 0
        '
        'PcitureProvider
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 211)
        Me.Controls.Add(Me.Panel_Main)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PcitureProvider"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.Panel_Main.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_Main As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_Okay As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RichTextBox_Message As DevComponents.DotNetBar.Controls.RichTextBoxEx
End Class
