' A picture-box control that shows a progress value as one image picked from a normal or an
' infinite image array. A value comes in through SetValue or a constructor, or from a mouse click:
' GetImageAt turns the click position into a step index, and GetStepValue or the levelThresholds
' table that LoadLevel fills turns that index into a value. PictureBox_MouseLeave is the shared
' redraw path. It maps currentValue back to an image index through GetCurrentStep, and several
' mutators call it right after changing state. The useThresholds flag outranks linearScale and
' picks one of three value/step mappings, imageMode picks the image array, and Reset returns all
' of this state to fixed defaults.
Imports DevComponents.DotNetBar

Partial Public NotInheritable Class EmulatorSite

    ''' <summary>
    ''' Step tables for the progress scale, one per level range.
    ''' </summary>
    Private stepsTier1() As UInteger
    Private stepsTier2() As UInteger
    Private stepsTier3() As UInteger
    Private stepsTier4() As UInteger
    Private stepsTier5() As UInteger
    ''' <summary>
    ''' Cumulative thresholds calculated from the active step table.
    ''' </summary>
    Private levelThresholds() As UInteger
    ''' <summary>
    ''' The current progress value.
    ''' </summary>
    Private currentValue As Single
    ''' <summary>
    ''' The value that was last set from outside.
    ''' </summary>
    Private originalValue As Single
    ''' <summary>
    ''' Step results index this array directly, so its length must cover every index GetCurrentStep
    ''' can return, or PictureBox_MouseLeave falls into its catch.
    ''' </summary>
    Private normalImages() As Image
    ''' <summary>
    ''' Stays Nothing when the first constructor builds the control, and ToggleImageMode then does
    ''' nothing.
    ''' </summary>
    Private infiniteImages() As Image
    ''' <summary>
    ''' Zero selects normalImages; PictureBox_MouseLeave, GetImageAt and IsInfinite compare any
    ''' other value against constants.
    ''' </summary>
    Private imageMode As Byte
    ''' <summary>
    ''' Matters only while useThresholds is off, because every mapping method checks useThresholds
    ''' first.
    ''' </summary>
    Private linearScale As Boolean
    ''' <summary>
    ''' A qualifying click sets it and nothing shown here clears it, so after any such click
    ''' IsModified stops depending on the values.
    ''' </summary>
    Private isChanged As Boolean
    ''' <summary>
    ''' When set, steps come from levelThresholds, clicks use a four-region grid, and SetValue
    ''' mirrors the value into the text box.
    ''' </summary>
    Private useThresholds As Boolean

    ''' <summary>
    ''' Raised only from GetImageAt when a click writes currentValue; SetValue, Reset and the
    ''' infinite switch change the value without raising it.
    ''' </summary>
    Public Event ValueChanged As ActionTree

    ''' <summary>
    ''' Passes the control itself, so a handler can read Value or SelectedValue without a cast.
    ''' </summary>
    Public Delegate Sub ActionTree(ByVal sender As EmulatorSite)

    ''' <summary>
    ''' Finds the current picture by object reference, scanning normalImages first and then
    ''' infiniteImages. A hit in either array returns only its index, so the caller can't tell which
    ''' array matched; a picture from neither array gives the fallback constant.
    ''' </summary>
    Public Function GetImageIndex() As Integer
        For normalIndex As Integer = TemplateProvider.ProcessProject(90896) To normalImages.Count() - TemplateProvider.ProcessProject(90892) Step TemplateProvider.ProcessProject(90900)
            ' Uses Is, so only the exact image object taken from the array matches; an
            ' equal-looking copy does not.
            If VectorInvoker.ProcessProject(Me.PictureBox) Is normalImages(normalIndex) Then
                Return normalIndex
            End If
            ServerToken.cis()
        Next

        For infiniteIndex As Integer = TemplateProvider.ProcessProject(90908) To infiniteImages.Count() - TemplateProvider.ProcessProject(90904) Step TemplateProvider.ProcessProject(90912)
            If VectorInvoker.ProcessProject(Me.PictureBox) Is infiniteImages(infiniteIndex) Then
                Return infiniteIndex
            End If
            ServerToken.cis()
        Next

        ' Reached when neither array holds the shown image, for example after Reset or a catch put
        ' the fallback image in place.
        Return TemplateProvider.ProcessProject(90916)
    End Function

    ''' <summary>
    ''' A click wins first through isChanged; otherwise the result depends on an exact
    ''' floating-point comparison with the value SetValue or Reset last stored.
    ''' </summary>
    Public ReadOnly Property IsModified As Boolean
        Get
            If isChanged Then
                Return TemplateProvider.ProcessProject(90920) <> 0
            ElseIf currentValue = originalValue Then
                Return TemplateProvider.ProcessProject(90924) <> 0
            Else
                Return TemplateProvider.ProcessProject(90928) <> 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Acts only when both arrays exist and each holds more than a constant count of images. It
    ''' flips imageMode between zero and another value and leaves currentValue alone, unlike the
    ''' switch handler.
    ''' </summary>
    Public Sub ToggleImageMode()
        If normalImages IsNot Nothing Then
            If normalImages.Count() > TemplateProvider.ProcessProject(90932) AndAlso infiniteImages IsNot Nothing Then
                If infiniteImages.Count() > TemplateProvider.ProcessProject(90936) Then
                    If imageMode = 0 Then
                        imageMode = CByte(TemplateProvider.ProcessProject(90940))
                    Else
                        imageMode = CByte(TemplateProvider.ProcessProject(90944))
                    End If
                    ' Redraws at once so the picture follows the new mode; the handler ignores
                    ' both arguments.
                    PictureBox_MouseLeave(Nothing, TreeNodeTableSelectionSite.lastCaption)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inverse of GetCurrentStep, turning a step index into a value. In threshold mode the index
    ''' must lie inside levelThresholds, or the read throws.
    ''' </summary>
    Private Function GetStepValue(ByVal index As Integer) As Single
        If useThresholds Then
            ' The UInteger threshold widens to Single with no loss for the range Single holds
            ' exactly.
            Return levelThresholds(index)
        ElseIf linearScale Then
            If index = 0 Then
                Return TemplateProvider.cfz(90948)
            ElseIf IsInfinite Then
                Return index * TemplateProvider.ProcessProject(90952)
            Else
                Return index * TemplateProvider.ProcessProject(90956)
            End If
        ElseIf index = 0 Then
            ' This fixed ladder maps each listed index to its own constant value.
            Return TemplateProvider.cfz(90960)
        ElseIf index = TemplateProvider.ProcessProject(90964) Then
            Return TemplateProvider.cfz(90968)
        ElseIf index = TemplateProvider.ProcessProject(90972) Then
            Return TemplateProvider.cfz(90976)
        ElseIf index = TemplateProvider.ProcessProject(90980) Then
            Return TemplateProvider.cfz(90984)
        ElseIf index = TemplateProvider.ProcessProject(90988) Then
            Return TemplateProvider.cfz(90992)
        ElseIf index = TemplateProvider.ProcessProject(90996) Then
            Return TemplateProvider.cfz(91000)
        ElseIf index = TemplateProvider.ProcessProject(91004) Then
            Return TemplateProvider.cfz(91008)
        ElseIf index = TemplateProvider.ProcessProject(91012) Then
            Return TemplateProvider.cfz(91016)
        ElseIf index = TemplateProvider.ProcessProject(91020) Then
            Return TemplateProvider.cfz(91024)
        ElseIf index = TemplateProvider.ProcessProject(91028) Then
            Return TemplateProvider.cfz(91032)
        Else
            ' Any index not listed above, negative ones included, lands on this single fallback
            ' value.
            Return TemplateProvider.cfz(91036)
        End If
    End Function

    ''' <summary>
    ''' Turns currentValue into an image index under the same three modes as GetStepValue. In
    ''' threshold mode each check returns as soon as its threshold is met, so the order of the
    ''' checks decides the step when several are met at once.
    ''' </summary>
    Private Function GetCurrentStep() As Integer
        If useThresholds Then
            If currentValue > TemplateProvider.cfz(91040) Then
                If currentValue >= levelThresholds(TemplateProvider.ProcessProject(91044)) Then
                    Return TemplateProvider.ProcessProject(91048)
                End If
                If currentValue >= levelThresholds(TemplateProvider.ProcessProject(91052)) Then
                    Return TemplateProvider.ProcessProject(91056)
                End If
                If currentValue >= levelThresholds(TemplateProvider.ProcessProject(91060)) Then
                    Return TemplateProvider.ProcessProject(91064)
                End If
                If currentValue >= levelThresholds(TemplateProvider.ProcessProject(91068)) Then
                    Return TemplateProvider.ProcessProject(91072)
                End If
            End If
            ' Values not above the leading constant, or below every tested threshold, get this
            ' default step.
            Return TemplateProvider.ProcessProject(91076)
        ElseIf linearScale Then
            If currentValue < TemplateProvider.cfz(91080) Then
                ' The value is divided by a range-specific constant, passed through
                ' GroupTypeRegistryOptions.ProcessProject, and reduced by a constant. The result
                ' is then clamped from below only.
                Dim lowStep As Integer = CInt(GroupTypeRegistryOptions.ProcessProject(currentValue / TemplateProvider.cfz(91084)) - TemplateProvider.cga(91088))
                If lowStep < TemplateProvider.ProcessProject(91096) Then
                    Return TemplateProvider.ProcessProject(91100)
                Else
                    Return lowStep
                End If
            Else
                ' Values at or above the boundary use a different divisor. There is still no upper
                ' clamp, so an index past the array throws in PictureBox_MouseLeave and its catch
                ' shows the fallback image.
                Dim highStep As Integer = CInt(GroupTypeRegistryOptions.ProcessProject(currentValue / TemplateProvider.cfz(91104)) - TemplateProvider.cga(91108))
                If highStep < TemplateProvider.ProcessProject(91116) Then
                    Return TemplateProvider.ProcessProject(91120)
                Else
                    Return highStep
                End If
            End If
        ElseIf currentValue >= TemplateProvider.cfz(91124) Then
            Return TemplateProvider.ProcessProject(91128)
        ElseIf currentValue >= TemplateProvider.cfz(91132) Then
            Return TemplateProvider.ProcessProject(91136)
        ElseIf currentValue >= TemplateProvider.cfz(91140) Then
            Return TemplateProvider.ProcessProject(91144)
        ElseIf currentValue >= TemplateProvider.cfz(91148) Then
            Return TemplateProvider.ProcessProject(91152)
        ElseIf currentValue >= TemplateProvider.cfz(91156) Then
            Return TemplateProvider.ProcessProject(91160)
        ElseIf currentValue >= TemplateProvider.cfz(91164) Then
            Return TemplateProvider.ProcessProject(91168)
        ElseIf currentValue >= TemplateProvider.cfz(91172) Then
            Return TemplateProvider.ProcessProject(91176)
        Else
            Return TemplateProvider.ProcessProject(91180)
        End If
    End Function

    ''' <summary>
    ''' Live value, including changes made by clicks and by the infinite switch since the last
    ''' SetValue.
    ''' </summary>
    Public ReadOnly Property Value As Single
        Get
            Return currentValue
        End Get
    End Property

    ''' <summary>
    ''' Chooses the step table for the given level and recalculates the thresholds.
    ''' </summary>
    Public Sub LoadLevel(ByVal level As Integer)
        ' Starting from stepsTier5 means a level below every boundary tested also uses that table.
        Dim steps() As UInteger = stepsTier5
        If level >= TemplateProvider.ProcessProject(91184) Then
            steps = stepsTier5
        ElseIf level >= TemplateProvider.ProcessProject(91188) Then
            steps = stepsTier4
        ElseIf level >= TemplateProvider.ProcessProject(91192) Then
            steps = stepsTier3
        ElseIf level >= TemplateProvider.ProcessProject(91196) Then
            steps = stepsTier2
        ElseIf level >= TemplateProvider.ProcessProject(91200) Then
            steps = stepsTier1
        End If

        ' Each threshold is rebuilt from scratch as the running sum of steps from the inner loop's
        ' start up to its own index, less a constant. For example, step values 10, 20 and 30
        ' summed from the same start give 10, 30 and 60 before that constant is taken off.
        ' levelThresholds must already be allocated, and steps must be at least as long.
        For thresholdIndex As Integer = TemplateProvider.ProcessProject(91208) To levelThresholds.Count() - TemplateProvider.ProcessProject(91204) Step TemplateProvider.ProcessProject(91228)
            levelThresholds(thresholdIndex) = CUInt(TemplateProvider.ProcessProject(91212))
            For stepIndex As Integer = TemplateProvider.ProcessProject(91216) To thresholdIndex Step TemplateProvider.ProcessProject(91220)
                levelThresholds(thresholdIndex) += steps(stepIndex)
                ServerToken.cis()
            Next
            ' The subtraction is done in a wider signed type, so a running sum smaller than the
            ' constant makes CUInt throw instead of wrapping.
            levelThresholds(thresholdIndex) = CUInt(levelThresholds(thresholdIndex) - TemplateProvider.ProcessProject(91224))
            ServerToken.cis()
        Next

        ' One entry is overwritten with a fixed value after the loop, so the loop's result for
        ' that slot never survives.
        levelThresholds(TemplateProvider.ProcessProject(91232)) = CUInt(TemplateProvider.ProcessProject(91236))
        ' New thresholds can move the same value to a different step, so the picture is redrawn.
        PictureBox_MouseLeave(Nothing, TreeNodeTableSelectionSite.lastCaption)
    End Sub

    ''' <summary>
    ''' Stores the value as both current and original, so IsModified turns false unless a click has
    ''' already set isChanged, which stays set.
    ''' </summary>
    Public Sub SetValue(ByVal value As Single)
        currentValue = value
        originalValue = value
        If useThresholds Then
            ConditionLoaderRegistryOptions.ProcessProject(Me.TextBox_CustomBondingProgress, value.ToString())
        End If
        ' Redraws last, after the text box is updated, so both reflect the new value.
        PictureBox_MouseLeave(Nothing, TreeNodeTableSelectionSite.lastCaption)
    End Sub

    ''' <summary>
    ''' Hover preview: shows the image for the position under the cursor, and any exception while
    ''' choosing it shows the fallback image. PictureBox_MouseLeave later restores the image that
    ''' matches the value.
    ''' </summary>
    Private Sub PictureBox_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox.MouseMove
        Try
            EditorInfo.ProcessProject(Me.PictureBox, GetImageAt(e.Location, TemplateProvider.ProcessProject(91240) <> 0))
        Catch ex As Exception
            EditorInfo.ProcessProject(Me.PictureBox, PcitureServiceSelectionSite.lastCaption)
        End Try
    End Sub

    Private Sub PictureBox_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox.MouseClick
        ' Only the mouse button matching the constant counts; other buttons leave both the flag
        ' and the value alone.
        If CInt(e.Button) = TemplateProvider.ProcessProject(91244) Then
            isChanged = TemplateProvider.ProcessProject(91248) <> 0
            Try
                ' GetImageAt may write currentValue and raise ValueChanged here, depending on the
                ' flag passed.
                EditorInfo.ProcessProject(Me.PictureBox, GetImageAt(e.Location, TemplateProvider.ProcessProject(91252) <> 0))
            Catch ex As Exception
                EditorInfo.ProcessProject(Me.PictureBox, PcitureServiceSelectionSite.lastCaption)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The common redraw path. A Nothing array or an index past the end throws, and the catch shows
    ''' the fallback image. An imageMode that matches neither branch leaves the picture unchanged.
    ''' </summary>
    Private Sub PictureBox_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox.MouseLeave
        Try
            If imageMode = 0 Then
                EditorInfo.ProcessProject(Me.PictureBox, normalImages(GetCurrentStep()))
            ElseIf imageMode = TemplateProvider.ProcessProject(91256) Then
                EditorInfo.ProcessProject(Me.PictureBox, infiniteImages(GetCurrentStep()))
            End If
        Catch ex As Exception
            EditorInfo.ProcessProject(Me.PictureBox, PcitureServiceSelectionSite.lastCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Hit-tests the point using two values read from it through Registry.ProcessProject and
    ''' ActionType.ProcessProject. It picks a step index and, when applyValue is set, also writes
    ''' the matching value and raises ValueChanged before returning the image.
    ''' </summary>
    Private Function GetImageAt(ByVal location As Point, Optional ByVal applyValue As Boolean = False) As Image
        Dim index As Integer = TemplateProvider.ProcessProject(91260)
        ' Nothing for a Point is the default point at the origin. A click exactly there skips
        ' hit-testing and any value change and keeps the default index.
        If location <> Nothing Then
            If useThresholds Then
                ' Threshold mode splits the area into four regions, each tied to one threshold and
                ' one image. It returns early, so it always uses normalImages whatever imageMode
                ' holds.
                If Registry.ProcessProject(location) < TemplateProvider.ProcessProject(91264) Then
                    If ActionType.ProcessProject(location) < TemplateProvider.ProcessProject(91268) Then
                        If applyValue Then
                            currentValue = levelThresholds(TemplateProvider.ProcessProject(91272))
                            RaiseEvent ValueChanged(Me)
                        End If
                        Return normalImages(TemplateProvider.ProcessProject(91276))
                    End If
                    If applyValue Then
                        currentValue = levelThresholds(TemplateProvider.ProcessProject(91280))
                        RaiseEvent ValueChanged(Me)
                    End If
                    Return normalImages(TemplateProvider.ProcessProject(91284))
                End If
                If ActionType.ProcessProject(location) < TemplateProvider.ProcessProject(91288) Then
                    If applyValue Then
                        currentValue = levelThresholds(TemplateProvider.ProcessProject(91292))
                        RaiseEvent ValueChanged(Me)
                    End If
                    Return normalImages(TemplateProvider.ProcessProject(91296))
                End If
                If applyValue Then
                    currentValue = levelThresholds(TemplateProvider.ProcessProject(91300))
                    RaiseEvent ValueChanged(Me)
                End If
                Return normalImages(TemplateProvider.ProcessProject(91304))
            End If

            ' Outside threshold mode, bands on the first value with sub-tests on the second pick
            ' the index; a point matching no region keeps the default index.
            If Registry.ProcessProject(location) <= TemplateProvider.ProcessProject(91308) Then
                If ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91312) Then
                    index = TemplateProvider.ProcessProject(91316)
                ElseIf ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91320) Then
                    index = TemplateProvider.ProcessProject(91324)
                ElseIf ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91328) Then
                    index = TemplateProvider.ProcessProject(91332)
                End If
            ElseIf Registry.ProcessProject(location) <= TemplateProvider.ProcessProject(91336) Then
                If ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91340) Then
                    index = TemplateProvider.ProcessProject(91344)
                ElseIf ActionType.ProcessProject(location) >= TemplateProvider.ProcessProject(91348) Then
                    index = TemplateProvider.ProcessProject(91352)
                End If
            ElseIf Registry.ProcessProject(location) <= TemplateProvider.ProcessProject(91356) Then
                If ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91360) Then
                    index = TemplateProvider.ProcessProject(91364)
                ElseIf ActionType.ProcessProject(location) >= TemplateProvider.ProcessProject(91368) Then
                    index = TemplateProvider.ProcessProject(91372)
                End If
            ElseIf Registry.ProcessProject(location) <= TemplateProvider.ProcessProject(91376) Then
                If ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91380) Then
                    index = TemplateProvider.ProcessProject(91384)
                ElseIf ActionType.ProcessProject(location) >= TemplateProvider.ProcessProject(91388) Then
                    index = TemplateProvider.ProcessProject(91392)
                End If
            ElseIf Registry.ProcessProject(location) <= TemplateProvider.ProcessProject(91396) Then
                If ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91400) Then
                    index = TemplateProvider.ProcessProject(91404)
                ElseIf ActionType.ProcessProject(location) >= TemplateProvider.ProcessProject(91408) Then
                    index = TemplateProvider.ProcessProject(91412)
                End If
            ElseIf Registry.ProcessProject(location) >= TemplateProvider.ProcessProject(91416) Then
                If ActionType.ProcessProject(location) >= TemplateProvider.ProcessProject(91420) Then
                    If ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91424) Then
                        index = TemplateProvider.ProcessProject(91428)
                    End If
                ElseIf ActionType.ProcessProject(location) <= TemplateProvider.ProcessProject(91432) Then
                    If ActionType.ProcessProject(location) >= TemplateProvider.ProcessProject(91436) Then
                        index = TemplateProvider.ProcessProject(91440)
                    End If
                End If
            End If

            ' Indices above the constant are shifted down by another constant before use as a
            ' value or an image index.
            If index > TemplateProvider.ProcessProject(91444) Then
                index = index - TemplateProvider.ProcessProject(91448)
            End If

            If applyValue Then
                If linearScale Then
                    currentValue = GetStepValue(index + TemplateProvider.ProcessProject(91452))
                ElseIf index >= TemplateProvider.ProcessProject(91456) Then
                    index = TemplateProvider.ProcessProject(91460)
                    currentValue = GetStepValue(index - TemplateProvider.ProcessProject(91464))
                    MessageBox.Show(AspectResolver.ProcessProject(81319), AspectResolver.ProcessProject(81380), CType(TemplateProvider.ProcessProject(91468), MessageBoxButtons), CType(TemplateProvider.ProcessProject(91472), MessageBoxIcon))
                Else
                    currentValue = GetStepValue(index - TemplateProvider.ProcessProject(91476))
                End If
                ' Raised once per applied click, after currentValue holds its new value.
                RaiseEvent ValueChanged(Me)
            End If
        End If

        If imageMode = 0 Then
            ' An index past either array falls back to a fixed slot instead of throwing; a Nothing
            ' or too-short array gives the fallback image.
            If normalImages IsNot Nothing AndAlso normalImages.Count() > TemplateProvider.ProcessProject(91480) Then
                If index < normalImages.Count() Then
                    Return normalImages(index)
                Else
                    Return normalImages(TemplateProvider.ProcessProject(91484))
                End If
            End If
        ElseIf imageMode = TemplateProvider.ProcessProject(91488) AndAlso infiniteImages IsNot Nothing Then
            If infiniteImages.Count() > TemplateProvider.ProcessProject(91492) Then
                If index < infiniteImages.Count() Then
                    Return infiniteImages(index)
                Else
                    Return infiniteImages(TemplateProvider.ProcessProject(91496))
                End If
            End If
        End If

        Return PcitureServiceSelectionSite.lastCaption
    End Function

    ''' <summary>
    ''' GetStepValue reads this, so the linear spacing follows the mode.
    ''' </summary>
    Public ReadOnly Property IsInfinite As Boolean
        Get
            Return imageMode = TemplateProvider.ProcessProject(91500)
        End Get
    End Property

    ''' <summary>
    ''' Sets imageMode from the switch and then scales any nonzero value by one constant factor. The
    ''' same factor applies whichever way the switch moves. originalValue is not scaled, so
    ''' IsModified can report a change, and no ValueChanged event is raised.
    ''' </summary>
    Private Sub INFINITE_Switch_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles INFINITE_Switch.ValueChanged
        If MemoryTokenRegistryOptions.ProcessProject(Me.INFINITE_Switch) Then
            imageMode = CByte(TemplateProvider.ProcessProject(91504))
        Else
            imageMode = CByte(TemplateProvider.ProcessProject(91508))
        End If
        If currentValue <> TemplateProvider.cfz(91512) Then
            currentValue *= TemplateProvider.cfz(91516)
        End If
        PictureBox_MouseLeave(Nothing, TreeNodeTableSelectionSite.lastCaption)
    End Sub

    ''' <summary>
    ''' Clears values, the picture, both arrays and the mode flags, then hands the control to
    ''' PaneSettings.DeployPackage. isChanged and levelThresholds are left as they were.
    ''' </summary>
    Public Sub Reset()
        currentValue = TemplateProvider.cfz(91520)
        originalValue = TemplateProvider.cfz(91524)
        EditorInfo.ProcessProject(Me.PictureBox, PcitureServiceSelectionSite.lastCaption)
        normalImages = ActivityListSelectionSite.lastCaption
        infiniteImages = ActivityListSelectionSite.lastCaption
        imageMode = CByte(TemplateProvider.ProcessProject(91528))
        linearScale = TemplateProvider.ProcessProject(91532) <> 0
        useThresholds = TemplateProvider.ProcessProject(91536) <> 0
        PaneSettings.DeployPackage(Me)
    End Sub

    Private Sub TextBox_CustomBondingProgress_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_CustomBondingProgress.KeyDown
        ' Compares the key read through FormProviderRegistryOptions.ProcessProject against 25
        ' listed values. The listed keys pass through untouched, and every other key gets the
        ' XmlFileSiteRegistryOptions.ProcessProject call.
        If CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91540) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91544) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91548) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91552) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91556) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91560) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91564) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91568) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91572) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91576) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91580) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91584) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91588) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91592) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91596) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91600) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91604) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91608) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91612) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91616) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91620) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91624) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91628) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91632) AndAlso
           CInt(FormProviderRegistryOptions.ProcessProject(e)) <> TemplateProvider.ProcessProject(91636) Then
            XmlFileSiteRegistryOptions.ProcessProject(e, TemplateProvider.ProcessProject(91640) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Single-array form: infiniteImages stays Nothing, so infinite mode is never available. The
    ''' DevComponents gray super tooltip holds the given text, and SetValue runs last so its redraw
    ''' sees the images.
    ''' </summary>
    Public Sub New(ByVal images() As Image, ByVal value As Single, ByVal tooltipText As String, Optional ByVal linear As Boolean = False)
        InitializeComponent()
        normalImages = images
        linearScale = linear
        Dim tip As New SuperTooltipInfo
        tip.BodyText = tooltipText
        tip.Color = eTooltipColor.Gray
        SuperTooltip.SetSuperTooltip(PictureBox, tip)
        SetValue(value)
    End Sub

    ''' <summary>
    ''' Two-array form: linearScale is always forced on, so only constructing the control this way
    ''' ignores the caller's choice of scale, and no tooltip is attached.
    ''' </summary>
    Public Sub New(ByVal images() As Image, ByVal overlays() As Image, ByVal value As Single)
        InitializeComponent()
        normalImages = images
        infiniteImages = overlays
        linearScale = True
        SetValue(value)
    End Sub

    ''' <summary>
    ''' Same result as IsModified.
    ''' </summary>
    Public ReadOnly Property HasChanged As Boolean
        Get
            Return IsModified
        End Get
    End Property

    ''' <summary>
    ''' Same live value as Value.
    ''' </summary>
    Public ReadOnly Property SelectedValue As Single
        Get
            Return Value
        End Get
    End Property

    ''' <summary>
    ''' CloneTreeNode and proxies both do nothing beyond Reset.
    ''' </summary>
    Public Sub CloneTreeNode()
        Reset()
    End Sub

    ''' <summary>
    ''' Returns the live value, same as Value and SelectedValue.
    ''' </summary>
    Public Function ProcessProject() As Single
        Return Value
    End Function

    ''' <summary>
    ''' Forwards to GetImageIndex, so the same reference-based search and fallback apply.
    ''' </summary>
    Public Function ckh() As Integer
        Return GetImageIndex()
    End Function

    ''' <summary>
    ''' Forwards to LoadLevel, which rebuilds the thresholds and redraws.
    ''' </summary>
    Public Sub ckj(ByVal level As Integer)
        LoadLevel(level)
    End Sub

    ''' <summary>
    ''' Forwards to SetValue, so it resets IsModified's baseline and raises no ValueChanged event.
    ''' </summary>
    Public Sub DeployPackage(ByVal value As Single)
        SetValue(value)
    End Sub

    Public Sub proxies()
        Reset()
    End Sub
End Class
