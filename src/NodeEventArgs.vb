' A control hosted in an AdvTree node shows the weapon held by a ProcessTree entry and lets the
' user swap it for another one chosen from a combo box. The constructor fills the labels, both
' pictures and the combo list from the emulator's Weapons. GetNode wraps the control in one cached
' node. A change of selection replaces currentGun.byx with a new ToolbarDictionary and marks the
' emulator modified. FlagsButton lists the bzc values plus bzb in a ContextHelper dialog. Reset
' frees the node and the control, so it must be the last call.
Partial Public NotInheritable Class NodeEventArgs
    Private activeEmulator As Emulator = Nothing
    Private currentGun As Emulator.MenuLoader.ProcessTree = Nothing
    Private treeNode As DevComponents.AdvTree.Node = Nothing

    Public Sub New(activeEmulator As Emulator, currentGun As Emulator.MenuLoader.ProcessTree)
        InitializeComponent()

        LabelX1.Font = ServerToken.GetFont(10.0F)
        LabelX2.Font = LabelX1.Font
        LabelX3.Font = LabelX1.Font
        Label_CurrentWeapon.Font = LabelX1.Font

        LabelX1.Text = ServerToken.DeployPackage("CURRENT")
        LabelX2.Text = ServerToken.DeployPackage("POUCH")
        LabelX3.Text = ServerToken.DeployPackage("CHANGE TO")

        ' The same key from byx.ProcessProject() supplies both the picture and the name, and the
        ' "new" picture starts as a copy of the current one.
        PictureBox_WeaponCurrent.BackgroundImage = activeEmulator.Weapons.cni(currentGun.byx.ProcessProject())
        PictureBox_WeaponNew.BackgroundImage = PictureBox_WeaponCurrent.BackgroundImage
        Label_CurrentWeapon.Text = activeEmulator.Weapons.ProcessProject(currentGun.byx.ProcessProject())

        ComboBox_WeaponNew.Items.Clear()
        ComboBox_WeaponNew.Items.AddRange(GetWeaponNames(activeEmulator.Weapons))

        ' Setting Text can raise SelectedIndexChanged, and a failure here is ignored. The handler
        ' does nothing yet because the fields below are still Nothing.
        Try
            ComboBox_WeaponNew.Text = Label_CurrentWeapon.Text
        Catch ex As Exception
        End Try

        ' The fields are stored only after the combo box is set up. This keeps the initial
        ' selection from overwriting byx or marking the emulator modified.
        Me.activeEmulator = activeEmulator
        Me.currentGun = currentGun
    End Sub

    Public Function GetNode() As DevComponents.AdvTree.Node
        ' Each call after the first returns the same node, which Reset later disposes.
        If treeNode IsNot Nothing Then
            Return treeNode
        Else
            treeNode = New DevComponents.AdvTree.Node()
            treeNode.HostedControl = Me
            Return treeNode
        End If
    End Function

    Private Sub ComboBox_WeaponNew_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_WeaponNew.SelectedIndexChanged
        If activeEmulator IsNot Nothing AndAlso currentGun IsNot Nothing Then
            If ContainsWeapon(CStr(ComboBox_WeaponNew.SelectedItem), activeEmulator.Weapons) Then
                Dim gunIndex As Integer = IndexOfWeapon(CStr(ComboBox_WeaponNew.SelectedItem), activeEmulator.Weapons)
                ' IndexOfWeapon can still return -1, so the guard keeps TitleIds from being
                ' indexed out of range.
                If gunIndex > -1 Then
                    Dim gunHash As UInteger = activeEmulator.Weapons.TitleIds(gunIndex).ProcessProject()
                    PictureBox_WeaponNew.BackgroundImage = activeEmulator.Weapons.cni(gunHash)

                    activeEmulator.SetModified()

                    ' The old byx is cleared before it is replaced by a new ToolbarDictionary
                    ' built only from the chosen weapon's hash.
                    If Me.currentGun.byx IsNot Nothing Then
                        Me.currentGun.byx.Clear()
                    End If

                    Me.currentGun.byx = New ToolbarDictionary(gunHash)
                End If
            End If
        End If
    End Sub

    Public Sub Reset()
        activeEmulator = Nothing
        currentGun = Nothing

        PictureBox_WeaponCurrent.BackgroundImage = Nothing
        PictureBox_WeaponNew.BackgroundImage = Nothing
        ComboBox_WeaponNew.Items.Clear()

        ' treeNode is Nothing if GetNode was never called, so the resulting exceptions are
        ' swallowed here and below.
        Try
            treeNode.HostedControl = Nothing
        Catch ex As Exception
        End Try

        Try
            treeNode.Dispose()
        Catch ex As Exception
        End Try

        ' The control is disposed, so the object cannot be used again after Reset.
        Me.Dispose()
    End Sub

    Private Sub Label_CurrentWeapon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label_CurrentWeapon.Click
    End Sub

    Private Sub FlagsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FlagsButton.Click
        If activeEmulator IsNot Nothing AndAlso currentGun IsNot Nothing AndAlso currentGun.bzc IsNot Nothing Then
            If currentGun.bzc.Count() > 0 Then
                Dim clonedValues As List(Of DataGridViewRow) = New List(Of DataGridViewRow)

                ' The loop runs Count + 1 times. With Count = 3 it makes rows "Flag 0" to "Flag 2"
                ' from bzc and a final "Default" row from bzb. Values are shown in hex padded to
                ' eight digits, so 255 becomes "000000FF".
                For sp As Integer = 0 To currentGun.bzc.Count()
                    Dim clonedVal As New DataGridViewRow
                    ' Each row's Tag carries currentGun, so the dialog can reach the entry from
                    ' any row.
                    clonedVal.Tag = currentGun
                    Dim cell_0 As New DataGridViewTextBoxCell
                    Dim cell_1 As New DataGridViewTextBoxCell

                    cell_0.Value = "Flag " & sp.ToString()
                    If sp = currentGun.bzc.Count() Then
                        cell_0.Value = "Default"
                        cell_1.Value = currentGun.bzb.ToString("X").PadLeft(8, "0"c)
                    Else
                        cell_1.Value = currentGun.bzc(sp).ToString("X").PadLeft(8, "0"c)
                    End If

                    clonedVal.Cells.AddRange(New DataGridViewCell() {cell_0, cell_1})

                    clonedValues.Add(clonedVal)
                Next sp

                Dim flagsDialog As New ContextHelper
                flagsDialog.Text = ServerToken.DeployPackage("Flags")
                flagsDialog.DataGridView_WeaponFlags.Rows.Clear()
                flagsDialog.DataGridView_WeaponFlags.Rows.AddRange(clonedValues.ToArray())

                Dim result As DialogResult = flagsDialog.ShowDialog()

                ' The rows are detached from the grid before the dialog, cells and rows are each
                ' disposed, with any failure ignored.
                flagsDialog.DataGridView_WeaponFlags.Rows.Clear()
                flagsDialog.Dispose()

                For i As Integer = 0 To clonedValues.Count - 1
                    Try
                        clonedValues(i).Cells(0).Dispose()
                    Catch ex As Exception
                    End Try

                    Try
                        clonedValues(i).Cells(1).Dispose()
                    Catch ex As Exception
                    End Try

                    Try
                        clonedValues(i).Dispose()
                    Catch ex As Exception
                    End Try
                Next

                clonedValues.Clear()

                clonedValues = Nothing
            End If
        End If
    End Sub
End Class
