' Shows seven options for a document's save, lets the user mark them and applies the marked ones
' on request. Each option is a pair of picture boxes: PictureBox_N shows an icon and PictureBoxN
' is the clickable mark, and both share one tooltip. PictureBoxN.Tag holds whether option N may
' still be applied, and a BackgroundImage that is not Nothing means it is marked. The constructor
' fills both, the click handlers flip the mark, CheckEnable ties option 6 to options 0–5, and
' ApplyChanges calls the matching ApplyOptionN on the save's editor, handling option 6 last.
Imports DevComponents.DotNetBar
Public NotInheritable Class MenuEditor
#Region " Init "
    ''' <summary>
    ''' Kept so ApplyChanges can reach the save editor later; ApplyChanges reads Save again each
    ''' time instead of using the constructor's local copy.
    ''' </summary>
    Dim ProjectSource As RegistryQueue = Nothing
    ''' <summary>
    ''' The one shared mark image. A box counts as marked whenever its BackgroundImage is not
    ''' Nothing, so every check compares against Nothing rather than against App.
    ''' </summary>
    Dim App As Image = Nothing
    ''' <summary>
    ''' Expects a document that is not Nothing. With a save it sets up every option from the editor;
    ''' without one it disables all seven, so no click or apply acts on them.
    ''' </summary>
    Sub New(ByVal document As RegistryQueue)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ProjectSource = document
        Dim save As Emulator = document.Save
        Dim bodyText As String
        Dim tip As SuperTooltipInfo
        If save IsNot Nothing Then
            ' Icons are shown only; apart from ClearAll, the code reads the PictureBox_N boxes
            ' just for the tooltip header in PictureBox6_Click.
            Me.PictureBox_0.BackgroundImage = IconTools.Colorize(document.Save.Editor.GetIcon(IconTools.ParseKey("")), 255, 255, 255, 255)
            Me.PictureBox_1.BackgroundImage = IconTools.Colorize(document.Save.Editor.GetIcon(IconTools.ParseKey("")), 255, 255, 255, 255)
            Me.PictureBox_2.BackgroundImage = IconTools.Colorize(document.Save.Editor.GetIcon(IconTools.ParseKey("")), 255, 255, 255, 255)
            Me.PictureBox_3.BackgroundImage = IconTools.Colorize(document.Save.Editor.GetIcon(IconTools.ParseKey("")), 255, 255, 255, 255)
            Me.PictureBox_4.BackgroundImage = IconTools.Colorize(document.Save.Editor.GetIcon(IconTools.ParseKey("")), 255, 255, 255, 255)
            Me.PictureBox_5.BackgroundImage = IconTools.Colorize(document.Save.Editor.GetIcon(IconTools.ParseKey("")), 255, 255, 255, 255)
            Me.PictureBox_6.BackgroundImage = IconTools.Colorize(document.Save.Editor.GetIcon(IconTools.ParseKey("")), 255, 255, 255, 255)
            Me.App = IconTools.GetFont("").GetSymbol("").ToImage(New Size(), 28)
            ' Tag starts as the editor's answer on whether option 0 can be applied. Only
            ' applicable options start marked, and only boxes whose Tag is True respond to clicks
            ' or get applied. Tag is an Object, so these comparisons with True are late-bound.
            Me.PictureBox0.Tag = save.Editor.CanApplyOption0()
            If Me.PictureBox0.Tag = True Then
                Me.PictureBox0.BackgroundImage = Me.App
            End If
            Me.PictureBox1.Tag = save.Editor.CanApplyOption1()
            If Me.PictureBox1.Tag = True Then
                Me.PictureBox1.BackgroundImage = Me.App
            End If
            Me.PictureBox2.Tag = save.Editor.CanApplyOption2()
            If Me.PictureBox2.Tag = True Then
                Me.PictureBox2.BackgroundImage = Me.App
            End If
            Me.PictureBox3.Tag = save.Editor.CanApplyOption3()
            If Me.PictureBox3.Tag = True Then
                Me.PictureBox3.BackgroundImage = Me.App
            End If
            Me.PictureBox4.Tag = save.Editor.CanApplyOption4()
            If Me.PictureBox4.Tag = True Then
                Me.PictureBox4.BackgroundImage = Me.App
            End If
            Me.PictureBox5.Tag = save.Editor.CanApplyOption5()
            If Me.PictureBox5.Tag = True Then
                Me.PictureBox5.BackgroundImage = Me.App
            End If
            Me.PictureBox6.Tag = save.Editor.CanApplyOption6()
            If Me.PictureBox6.Tag = True Then
                Me.PictureBox6.BackgroundImage = Me.App
            End If
            ' Called for its side effect: if any of options 0–5 started unmarked, it clears
            ' PictureBox6. For example, if option 3 is not applicable but option 6 is, PictureBox3
            ' stays empty and option 6 starts unmarked.
            Dim allSelected As Boolean = Me.CheckEnable()
            ' Options 0–5 share one body text; option 6 gets its own header and body below.
            bodyText = My.Resources.Words.Tags2
            tip = New SuperTooltipInfo()
            tip.Color = eTooltipColor.Office2003
            tip.HeaderText = My.Resources.Words.Signatures
            tip.BodyText = bodyText
            ' The same tooltip object goes on both boxes of a pair, so the icon and the mark show
            ' identical help.
            SuperTooltip.SetSuperTooltip(Me.PictureBox0, tip)
            SuperTooltip.SetSuperTooltip(Me.PictureBox_0, tip)
            tip = New SuperTooltipInfo()
            tip.Color = eTooltipColor.Office2003
            tip.HeaderText = My.Resources.Words.Repair
            tip.BodyText = bodyText
            SuperTooltip.SetSuperTooltip(Me.PictureBox1, tip)
            SuperTooltip.SetSuperTooltip(Me.PictureBox_1, tip)
            tip = New SuperTooltipInfo()
            tip.Color = eTooltipColor.Office2003
            tip.HeaderText = My.Resources.Words.QuickSearch
            tip.BodyText = bodyText
            SuperTooltip.SetSuperTooltip(Me.PictureBox2, tip)
            SuperTooltip.SetSuperTooltip(Me.PictureBox_2, tip)
            tip = New SuperTooltipInfo()
            tip.Color = eTooltipColor.Office2003
            tip.HeaderText = My.Resources.Words.Errors
            tip.BodyText = bodyText
            SuperTooltip.SetSuperTooltip(Me.PictureBox3, tip)
            SuperTooltip.SetSuperTooltip(Me.PictureBox_3, tip)
            tip = New SuperTooltipInfo()
            tip.Color = eTooltipColor.Office2003
            tip.HeaderText = My.Resources.Words.FullScree
            tip.BodyText = bodyText
            SuperTooltip.SetSuperTooltip(Me.PictureBox4, tip)
            SuperTooltip.SetSuperTooltip(Me.PictureBox_4, tip)
            tip = New SuperTooltipInfo()
            tip.Color = eTooltipColor.Office2003
            tip.HeaderText = My.Resources.Words.NetworkDebug1
            tip.BodyText = bodyText
            SuperTooltip.SetSuperTooltip(Me.PictureBox5, tip)
            SuperTooltip.SetSuperTooltip(Me.PictureBox_5, tip)
            tip = New SuperTooltipInfo()
            tip.Color = eTooltipColor.Office2003
            tip.HeaderText = My.Resources.Words.Database
            tip.BodyText = My.Resources.Words.Database2
            SuperTooltip.SetSuperTooltip(Me.PictureBox6, tip)
            SuperTooltip.SetSuperTooltip(Me.PictureBox_6, tip)
        Else
            ' Without a save nothing can be applied. Disabling stops clicks, and a False Tag makes
            ' the handlers and ApplyChanges skip every option.
            Me.PictureBox0.Enabled = False
            Me.PictureBox1.Enabled = False
            Me.PictureBox2.Enabled = False
            Me.PictureBox3.Enabled = False
            Me.PictureBox4.Enabled = False
            Me.PictureBox5.Enabled = False
            Me.PictureBox6.Enabled = False
            Me.PictureBox0.Tag = False
            Me.PictureBox1.Tag = False
            Me.PictureBox2.Tag = False
            Me.PictureBox3.Tag = False
            Me.PictureBox4.Tag = False
            Me.PictureBox5.Tag = False
            Me.PictureBox6.Tag = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Toggles the mark between Nothing and App only while option 0 is still applicable.
    ''' CheckEnable then runs, so unmarking option 0 also unmarks option 6.
    ''' </summary>
    Private Sub PictureBox0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox0.Click
        If Me.PictureBox0.Tag = True Then
            If Me.PictureBox0.BackgroundImage IsNot Nothing Then
                Me.PictureBox0.BackgroundImage = Nothing
            Else
                Me.PictureBox0.BackgroundImage = Me.App
            End If
            Dim allSelected As Boolean = Me.CheckEnable()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as for option 0; unmarking option 1 likewise clears option 6 through
    ''' CheckEnable.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click
        If Me.PictureBox1.Tag = True Then
            If Me.PictureBox1.BackgroundImage IsNot Nothing Then
                Me.PictureBox1.BackgroundImage = Nothing
            Else
                Me.PictureBox1.BackgroundImage = Me.App
            End If
            Dim allSelected As Boolean = Me.CheckEnable()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for option 2, followed by the option 6 check.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        If Me.PictureBox2.Tag = True Then
            If Me.PictureBox2.BackgroundImage IsNot Nothing Then
                Me.PictureBox2.BackgroundImage = Nothing
            Else
                Me.PictureBox2.BackgroundImage = Me.App
            End If
            Dim allSelected As Boolean = Me.CheckEnable()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for option 3, followed by the option 6 check.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox3.Click
        If Me.PictureBox3.Tag = True Then
            If Me.PictureBox3.BackgroundImage IsNot Nothing Then
                Me.PictureBox3.BackgroundImage = Nothing
            Else
                Me.PictureBox3.BackgroundImage = Me.App
            End If
            Dim allSelected As Boolean = Me.CheckEnable()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for option 4, followed by the option 6 check.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox4.Click
        If Me.PictureBox4.Tag = True Then
            If Me.PictureBox4.BackgroundImage IsNot Nothing Then
                Me.PictureBox4.BackgroundImage = Nothing
            Else
                Me.PictureBox4.BackgroundImage = Me.App
            End If
            Dim allSelected As Boolean = Me.CheckEnable()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for option 5, followed by the option 6 check.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox5.Click
        If Me.PictureBox5.Tag = True Then
            If Me.PictureBox5.BackgroundImage IsNot Nothing Then
                Me.PictureBox5.BackgroundImage = Nothing
            Else
                Me.PictureBox5.BackgroundImage = Me.App
            End If
            Dim allSelected As Boolean = Me.CheckEnable()
        End If
    End Sub
    ''' <summary>
    ''' Option 6 toggles only while options 0–5 are all marked. Otherwise CheckEnable has already
    ''' cleared its mark and a warning appears, captioned with the header of the PictureBox_6
    ''' tooltip set in the constructor.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox6.Click
        If Me.PictureBox6.Tag = True Then
            If Me.CheckEnable() Then
                If Me.PictureBox6.BackgroundImage IsNot Nothing Then
                    Me.PictureBox6.BackgroundImage = Nothing
                Else
                    Me.PictureBox6.BackgroundImage = Me.App
                End If
            Else
                Dim result As System.Windows.Forms.DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show(My.Resources.DataEngineeringSourceManagement, SuperTooltip.GetSuperTooltip(Me.PictureBox_6).HeaderText, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reports whether options 0–5 are all marked, and keeps option 6 marked only in that case by
    ''' clearing its image otherwise. It checks images, not Tags, so an option that is not
    ''' applicable (Tag False, no image) also keeps option 6 from being marked.
    ''' </summary>
    Private Function CheckEnable() As Boolean
        Dim allSelected As Boolean = True
        If Me.PictureBox0.BackgroundImage Is Nothing Then
            allSelected = False
        End If
        If Me.PictureBox1.BackgroundImage Is Nothing Then
            allSelected = False
        End If
        If Me.PictureBox2.BackgroundImage Is Nothing Then
            allSelected = False
        End If
        If Me.PictureBox3.BackgroundImage Is Nothing Then
            allSelected = False
        End If
        If Me.PictureBox4.BackgroundImage Is Nothing Then
            allSelected = False
        End If
        If Me.PictureBox5.BackgroundImage Is Nothing Then
            allSelected = False
        End If
        If Not allSelected Then
            Me.PictureBox6.BackgroundImage = Nothing
        End If
        Return allSelected
    End Function
    ''' <summary>
    ''' Applies each marked, still-applicable option in order 0 to 5, then sets its Tag to False. A
    ''' second call therefore skips it, and its box ignores further clicks.
    ''' </summary>
    Public Sub ApplyChanges()
        If Me.ProjectSource IsNot Nothing Then
            If Me.ProjectSource.Save IsNot Nothing Then
                If Me.PictureBox0.Tag = True Then
                    If Me.PictureBox0.BackgroundImage IsNot Nothing Then
                        Me.ProjectSource.Save.Editor.ApplyOption0()
                        Me.PictureBox0.Tag = False
                    End If
                End If
                If Me.PictureBox1.Tag = True Then
                    If Me.PictureBox1.BackgroundImage IsNot Nothing Then
                        Me.ProjectSource.Save.Editor.ApplyOption1()
                        Me.PictureBox1.Tag = False
                    End If
                End If
                If Me.PictureBox2.Tag = True Then
                    If Me.PictureBox2.BackgroundImage IsNot Nothing Then
                        Me.ProjectSource.Save.Editor.ApplyOption2()
                        Me.PictureBox2.Tag = False
                    End If
                End If
                If Me.PictureBox3.Tag = True Then
                    If Me.PictureBox3.BackgroundImage IsNot Nothing Then
                        Me.ProjectSource.Save.Editor.ApplyOption3()
                        Me.PictureBox3.Tag = False
                    End If
                End If
                If Me.PictureBox4.Tag = True Then
                    If Me.PictureBox4.BackgroundImage IsNot Nothing Then
                        Me.ProjectSource.Save.Editor.ApplyOption4()
                        Me.PictureBox4.Tag = False
                    End If
                End If
                If Me.PictureBox5.Tag = True Then
                    If Me.PictureBox5.BackgroundImage IsNot Nothing Then
                        Me.ProjectSource.Save.Editor.ApplyOption5()
                        Me.PictureBox5.Tag = False
                    End If
                End If
                ' Option 6 is handled after 0–5 because it depends on all of them being settled.
                If Me.PictureBox6.Tag = True Then
                    If Me.PictureBox6.BackgroundImage IsNot Nothing Then
                        Dim continueWithSave As Boolean = True
                        ' Not binds looser than =, so this reads as Not (Tag = False). Any option
                        ' whose Tag is still True, meaning applicable but not yet applied, holds
                        ' option 6 back.
                        If Not Me.PictureBox0.Tag = False Then
                            continueWithSave = False
                        End If
                        If Not Me.PictureBox1.Tag = False Then
                            continueWithSave = False
                        End If
                        If Not Me.PictureBox2.Tag = False Then
                            continueWithSave = False
                        End If
                        If Not Me.PictureBox3.Tag = False Then
                            continueWithSave = False
                        End If
                        If Not Me.PictureBox4.Tag = False Then
                            continueWithSave = False
                        End If
                        If Not Me.PictureBox5.Tag = False Then
                            continueWithSave = False
                        End If
                        ' Example: options 0–5 were all marked and applied above, so each Tag is
                        ' now False and option 6 is applied. If option 2's Tag were still True,
                        ' the warning below would show instead and option 6's Tag would stay True.
                        If continueWithSave Then
                            Me.ProjectSource.Save.Editor.ApplyOption6()
                            Me.PictureBox6.Tag = False
                            Return
                        Else
                            Dim result As System.Windows.Forms.DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show(My.Resources.HexEditor & My.Resources.TextEditor & My.Resources.TextFile, My.Resources.KeyAttri, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Drops every icon and mark and the shared App image, then repaints. Tags are left as they
    ''' are, but with no box marked ApplyChanges applies nothing. Since App is now Nothing, a click
    ''' that would re-mark a box sets Nothing again.
    ''' </summary>
    Public Sub ClearAll()
        Me.PictureBox_0.BackgroundImage = Nothing
        Me.PictureBox_1.BackgroundImage = Nothing
        Me.PictureBox_2.BackgroundImage = Nothing
        Me.PictureBox_3.BackgroundImage = Nothing
        Me.PictureBox_4.BackgroundImage = Nothing
        Me.PictureBox_5.BackgroundImage = Nothing
        Me.PictureBox_6.BackgroundImage = Nothing
        Me.PictureBox0.BackgroundImage = Nothing
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox2.BackgroundImage = Nothing
        Me.PictureBox3.BackgroundImage = Nothing
        Me.PictureBox4.BackgroundImage = Nothing
        Me.PictureBox5.BackgroundImage = Nothing
        Me.PictureBox6.BackgroundImage = Nothing
        Me.App = Nothing
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Public entry point that only runs ApplyChanges.
    ''' </summary>
    Public Sub DeployPackage()
        ApplyChanges()
    End Sub

    ''' <summary>
    ''' Public entry point that only runs ClearAll.
    ''' </summary>
    Public Sub CloneTreeNode()
        ClearAll()
    End Sub
End Class
