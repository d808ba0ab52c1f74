' Binds the form's inputs to the device-loader data reached through
' ahs.ProcessProject.GetDeviceLoader, in two ways. Three combo boxes each pick an index into one
' of the lists bvq, bvr and bvp. A load method then copies that entry's fields into the inputs and
' keeps the entry in aie, aif or aig, and small change handlers write edited values back into the
' kept entry. Four other handlers write straight to fields of the loader itself. Until a load
' method has run, the entry handlers do nothing, because the kept entry is still Nothing.
' DeployPackage refreshes the trees and then disposes the control.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevComponents.DotNetBar.SuperGrid
Imports RedDeadRedemptionSaveEditor.Emulator
Imports RedDeadRedemptionSaveEditor.Emulator.ArraySettings
Imports RedDeadRedemptionSaveEditor.Emulator.TypeSettings
Imports X360.Xbox360
Imports X360.Other


Partial Public NotInheritable Class QueueProvider
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These tab panels are declared WithEvents so that Handles clauses can refer to them.
    ''' </summary>
    Friend WithEvents firstGenerator As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents firstOutput As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents propStoreAvailable As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents wrapperMap As DevComponents.DotNetBar.SuperTabControlPanel

    ''' <summary>
    ''' Every handler that reaches into ahs.ProcessProject.GetDeviceLoader checks all three levels
    ''' and does nothing if any of them is Nothing.
    ''' </summary>
    Dim ahs As RegistryQueue
    ''' <summary>
    ''' aie, aif and aig hold the entries last loaded from bvq, bvr and bvp. Each starts as Nothing
    ''' and is set only when its load method finds the full ahs chain, and every setter below skips
    ''' its write while its field is Nothing.
    ''' </summary>
    Dim aie As Emulator.DeviceLoader.IconType
    Dim aif As Emulator.DeviceLoader.ContextManager
    Dim aig As Emulator.DeviceLoader.ReferenceFactory
    ''' <summary>
    ''' AllocateToolbox, ShowMethod and DisposeServer each copy one input's value into the matching
    ''' field of aie.
    ''' </summary>
    Private Sub AllocateToolbox(sender As Object, e As EventArgs)
        If Not aie Is Nothing Then
            aie.firstOutput = Me.Input_Vignettas_Camp_1.Value
        End If

    End Sub
    Private Sub ShowMethod(sender As Object, e As EventArgs)
        If Not aie Is Nothing Then
            aie.propStoreAvailable = Me.Input_Beats_Track_3.Value
        End If
    End Sub
    Private Sub DisposeServer(sender As Object, e As EventArgs)
        If Not aie Is Nothing Then
            aie.wrapperMap = Me.Input_Vignettas_Camp_2.Value
        End If
    End Sub
    ''' <summary>
    ''' Shows the three values of the entry at index projection of bvq, then makes that entry the
    ''' target of the aie handlers (the same steps as ProcessQueue for bvr).
    ''' </summary>
    Private Sub LoadIconType(ByVal projection As Integer)
        ' Clearing aie first means that any aie handler that runs while the three inputs are being
        ' refilled writes nothing, so the previous entry is not overwritten with the new entry's
        ' values. If the chain check fails, the handlers stay inert instead of still editing the
        ' old entry.
        aie = Nothing
        If Not ahs Is Nothing AndAlso Not ahs.ProcessProject Is Nothing AndAlso Not ahs.ProcessProject.GetDeviceLoader Is Nothing Then
            Me.Input_Vignettas_Camp_1.Value = ahs.ProcessProject.GetDeviceLoader.bvq(projection).firstOutput
            Me.Input_Beats_Track_3.Value = ahs.ProcessProject.GetDeviceLoader.bvq(projection).propStoreAvailable
            Me.Input_Vignettas_Camp_2.Value = ahs.ProcessProject.GetDeviceLoader.bvq(projection).wrapperMap
            ' This is assigned only after all three inputs show the new entry, so only edits made
            ' afterwards reach this entry.
            aie = ahs.ProcessProject.GetDeviceLoader.bvq(projection)
        End If
    End Sub

    Private Sub IconTypeChanged(sender As Object, e As EventArgs)
        ' SelectedIndex is used directly as the index into bvq, so the combo's item order must
        ' match bvq's order.
        LoadIconType(Me.ComboBox_ReginalCharacters.SelectedIndex)
    End Sub
    Private Sub ProcessQueue(ByVal projection As Integer)

        ' This is cleared before the refill for the same reason as in LoadIconType: the aif
        ' handlers must not write the incoming values into the old entry.
        aif = Nothing
        If Not ahs Is Nothing Then
            If Not ahs.ProcessProject Is Nothing Then
                If Not ahs.ProcessProject.GetDeviceLoader Is Nothing Then
                    Me.Input_Vignettas_Camp_5.Value = ahs.ProcessProject.GetDeviceLoader.bvr(projection).lastCaption
                    Me.Input_Vignettas_Ambient_14.Value = ahs.ProcessProject.GetDeviceLoader.bvr(projection).cdr
                    Me.Input_Vignettas_Ambient_15.Value = ahs.ProcessProject.GetDeviceLoader.bvr(projection).firstGenerator
                    Me.Input_Vignettas_Ambient_16.Value = ahs.ProcessProject.GetDeviceLoader.bvr(projection).firstOutput
                    ' From here on, edits to the four inputs above go to this bvr entry through
                    ' IncreaseDevice, DisposeTextFile, AllocateOutline and CopyAssistant.
                    aif = ahs.ProcessProject.GetDeviceLoader.bvr(projection)


                End If

            End If

        End If

    End Sub

    Private Sub EditContext(sender As Object, e As EventArgs)
        ' ComboBox_Hurb's SelectedIndex indexes bvr directly, so its items must follow bvr's
        ' order.
        ProcessQueue(Me.ComboBox_Hurb.SelectedIndex)
    End Sub

    Private Sub IncreaseDevice(sender As Object, e As EventArgs)
        If Not aif Is Nothing Then
            ' lastCaption is assigned without conversion, unlike the three fields below, which are
            ' narrowed with CSng.
            aif.lastCaption = Me.Input_Vignettas_Camp_5.Value
        End If
    End Sub
    Private Sub DisposeTextFile(sender As Object, e As EventArgs)
        If Not aif Is Nothing Then
            ' CSng narrows the input's value to Single before it is stored. A value such as 0.1 is
            ' kept as the nearest Single, about 0.100000001.
            aif.cdr = CSng(Me.Input_Vignettas_Ambient_14.Value)
        End If
    End Sub
    Private Sub AllocateOutline(sender As Object, e As EventArgs)
        If Not aif Is Nothing Then
            aif.firstGenerator = CSng(Me.Input_Vignettas_Ambient_15.Value)
        End If
    End Sub
    Private Sub CopyAssistant(sender As Object, e As EventArgs)
        If Not aif Is Nothing Then
            aif.firstOutput = CSng(Me.Input_Vignettas_Ambient_16.Value)
        End If
    End Sub
    ''' <summary>
    ''' These four handlers write straight into ahs.ProcessProject.GetDeviceLoader rather than into a
    ''' selected entry, so they do not depend on ProcessQueue or DeployDatabase having run.
    ''' </summary>
    Private Sub LoadDatabase(sender As Object, e As EventArgs)
        If Not ahs Is Nothing Then
            If Not ahs.ProcessProject Is Nothing Then
                If Not ahs.ProcessProject.GetDeviceLoader Is Nothing Then
                    ahs.ProcessProject.GetDeviceLoader.firstOutput = Me.Input_Beats_Regions_2.Value
                End If
            End If
        End If

    End Sub
    Private Sub ListEmulator(sender As Object, e As EventArgs)
        If Not ahs Is Nothing Then
            If Not ahs.ProcessProject Is Nothing Then
                If Not ahs.ProcessProject.GetDeviceLoader Is Nothing Then
                    ahs.ProcessProject.GetDeviceLoader.wrapperMap = Me.Input_Deed_LastCompletedTime.Value
                End If
            End If
        End If
    End Sub
    Private Sub DisposeActivator(sender As Object, e As EventArgs)
        If Not ahs Is Nothing Then
            If Not ahs.ProcessProject Is Nothing Then
                If Not ahs.ProcessProject.GetDeviceLoader Is Nothing Then
                    ahs.ProcessProject.GetDeviceLoader.firstGenerator = Me.Input_Herb_2.Value
                End If
            End If
        End If
    End Sub

    Private Sub SearchWindow(sender As Object, e As EventArgs)
        If Not ahs Is Nothing Then
            If Not ahs.ProcessProject Is Nothing Then
                If Not ahs.ProcessProject.GetDeviceLoader Is Nothing Then
                    ahs.ProcessProject.GetDeviceLoader.propStoreAvailable = Me.Input_Deed_GenericInt1.Value
                End If
            End If
        End If

    End Sub

    Private Sub DeployDatabase(ByVal projection As Integer)
        ' Cleared first so that the four aig handlers ignore the control updates below and cannot
        ' copy the new entry's values into the previously selected bvp entry.
        aig = Nothing
        If Not ahs Is Nothing Then
            If Not ahs.ProcessProject Is Nothing Then
                If Not ahs.ProcessProject.GetDeviceLoader Is Nothing Then
                    ' cdp is shown on a switch button, so it takes one of two states, and
                    ' ExtractOptions writes the button state back.
                    Me.SwitchButton_Shops_Main_2.Value = ahs.ProcessProject.GetDeviceLoader.bvp(projection).cdp
                    Me.Input_Vignettas_Ambient_1.Value = ahs.ProcessProject.GetDeviceLoader.bvp(projection).firstGenerator
                    Me.Input_Deed_GenericInt2.Value = ahs.ProcessProject.GetDeviceLoader.bvp(projection).lastCaption
                    Me.Input_Shops_Main_7.Value = ahs.ProcessProject.GetDeviceLoader.bvp(projection).firstOutput
                    aig = ahs.ProcessProject.GetDeviceLoader.bvp(projection)
                End If

            End If

        End If
    End Sub
    Private Sub UpdatePath(sender As Object, e As EventArgs)
        ' The selected index of ComboBox_Vignettes_Ambient_2 goes straight into bvp, so that
        ' combo's items must follow bvp's order.
        DeployDatabase(Me.ComboBox_Vignettes_Ambient_2.SelectedIndex)
    End Sub
    Private Sub ExtractOptions(sender As Object, e As EventArgs)
        If Not aig Is Nothing Then
            aig.cdp = Me.SwitchButton_Shops_Main_2.Value
        End If
    End Sub
    Private Sub DisposeDatabase(sender As Object, e As EventArgs)
        If Not aig Is Nothing Then
            aig.firstGenerator = Me.Input_Vignettas_Ambient_1.Value
        End If
    End Sub

    Private Sub SaveAction(sender As Object, e As EventArgs)
        If Not aig Is Nothing Then
            aig.lastCaption = Me.Input_Deed_GenericInt2.Value
        End If
    End Sub

    Private Sub PrintDrive(sender As Object, e As EventArgs)
        If Not aig Is Nothing Then
            aig.firstOutput = Me.Input_Shops_Main_7.Value
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the five trees and then disposes this control. After the call, neither this
    ''' control nor its child controls may be used again.
    ''' </summary>
    Public Sub DeployPackage()
        Me.AdvTree_Beats_Main_CompletedLocations.Refresh()
        Me.AdvTree_Herb.Refresh()
        Me.AdvTree_Regions_Conv.Refresh()
        Me.AdvTree_Regions_CampConv.Refresh()
        Me.AdvTree_Shops_Shops.Refresh()
        Me.Dispose()
    End Sub

End Class
