' Edits a list of named locations, each with X, Y, Z and heading, in a grid shown on a fixed-size
' Metro form. The constructor loads stored records through SelectionContext.CloneTreeNode and
' keeps the player's position for the add-current-location button. The paste button uses
' AddLocationRow to parse pasted lines, and the delete button removes the selected rows.
' ProcessProject creates or reuses the hosting form. Closing that form runs DataGridViewX_Exports,
' which writes the rows back under the same key, then detaches this control and may dispose it.
' DeployPackage tears down the form and the control without exporting.
Option Compare Text

Imports DevComponents.DotNetBar
Imports RDR2.MenuItem
Imports RDR2.RageMenu
Imports RedDeadRedemptionSaveEditor.Helper
Imports RDRData
Imports RedDeadRedemptionSaveEditor.User_Controls

Public NotInheritable Class MenuItemScope

    '
    ' Declarations
    '

    Private CurrentLocation(3) As Single 'Current position and heading of the player
    Private Parent_Form As Metro.MetroForm = Nothing 'Form that this control resides in, used for exporting

    ''' <summary>
    ''' Stores the passed position for AddCurrentLocationButton_Click, then fills the grid from
    ''' storage. Unreadable or empty content leaves the grid empty.
    ''' </summary>
    Public Sub New(ByVal x As Single, ByVal y As Single, ByVal z As Single, ByVal heading As Single)

        ' This call is required by the designer.
        InitializeComponent()

        CurrentLocation(0) = x
        CurrentLocation(1) = y
        CurrentLocation(2) = z
        CurrentLocation(3) = heading

        Dim parent_items As New List(Of DataGridViewRow)
        ' Reads under the same key that DataGridViewX_Exports later writes with ReduceImage, so
        ' edits survive between sessions.
        Dim FileContent As String = SelectionContext.CloneTreeNode(ServerToken.DeployPackage(AspectResolver.ProcessProject(17921)))

        If String.IsNullOrEmpty(FileContent) = False Then

            ' Content with no record separator is read as a single record when it holds a field
            ' separator.
            If FileContent.Contains(AspectResolver.ProcessProject(3473)) OrElse FileContent.Contains(AspectResolver.ProcessProject(17979)) Then

                ' Each record piece holds one location. A piece without a field separator is
                ' skipped rather than added as a name-only row.
                For Each element As String In FileContent.Split(CChar(AspectResolver.ProcessProject(3473)))

                    If String.IsNullOrEmpty(element) = False Then

                        If element.Contains(AspectResolver.ProcessProject(17979)) Then

                            Dim Values() As String = element.Split(CChar(AspectResolver.ProcessProject(17979)))

                            Dim parent_item As New DataGridViewRow()
                            ' A Tag of True marks a loaded row. Export skips only rows whose Tag
                            ' is False, so these are written back.
                            parent_item.Tag = True
                            Dim Location_NameCell As New DataGridViewTextBoxCell()
                            Dim location_position_xCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
                            Dim location_position_yCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
                            Dim location_position_zCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
                            Dim location_headingCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
                            Location_NameCell.Value = Values(0)
                            ' X and Y stay empty when missing or non-numeric, so a damaged record
                            ' still loads.
                            If Values.Length > 1 AndAlso IsNumeric(Values(1)) Then location_position_xCell.Value = CDbl(Values(1))
                            If Values.Length > 2 AndAlso IsNumeric(Values(2)) Then location_position_yCell.Value = CDbl(Values(2))
                            ' Z and heading follow the same rule. For example, "Camp|1|2" (with
                            ' the real separator) gives X=1 and Y=2, and leaves Z and heading
                            ' empty.
                            If Values.Length > 3 AndAlso IsNumeric(Values(3)) Then location_position_zCell.Value = CDbl(Values(3))
                            If Values.Length > 4 AndAlso IsNumeric(Values(4)) Then location_headingCell.Value = CDbl(Values(4))
                            parent_item.Cells.AddRange(Location_NameCell, location_position_xCell, location_position_yCell, location_position_zCell, location_headingCell)
                            parent_items.Add(parent_item)

                        End If

                    End If

                    ' Pumps the message loop after each record so a long file does not freeze the
                    ' UI while loading.
                    Application.DoEvents()

                Next
            End If
        End If

        ' Rows are gathered first and added in one AddRange after Clear, so any rows already in
        ' the grid are replaced.
        Me.LocationsDataGridView.Rows.Clear()
        Me.LocationsDataGridView.Rows.AddRange(parent_items.ToArray)

    End Sub

    '
    ' Procedures
    '

    Private Function DataGridViewX_Exports() As Boolean

        ' Any failure while building or writing the text returns False instead of throwing into
        ' the form-closing handler.
        Try

            Try
                ' A fixed value is written to the same target first. Its failure is swallowed on
                ' its own, so the real write below still runs.
                Dim success As Boolean = SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(17921)), AspectResolver.ProcessProject(17970), True)
            Catch ex As Exception
            End Try

            Dim Has_Exported As Boolean = Me.LocationsDataGridView.Visible
            Dim ExportString As String = ""

            ' Builds one text record per row: a name, four numbers joined by the field separator,
            ' and the terminator from ProcessProject(17982).
            For Each element As DataGridViewRow In Me.LocationsDataGridView.Rows

                ' The grid's blank new-entry row is never exported.
                If element.IsNewRow = False Then

                    ' A row with no Tag, such as one from AddCurrentLocationButton_Click or typed
                    ' into the grid, is exported like a loaded one.
                    If element.Tag Is Nothing OrElse Not element.Tag = False Then
                        ' Field and record separators are removed from the name, so the name
                        ' cannot split the record when it is read back. Empty numeric cells become
                        ' empty fields, which the loader leaves empty.
                        ExportString = ExportString & CStr(element.Cells(0).Value).Replace(AspectResolver.ProcessProject(17979), "").Replace(AspectResolver.ProcessProject(3473), "") & AspectResolver.ProcessProject(17979) & CStr(element.Cells(1).Value) & AspectResolver.ProcessProject(17979) & CStr(element.Cells(2).Value) & AspectResolver.ProcessProject(17979) & CStr(element.Cells(3).Value) & AspectResolver.ProcessProject(17979) & CStr(element.Cells(4).Value) & AspectResolver.ProcessProject(17982)
                    End If

                End If

                Application.DoEvents()

            Next

            'Save parsed list into file
            Return SelectionContext.ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(17921)), ExportString, True)

        Catch ex As Exception

            ' The caller ignores this result, so a failed export does not stop the form from
            ' closing.
            Return False

        End Try

    End Function

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click

        Try

            ' Button2 makes No the default, so pressing Enter keeps the rows.
            If MessageBox.Show(ServerToken.DeployPackage(AspectResolver.ProcessProject(18095)), ServerToken.DeployPackage(AspectResolver.ProcessProject(18241)), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                For Each element As DataGridViewRow In Me.LocationsDataGridView.SelectedRows

                    If element IsNot Nothing Then

                        If element.IsNewRow = False Then

                            ' The new-entry row is excluded because the grid does not allow it to
                            ' be removed.
                            Me.LocationsDataGridView.Rows.Remove(element)

                        End If

                    End If

                    Application.DoEvents()

                Next

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds rows from clipboard text. Multi-line text is split on the ProcessProject(2522)
    ''' separator, and each line is parsed independently.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click

        Dim RowAdded As Boolean = False

        Try
            Dim PasteContent As String = Clipboard.GetText()
            If String.IsNullOrEmpty(PasteContent) = False Then

                If PasteContent.Contains(AspectResolver.ProcessProject(2522)) Then

                    Dim LineNumber As Integer = 1

                    For Each element As String In PasteContent.Split(CChar(AspectResolver.ProcessProject(2522)))

                        ' Drops the first character of every line after the first. An empty later
                        ' line makes Remove throw, and the outer Catch then ends the paste; rows
                        ' added before it stay.
                        If LineNumber > 1 Then

                            element = element.Remove(0, 1)

                        End If

                        RowAdded = False

                        ' Tab-separated fields, as copied from a spreadsheet, are tried first. For
                        ' example, "Camp<tab>1.5<tab>2<tab>3<tab>90" adds one full row.
                        If element.Contains(vbTab) Then

                            RowAdded = AddLocationRow(element.Split(CChar(vbTab)), True)

                        End If

                        ' Splitting on the field separator is tried only if the tab parse added
                        ' nothing. A line with a tab but a non-numeric field can therefore still
                        ' be added this way.
                        If RowAdded = False Then

                            If element.Contains(AspectResolver.ProcessProject(17979)) Then

                                RowAdded = AddLocationRow(element.Split(CChar(AspectResolver.ProcessProject(17979))), True)

                            End If

                        End If

                        LineNumber += 1
                        Application.DoEvents()

                    Next

                Else

                    ' A single line with neither a tab nor a field separator adds nothing.
                    RowAdded = False

                    If PasteContent.Contains(vbTab) Then

                        RowAdded = AddLocationRow(PasteContent.Split(CChar(vbTab)), True)

                    End If

                    If RowAdded = False Then

                        If PasteContent.Contains(AspectResolver.ProcessProject(17979)) Then

                            RowAdded = AddLocationRow(PasteContent.Split(CChar(AspectResolver.ProcessProject(17979))), True)

                        End If

                    End If

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds one row from split fields: name, X, Y, Z, heading. Missing trailing fields keep the
    ''' default value, and the row is still added and True returned. Each missing check appends to
    ''' MissingInput, so every missing field is named. A non-numeric field throws before the row
    ''' is added, so the result is False
    ''' and no row or warning appears.
    ''' </summary>
    Private Function AddLocationRow(ByVal Values() As String, Optional ByVal ShowWarning As Boolean = True) As Boolean
        ' Exceptions from CDbl on non-numeric input, or from the grid, land here and give False.
        Try

            If Values IsNot Nothing Then

                If Values.Length > 0 Then

                    Dim locationCell As New DataGridViewRow()
                    Dim Location_NameCell As New DataGridViewTextBoxCell()
                    Dim location_position_xCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
                    Dim location_position_yCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
                    Dim location_position_zCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
                    Dim location_headingCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()

                    ' All four numbers start at the value parsed from ProcessProject(18290).
                    ' Missing trailing fields keep that value.
                    location_position_xCell.Value = CDbl(AspectResolver.ProcessProject(18290))
                    location_position_yCell.Value = CDbl(AspectResolver.ProcessProject(18290))
                    location_position_zCell.Value = CDbl(AspectResolver.ProcessProject(18290))
                    location_headingCell.Value = CDbl(AspectResolver.ProcessProject(18290))

                    Location_NameCell.Value = Values(0) 'Name Contains warp name and index

                    Dim MissingInput As String = Nothing

                    ' For example, {"Camp","1","2"} sets X=1 and Y=2, appends the Z and heading
                    ' labels to MissingInput, and still returns True after the warning.
                    If Values.Length > 1 Then
                        location_position_xCell.Value = CDbl(Values(1))
                    Else
                        MissingInput &= AspectResolver.ProcessProject(18293) & AspectResolver.ProcessProject(2522)
                    End If
                    If Values.Length > 2 Then
                        location_position_yCell.Value = CDbl(Values(2))
                    Else
                        MissingInput &= AspectResolver.ProcessProject(18326) & AspectResolver.ProcessProject(2522)
                    End If
                    If Values.Length > 3 Then
                        location_position_zCell.Value = CDbl(Values(3))
                    Else
                        MissingInput &= AspectResolver.ProcessProject(18353) & AspectResolver.ProcessProject(2522)
                    End If
                    If Values.Length > 4 Then
                        location_headingCell.Value = CDbl(Values(4))
                    Else
                        MissingInput &= AspectResolver.ProcessProject(17854) & AspectResolver.ProcessProject(2522)
                    End If

                    locationCell.Tag = True

                    locationCell.Cells.AddRange(Location_NameCell, location_position_xCell, location_position_yCell, location_position_zCell, location_headingCell)

                    ' The row is added before the warning is shown, so dismissing the warning does
                    ' not undo it.
                    Dim rowIndex As Integer = Me.LocationsDataGridView.Rows.Add(locationCell)

                    If String.IsNullOrEmpty(MissingInput) = False Then
                        If ShowWarning = True Then
                            Dim DialogBox As DialogResult = MessageBox.Show(ServerToken.DeployPackage(AspectResolver.ProcessProject(18374)) & AspectResolver.ProcessProject(2522) & MissingInput, ServerToken.DeployPackage(AspectResolver.ProcessProject(18487)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If

                    Return True

                End If

            End If

        Catch ex As Exception

        End Try

        Return False

    End Function

    ''' <summary>
    ''' Each teardown step has its own Try, so a null or already disposed Parent_Form does not stop
    ''' Me.Dispose from running.
    ''' </summary>
    Public Sub DeployPackage()

        Try

            ' Clearing first detaches this control, so disposing the form does not dispose it
            ' through the form's child controls.
            Parent_Form.Controls.Clear()

        Catch ex As Exception

        End Try

        Try

            Parent_Form.Dispose()

        Catch ex As Exception

        End Try

        Me.Dispose()

    End Sub

    '
    ' Events
    '

    Private Sub AddCurrentLocationButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddCurrentLocationButton.Click

        Try

            Dim row As New DataGridViewRow()
            Dim Location_NameCell As New DataGridViewTextBoxCell()
            Dim location_position_xCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
            Dim location_position_yCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
            Dim location_position_zCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()
            Dim location_headingCell As New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell()

            ' The name comes from ProcessProject(18062), and the numbers are the position passed
            ' to the constructor. The Tag stays Nothing, which export still writes.
            Location_NameCell.Value = AspectResolver.ProcessProject(18062)
            location_position_xCell.Value = CurrentLocation(0)
            location_position_yCell.Value = CurrentLocation(1)
            location_position_zCell.Value = CurrentLocation(2)
            location_headingCell.Value = CurrentLocation(3)

            row.Cells.AddRange(Location_NameCell, location_position_xCell, location_position_yCell, location_position_zCell, location_headingCell)

            Dim rowIndex As Integer = Me.LocationsDataGridView.Rows.Add(row)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Creating a new Form and returning a reference to it.
    ''' </summary>
    ''' <param name="icon">A custom icon, or nothing to show no icon.</param>
    ''' <param name="disposeOnClose">If true, this control is disposed when the form closes.</param>
    ''' <returns></returns>
    Public Function ProcessProject(Optional ByVal icon As Icon = Nothing, Optional ByVal disposeOnClose As Boolean = True) As Metro.MetroForm
        ' A later call only re-docks this control in the existing form and returns it. Title,
        ' size, icon and the closing handler are not applied again.
        If Parent_Form IsNot Nothing Then
            Me.Dock = DockStyle.Fill
            Parent_Form.Controls.Add(Me)
            Return Parent_Form
        End If
        Parent_Form = New Metro.MetroForm()
        ' The Tag holds disposeOnClose, and Parent_Form_Closing reads it to decide whether to
        ' dispose this control.
        Parent_Form.Tag = disposeOnClose
        Parent_Form.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(17989))
        Parent_Form.Controls.Add(Me)
        Parent_Form.ShowInTaskbar = True
        If icon IsNot Nothing Then
            Parent_Form.ShowIcon = True
            Parent_Form.Icon = icon
        Else
            Parent_Form.ShowIcon = False
        End If
        Parent_Form.MaximizeBox = False
        Parent_Form.MinimizeBox = False
        ' Setting the client area first and then pinning MinimumSize and MaximumSize to the
        ' resulting outer Size makes the window non-resizable.
        Parent_Form.ClientSize = New System.Drawing.Size(1244, 511)
        Parent_Form.MinimumSize = Parent_Form.Size
        Parent_Form.MaximumSize = Parent_Form.Size
        Parent_Form.StartPosition = FormStartPosition.CenterScreen
        Parent_Form.FormBorderStyle = FormBorderStyle.FixedSingle
        ' The handler is attached only when the form is created, so it runs once per closing.
        AddHandler Parent_Form.FormClosing, AddressOf Parent_Form_Closing
        Return Parent_Form
    End Function

    Private Sub Parent_Form_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs)

        ' The export runs first, while the grid still holds its rows. Its result is ignored, and
        ' closing is never cancelled.
        Dim success As Boolean = DataGridViewX_Exports()

        Try

            ' Detaches this control so the form can be closed without taking the control with it.
            ' The control is disposed below only if requested.
            Parent_Form.Controls.Clear()

        Catch ex As Exception

        End Try

        Try

            ' Tag is an Object here, so True and False compare without Option Strict. Nothing
            ' compares as False and keeps the control alive.
            If Parent_Form.Tag = True Then
                Me.Dispose()
            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
