' Tears down the control: it clears the tree returned by SelectionHelper.setGrayScale while its
' layout is suspended, and resets fields to values from new_options. It then clears windowChain
' and detaches every node listed in imageNodeTable, and calls proxies and anchorTransform on each
' emulator site and layout. Each per-item step swallows its own exception, so one failure never
' stops the loop, and Application.DoEvents runs between items. Disposal comes last. The Settings
' button handler opens a modal EmulatorManager dialog for bfq.
Imports System.Drawing.Drawing2D
Imports DevComponents.AdvTree
Imports DevComponents.Editors.DateTimeAdv

Partial Public NotInheritable Class ProjectDictionary
    Inherits System.Windows.Forms.UserControl

    Private invokedFrames As ComponentModel.IContainer

    Public Sub PrintForm()
        ' 0 <> 0 is False, so bfo starts cleared; 1 = 1 below is True.
        Me.bfo = 0 <> 0

        Me.bfv = 1 = 1


        ' Layout stays suspended from here until typeImage resumes it, which brackets both Clear
        ' calls.
        Me.startDecoder(SelectionHelper.setGrayScale(Me))
        Me.saveFile(ScaledSize.handleFailure(SelectionHelper.setGrayScale(Me)))


        Me.removeForm(UpdateList.drawFragment(SelectionHelper.setGrayScale(Me)))
        Me.typeImage(SelectionHelper.setGrayScale(Me))

        ' treeCharm and scopeResolver both receive the same resultCache value.
        Me.bfj = Me.new_options.nextCodeword
        Me.treeCharm = Me.new_options.resultCache
        Me.scopeResolver = Me.new_options.resultCache

        Me._previewServices = Me.new_options.proceduresList
        Me.bfq = Nothing
        Me.MaxMenu = 0

        ' groupEncoders skips the Clear when windowChain is Nothing.
        Me.groupEncoders(Me.windowChain)

        ' For each inner entry, the node gets resultCache as its image and is removed from its
        ' parent, and the inner key is cleared; then the outer key is cleared.
        For Each last_sorter In Me.imageNodeTable
            For Each with_comparer In last_sorter.Value
                Try
                    Me.buildFrame(with_comparer.Value, Me.new_options.resultCache)
                Catch ex As Exception

                End Try

                Try
                    Me.saveStory(with_comparer.Value)
                Catch ex As Exception

                End Try

                Try
                    with_comparer.Key.Clear()
                Catch ex As Exception

                End Try

                Application.DoEvents()
            Next

            Try
                last_sorter.Key.Clear()
            Catch ex As Exception

            End Try

            Application.DoEvents()
        Next

        ' A VB For evaluates Count once, so the upper bound is fixed when the loop starts.
        For name_mapper = 0 To Me.emulatorSites.Count - 1 Step 1
            Try
                Me.emulatorSites(name_mapper).proxies()
            Catch ex As Exception

            End Try

            Application.DoEvents()
        Next

        For name_mapper = 0 To Me.emulatorLayouts.Count - 1 Step 1
            Try
                Me.emulatorLayouts(name_mapper).anchorTransform()
            Catch ex As Exception

            End Try

            Application.DoEvents()
        Next

        ' These reassign the same values set at the start, bfv True and bfo False.
        Me.bfv = 1 = 1


        Me.bfo = 0 <> 0

        ' traceInner disposes this control, so it must stay the final step.
        Me.traceInner()
    End Sub

    ''' <summary>
    ''' Does nothing unless bfj, its fuzzyImage and bfq are all set.
    ''' </summary>
    Private Sub PrintForm(sender As Object, e As System.EventArgs) Handles Button_Settings.Click
        If Me.bfj IsNot Nothing Then
            If Me.bfj.fuzzyImage IsNot Nothing Then
                If Me.bfq IsNot Nothing Then
                    If Me.bfq IsNot Nothing Then
                        ' progress_bar starts as lastCaption and is reset to it after both the
                        ' success and failure paths.
                        Dim progress_bar As EmulatorManager = AspectServiceSelectionSite.lastCaption

                        Try
                            ' Called as Invoke(False, False) before the dialog is built, again
                            ' before ShowDialog, and once more at the end.
                            Me.bfj.fuzzyImage.Invoke(0 <> 0, 0 <> 0)
                            progress_bar = New EmulatorManager(Me.bfq)
                            With progress_bar
                                .exc_properties(ServerToken.cip(MainResource.PxBUTTON_4551).clo(MainResource.PxOPTION_Button74276).ProcessProject(New Size, 0))

                                ' The title becomes the existing Text followed by PxTITLE_9956 and
                                ' bfq.coz().
                                .Text = .Text & MainResource.PxTITLE_9956 & Me.bfq.coz()

                                Me.bfj.fuzzyImage.Invoke(0 <> 0, 0 <> 0)
                                ' Modal, with bfj as owner, so the call blocks until the
                                ' dialog closes.
                                Dim dialog_result As DialogResult = .ShowDialog(Me.bfj)

                                .startDecoder()
                                .createQuery()
                            End With
                        Catch load_exception As Exception

                            ' On any failure, createQuery is attempted with errors ignored, then
                            ' searchPath formats the exception for an error box.
                            Try
                                progress_bar.createQuery()
                            Catch ex As Exception

                            End Try

                            progress_bar = AspectServiceSelectionSite.lastCaption

                            Dim ap_return As DialogResult = MessageBox.Show(MainResource.searchPath(load_exception), MainResource.PxERROR_4230, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try

                        ' This createQuery runs on both paths, after the dialog closes or after
                        ' the error box.
                        Try
                            progress_bar.createQuery()
                        Catch ex As Exception

                        End Try

                        progress_bar = AspectServiceSelectionSite.lastCaption

                        Me.bfj.fuzzyImage.Invoke(0 <> 0, 0 <> 0)
                    End If
                End If
            End If
        End If
    End Sub

#Region "Teardown steps"
    ''' <summary>
    ''' The Nothing values the teardown resets the fields to.
    ''' </summary>
    Private ReadOnly new_options As ProjectDictionaryDefaults = Nothing

    Private Sub startDecoder(ByVal tree As AdvTree)
        tree.SuspendLayout()
    End Sub

    Private Sub typeImage(ByVal tree As AdvTree)
        tree.ResumeLayout()
    End Sub

    Private Sub saveFile(ByVal nodes As NodeCollection)
        nodes.Clear()
    End Sub

    Private Sub removeForm(ByVal nodes As NodeCollection)
        nodes.Clear()
    End Sub

    Private Sub groupEncoders(ByVal table As SortedDictionary(Of WindowStack, SortedDictionary(Of WindowStack, WindowStack())))
        ' A Nothing table is allowed and left as is.
        If table IsNot Nothing Then table.Clear()
    End Sub

    Private Sub buildFrame(ByVal node As Node, ByVal picture As Image)
        node.Image = picture
    End Sub

    Private Sub saveStory(ByVal node As Node)
        ' Removes the node from its parent collection.
        node.Remove()
    End Sub

    Private Sub traceInner()
        ' Dispose releases the control, so no member should be used afterwards.
        Me.Dispose()
    End Sub
#End Region

    Private Sub SplitMenuItem(sender As Object, e As System.EventArgs)
        ' Forwards to ReduceImage.
        Me.ReduceImage()
    End Sub
End Class
