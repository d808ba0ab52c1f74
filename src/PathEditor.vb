' Drives a search-and-browse panel whose grid is filled from string-array records fetched through
' ReferenceResolver or SelectionContext. Every full load runs the same sequence: report a status
' through currentDirectory, switch the loading state with DeployPackage, reset the paging fields,
' clear the grid, fill it with PopulateResults, then report again and switch the loading state
' back. The fields IsSearchQuery, IsCustomQuery, firstDirectory, lastDirectory and DayCount record
' the last query so that scrolling to the bottom can fetch more rows of the same kind. Child views
' are hosted in Panel_Host, and CloseHostPage empties and hides it again.
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports System.Drawing.Drawing2D
Public NotInheritable Class PathEditor

    ''' <summary>
    ''' Host object shared with child views and used for every status report, so it must be set
    ''' before any load runs, which the constructor does before LoadRecentFiles.
    ''' </summary>
    Private currentDirectory As RegistryQueue = Nothing
    ''' <summary>
    ''' Passed as the last argument to every ReferenceResolver fetch, and reassigned before each
    ''' one.
    ''' </summary>
    Private DayCount As Integer = TemplateProvider.ProcessProject(98676)
    Private IsSearchQuery As Boolean = CBool(TemplateProvider.ProcessProject(98680))
    Private IsCustomQuery As Boolean = CBool(TemplateProvider.ProcessProject(98684))
    ''' <summary>
    ''' Search text of the last ReduceImage call, kept with lastDirectory (the search type) so
    ''' LoadNextPage can repeat that query; both are set to Nothing by non-custom loads.
    ''' </summary>
    Private firstDirectory As String = Nothing
    Private lastDirectory As String = Nothing
    ''' <summary>
    ''' Animation frames cut from one image in the constructor and shown in turn by
    ''' LoadingPanelTimer_Tick.
    ''' </summary>
    Private Filters As List(Of Image) = New List(Of Image)
    ''' <summary>
    ''' Index of the next frame in Filters; the timer tick wraps it into range before use.
    ''' </summary>
    Private LastIndex As Integer = TemplateProvider.ProcessProject(98688)
    ''' <summary>
    ''' Set from the Reverse argument of DeployPackage; when True the tick steps LastIndex downward.
    ''' </summary>
    Private IsForwardDirection As Boolean = CBool(TemplateProvider.ProcessProject(98692))

    ''' <summary>
    ''' Builds the frame list before LoadRecentFiles, because that load starts the loading
    ''' animation, which reads Filters.
    ''' </summary>
    Public Sub New(CurrentDrive As RegistryQueue)
        InitializeComponent()
        currentDirectory = CurrentDrive
        Dim ShellThumbnail As Image = IconProvider.ProcessProject(TemplateProvider.ProcessProject(98696))
        ' The upper bound grows with the source image width, so a wider image gives more frames;
        ' each pass hands ServerToken.PrintForm the image and an offset that grows with I, and
        ' stores what it returns.
        For I As Integer = TemplateProvider.ProcessProject(98716) To CInt(Math.Round(ShellThumbnail.Width / TemplateProvider.cga(98700) - TemplateProvider.cga(98708))) Step TemplateProvider.ProcessProject(98736)
            Filters.Add(ServerToken.PrintForm(ShellThumbnail, I * TemplateProvider.ProcessProject(98720), TemplateProvider.ProcessProject(98724), TemplateProvider.ProcessProject(98728), TemplateProvider.ProcessProject(98732)))
            ServerToken.cis()
        Next
        LoadRecentFiles()
    End Sub

    ''' <summary>
    ''' Shared close handler for the Cancel button of ActivityOptions and the Back button of
    ''' AspectType; it removes the hosted view and hides the panel.
    ''' </summary>
    Private Sub CloseHostPage(sender As Object, e As EventArgs)
        Me.Panel_Host.Controls.Clear()
        Me.Panel_Host.Refresh()
        Me.Panel_Host.Visible = CBool(TemplateProvider.ProcessProject(98380))
    End Sub

    ''' <summary>
    ''' Replaces whatever Panel_Host holds with a new ActivityOptions view docked inside it, and
    ''' wires its Cancel button to CloseHostPage so the panel can be dismissed.
    ''' </summary>
    Private Sub UploadButton_Click(sender As Object, e As EventArgs) Handles UploadButton.Click
        Dim CurrentDrive As ActivityOptions = New ActivityOptions(currentDirectory, Nothing)
        AddHandler CurrentDrive.Button_Cancel.Click, New EventHandler(AddressOf CloseHostPage)
        Me.Panel_Host.Controls.Clear()
        Me.Panel_Host.Controls.Add(CurrentDrive)
        CurrentDrive.Dock = TemplateProvider.ProcessProject(98384)
        CurrentDrive.BringToFront()
        Me.Panel_Host.Visible = CBool(TemplateProvider.ProcessProject(98388))
        Me.Panel_Host.BringToFront()
    End Sub

    ''' <summary>
    ''' Runs a search for the signed-in user's own entries; each null check guards the next member
    ''' access, so with no host, no account or no login nothing happens.
    ''' </summary>
    Private Sub MyButton_Click(sender As Object, e As EventArgs) Handles MyButton.Click
        Dim IsTreeNode As Boolean = ServerToken.ProcessProject(currentDirectory)
        If currentDirectory IsNot Nothing Then
            If currentDirectory.Account IsNot Nothing Then
                If currentDirectory.Account.IsLoggedIn Then
                    ReduceImage(currentDirectory.Account.UserId, ServerToken.DeployPackage(AspectResolver.ProcessProject(90841)))
                End If
            End If
        End If
    End Sub

    Private Sub MyFavoritesButton_Click(sender As Object, e As EventArgs) Handles MyFavoritesButton.Click
        IsSearchQuery = CBool(TemplateProvider.ProcessProject(98392))
        ' Favourites come back already loaded from SelectionContext, so no ReferenceResolver fetch
        ' is made here, and LoadNextPage only pages further when the IsSearchQuery value set above
        ' is False.
        Dim CustomSearchResults As String()() = SelectionContext.chu()
        If CustomSearchResults IsNot Nothing Then
            ' A null or too-short result leaves the grid and the paging state as they were.
            If CustomSearchResults.Count > TemplateProvider.ProcessProject(98396) Then
                ' Same report, load, reset and fill sequence as LoadRecentFiles, but
                ' PopulateResults gets the favourites array directly.
                currentDirectory.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(90866)), TemplateProvider.ProcessProject(98400), TemplateProvider.ProcessProject(98404))
                DeployPackage(CBool(TemplateProvider.ProcessProject(98408)), CBool(TemplateProvider.ProcessProject(98412)))
                DayCount = TemplateProvider.ProcessProject(98416)
                IsCustomQuery = CBool(TemplateProvider.ProcessProject(98420))
                lastDirectory = Nothing
                firstDirectory = Nothing
                Me.DataGridView.Rows.Clear()
                PopulateResults(CustomSearchResults, ServerToken.DeployPackage(AspectResolver.ProcessProject(90866)))
                currentDirectory.ProcessProject(AspectResolver.ProcessProject(1571), TemplateProvider.ProcessProject(98424), TemplateProvider.ProcessProject(98428))
                DeployPackage(CBool(TemplateProvider.ProcessProject(98432)), CBool(TemplateProvider.ProcessProject(98436)))
            End If
        End If
    End Sub

    Private Sub RecentFilesButton_Click(sender As Object, e As EventArgs) Handles RecentFilesButton.Click
        LoadRecentFiles()
    End Sub

    Private Sub CustomSearchButton_Click(sender As Object, e As EventArgs) Handles CustomSearchButton.Click
        Dim SearchDialog As DeploymentType = New DeploymentType()
        ' Only the dialog result that matches the provider value runs a search, and an empty
        ' search box is ignored.
        If SearchDialog.ShowDialog(currentDirectory) = TemplateProvider.ProcessProject(98440) Then
            If Not (String.IsNullOrEmpty(SearchDialog.SearchTextBox.Text)) Then
                Dim CustomQueryParameter As String = Nothing

                ' The checkbox tests run in this order and the first checked one wins, so
                ' Description outranks Title, Username, Platform and ShareKey when several are
                ' ticked.
                If SearchDialog.DescriptionCheckBox.Checked Then
                    CustomQueryParameter = ServerToken.DeployPackage(AspectResolver.ProcessProject(90841))
                ElseIf SearchDialog.TitleCheckBox.Checked Then
                    CustomQueryParameter = ServerToken.DeployPackage(AspectResolver.ProcessProject(90915))
                ElseIf SearchDialog.UsernameCheckBox.Checked Then
                    CustomQueryParameter = ServerToken.DeployPackage(AspectResolver.ProcessProject(90940))
                ElseIf SearchDialog.PlatformCheckBox.Checked Then
                    CustomQueryParameter = ServerToken.DeployPackage(AspectResolver.ProcessProject(90973))
                ElseIf SearchDialog.ShareKeyCheckBox.Checked Then
                    CustomQueryParameter = ServerToken.DeployPackage(AspectResolver.ProcessProject(90998))
                End If
                ' With no box ticked the parameter stays Nothing and no search is made.
                If Not (String.IsNullOrEmpty(CustomQueryParameter)) Then
                    ReduceImage(SearchDialog.SearchTextBox.Text, CustomQueryParameter)
                End If
            End If
        End If
        ' The dialog is disposed whatever the dialog result, and any error from Dispose is
        ' discarded.
        Try
            SearchDialog.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both this and MostDownloadedButton_Click pass the same search text and differ only in the
    ''' search type string.
    ''' </summary>
    Private Sub MostLikedButton_Click(sender As Object, e As EventArgs) Handles MostLikedButton.Click
        ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(91015)), ServerToken.DeployPackage(AspectResolver.ProcessProject(91024)))
    End Sub

    Private Sub MostDownloadedButton_Click(sender As Object, e As EventArgs) Handles MostDownloadedButton.Click
        ReduceImage(ServerToken.DeployPackage(AspectResolver.ProcessProject(91015)), ServerToken.DeployPackage(AspectResolver.ProcessProject(91057)))
    End Sub

    Private Sub TopPostersButton_Click(sender As Object, e As EventArgs) Handles TopPostersButton.Click
    End Sub

    ''' <summary>
    ''' Toggles the loading animation: Loading True starts LoadingPanelTimer, False stops it, and
    ''' each branch sets LastIndex from its own provider value and brings a different panel forward.
    ''' </summary>
    Public Sub DeployPackage(Optional Loading As Boolean = False, Optional Reverse As Boolean = False)
        ' Stored for the timer tick, which reads it to pick the step direction.
        IsForwardDirection = Reverse
        If Loading Then
            Me.LoadingPanelTimer.Start()
            LastIndex = TemplateProvider.ProcessProject(98444)
            Me.MainPanel.BringToFront()
        Else
            LastIndex = TemplateProvider.ProcessProject(98448)
            Me.LoadingPanelTimer.Stop()
            Me.LoadingPanel.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Shows one frame of Filters per tick and moves LastIndex by one step in the direction set by
    ''' DeployPackage.
    ''' </summary>
    Private Sub LoadingPanelTimer_Tick(sender As Object, e As EventArgs) Handles LoadingPanelTimer.Tick
        ' Stepping past either end is wrapped here before the index is used: an index at or above
        ' Filters.Count is reset, and one below the lower provider bound jumps to a position
        ' counted back from Filters.Count, so an upward run restarts and a downward run continues
        ' from the far end.
        If LastIndex >= Filters.Count Then
            LastIndex = TemplateProvider.ProcessProject(98452)
        ElseIf LastIndex < TemplateProvider.ProcessProject(98456) Then
            LastIndex = Filters.Count - TemplateProvider.ProcessProject(98460)
        End If
        ' An empty Filters list or an index still out of range throws here; the error is discarded
        ' and the background stays unchanged.
        Try
            Me.LoadingPanel.Style.BackgroundImage = Filters(LastIndex)
        Catch ex As Exception
        End Try
        If IsForwardDirection Then
            LastIndex -= TemplateProvider.ProcessProject(98464)
        Else
            LastIndex += TemplateProvider.ProcessProject(98468)
        End If
        ServerToken.cis()
    End Sub

    ''' <summary>
    ''' Full reload of the default result set: it clears the custom-search text and type, so
    ''' LoadNextPage follows the ReferenceResolver.ProcessProject path when IsCustomQuery is False.
    ''' </summary>
    Private Sub LoadRecentFiles()
        currentDirectory.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91098)), TemplateProvider.ProcessProject(98472), TemplateProvider.ProcessProject(98476))
        DeployPackage(CBool(TemplateProvider.ProcessProject(98480)), CBool(TemplateProvider.ProcessProject(98484)))
        DayCount = TemplateProvider.ProcessProject(98488)
        IsSearchQuery = CBool(TemplateProvider.ProcessProject(98492))
        IsCustomQuery = CBool(TemplateProvider.ProcessProject(98496))
        lastDirectory = Nothing
        firstDirectory = Nothing
        Me.DataGridView.Rows.Clear()
        ' The first provider value is the starting offset of the fetch; LoadNextPage passes the
        ' current row count in that position instead.
        PopulateResults(ReferenceResolver.ProcessProject(TemplateProvider.ProcessProject(98500), TemplateProvider.ProcessProject(98504), DayCount), ServerToken.DeployPackage(AspectResolver.ProcessProject(91098)))
        currentDirectory.ProcessProject(AspectResolver.ProcessProject(1571), TemplateProvider.ProcessProject(98508), TemplateProvider.ProcessProject(98512))
        DeployPackage(CBool(TemplateProvider.ProcessProject(98516)), CBool(TemplateProvider.ProcessProject(98520)))
    End Sub

    ''' <summary>
    ''' Starts a custom search and saves its text and type in firstDirectory and lastDirectory,
    ''' which LoadNextPage reuses to fetch further pages of the same query.
    ''' </summary>
    Public Sub ReduceImage(SearchText As String, SearchType As String)
        currentDirectory.ProcessProject(ServerToken.DeployPackage(AspectResolver.ProcessProject(91139)), TemplateProvider.ProcessProject(98524), TemplateProvider.ProcessProject(98528))
        DeployPackage(CBool(TemplateProvider.ProcessProject(98532)), CBool(TemplateProvider.ProcessProject(98536)))
        DayCount = TemplateProvider.ProcessProject(98540)
        IsSearchQuery = CBool(TemplateProvider.ProcessProject(98544))
        IsCustomQuery = CBool(TemplateProvider.ProcessProject(98548))
        firstDirectory = SearchText
        lastDirectory = SearchType
        Me.DataGridView.Rows.Clear()
        ' Same fetch shape as LoadNextPage's custom branch, except that the start offset comes
        ' from a provider value rather than the grid's row count.
        PopulateResults(ReferenceResolver.DeployPackage(TemplateProvider.ProcessProject(98552), TemplateProvider.ProcessProject(98556), firstDirectory, lastDirectory, DayCount), ServerToken.DeployPackage(AspectResolver.ProcessProject(91139)))
        currentDirectory.ProcessProject(AspectResolver.ProcessProject(1571), TemplateProvider.ProcessProject(98560), TemplateProvider.ProcessProject(98564))
        DeployPackage(CBool(TemplateProvider.ProcessProject(98568)), CBool(TemplateProvider.ProcessProject(98572)))
    End Sub

    ''' <summary>
    ''' Appends the next page when the grid is scrolled to its end; the current row count is the
    ''' start offset, so with 40 rows shown the fetch asks for rows from offset 40 onward.
    ''' </summary>
    Private Sub LoadNextPage()
        DayCount = TemplateProvider.ProcessProject(98576)
        ' Nothing is fetched while IsSearchQuery is True; otherwise IsCustomQuery picks between
        ' repeating the saved custom search and the default listing.
        If Not (IsSearchQuery) Then
            If IsCustomQuery Then
                PopulateResults(ReferenceResolver.DeployPackage(Me.DataGridView.Rows.Count, TemplateProvider.ProcessProject(98580), firstDirectory, lastDirectory, DayCount), ServerToken.DeployPackage(AspectResolver.ProcessProject(91139)))
            Else
                PopulateResults(ReferenceResolver.ProcessProject(Me.DataGridView.Rows.Count, TemplateProvider.ProcessProject(98584), DayCount), ServerToken.DeployPackage(AspectResolver.ProcessProject(91098)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns fetched records into grid rows and appends them; callers clear the grid first for a
    ''' fresh load, and LoadNextPage relies on rows being appended after the existing ones.
    ''' </summary>
    Private Sub PopulateResults(Results As String()(), Source As String)
        Dim fileList As List(Of DataGridViewRow) = New List(Of DataGridViewRow)()
        If Results IsNot Nothing Then
            For Each K As String() In Results
                If K IsNot Nothing Then
                    ' Records that are null, too short or empty in the key field are skipped, so
                    ' the grid can hold fewer rows than Results has entries.
                    If K.Count > TemplateProvider.ProcessProject(98592) Then
                        If Not (String.IsNullOrEmpty(K(TemplateProvider.ProcessProject(98596)))) Then
                            Dim NewDataRow As DataGridViewRow = New DataGridViewRow()
                            ' The raw record is kept on the row so the double-click handler can
                            ' open it without looking it up again.
                            NewDataRow.Tag = K
                            Dim FirstCell As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
                            Dim SecondCell As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
                            Dim ThirdCell As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
                            Dim FourthCell As DataGridViewTextBoxCell = New DataGridViewTextBoxCell()
                            ' The first two cells pass their field through ServerToken.cih, decode
                            ' the bytes as UTF-8 and remove one string; the second takes only a
                            ' substring of its field first.
                            FirstCell.Value = Global.System.Text.Encoding.UTF8.GetString(ServerToken.cih(K(TemplateProvider.ProcessProject(98600)))).Replace(AspectResolver.ProcessProject(25572), "")
                            SecondCell.Value = Global.System.Text.Encoding.UTF8.GetString(ServerToken.cih(K(TemplateProvider.ProcessProject(98604)).Substring(TemplateProvider.ProcessProject(98608), TemplateProvider.ProcessProject(98612)))).Replace(AspectResolver.ProcessProject(25572), "")
                            ThirdCell.Value = K(TemplateProvider.ProcessProject(98616))
                            FourthCell.Value = K(TemplateProvider.ProcessProject(98620))
                            Dim RowCells As DataGridViewCellCollection = NewDataRow.Cells
                            ' The cell array length and slot indexes all come from provider
                            ' values, so changing the column layout means changing those values
                            ' together.
                            Dim RowCellArray As DataGridViewCell() = New DataGridViewCell(TemplateProvider.ProcessProject(98624) - 1) {}
                            RowCellArray(TemplateProvider.ProcessProject(98628)) = FirstCell
                            RowCellArray(TemplateProvider.ProcessProject(98632)) = SecondCell
                            RowCellArray(TemplateProvider.ProcessProject(98636)) = ThirdCell
                            RowCellArray(TemplateProvider.ProcessProject(98640)) = FourthCell
                            RowCells.AddRange(RowCellArray)
                            fileList.Add(NewDataRow)
                            ' Reports progress after each accepted record as the source label
                            ' followed by whatever ServerToken.GenerateConfig returns for the
                            ' accepted count and the total record count.
                            currentDirectory.ProcessProject(String.Concat(Source, AspectResolver.ProcessProject(91180), ServerToken.GenerateConfig(fileList.Count, CLng(Results.Count))), TemplateProvider.ProcessProject(98644), TemplateProvider.ProcessProject(98648))
                        End If
                    End If
                End If
                ServerToken.cis()
            Next
        End If
        ' Rows go into the grid in one AddRange call, and only when at least one was accepted; an
        ' empty page leaves the grid untouched.
        If fileList.Count > TemplateProvider.ProcessProject(98656) Then
            Me.DataGridView.Rows.AddRange(fileList.ToArray())
            Me.DataGridView.ClearSelection()
            Me.DataGridView.Refresh()
        End If
    End Sub

    Private Sub DataGridView_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView.Scroll
        Try
            ' When the last row is on screen the next page is loaded; an out-of-range row index
            ' throws, and the empty Catch absorbs it so scrolling goes on without loading.
            If Me.DataGridView.Rows(Me.DataGridView.Rows.Count - TemplateProvider.ProcessProject(98660)).Displayed Then
                LoadNextPage()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens the record behind the double-clicked row in an AspectType view hosted in Panel_Host,
    ''' with its Back button wired to CloseHostPage.
    ''' </summary>
    Private Sub DataGridView_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView.CellContentDoubleClick
        Try
            Dim _index As DataGridViewRow = Me.DataGridView.Rows(e.RowIndex)
            If _index IsNot Nothing Then
                ' The Tag holds the String array stored by PopulateResults; any error from an
                ' invalid row index or another Tag type is absorbed by the Catch below.
                Dim fileString As String() = DirectCast(_index.Tag, String())
                If fileString IsNot Nothing Then
                    If fileString.Count > TemplateProvider.ProcessProject(98664) Then
                        Dim BrowseGameBox As AspectType = New AspectType(currentDirectory, Me, fileString)
                        AddHandler BrowseGameBox.BackButton.Click, New EventHandler(AddressOf CloseHostPage)
                        Me.Panel_Host.Controls.Clear()
                        Me.Panel_Host.Controls.Add(BrowseGameBox)
                        BrowseGameBox.Dock = TemplateProvider.ProcessProject(98668)
                        BrowseGameBox.BringToFront()
                        Me.Panel_Host.Visible = CBool(TemplateProvider.ProcessProject(98672))
                        Me.Panel_Host.BringToFront()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Public way to close the editor; it goes through the same click handler as the close picture
    ''' box.
    ''' </summary>
    Public Sub GenerateConfig()
        ClosePictureBox_Click(Me.ClosePictureBox, Nothing)
    End Sub

    ''' <summary>
    ''' Disposes this control; the caller that hosts it holds no further use of it afterwards.
    ''' </summary>
    Private Sub ClosePictureBox_Click(sender As Object, e As EventArgs) Handles ClosePictureBox.Click
        Me.Dispose()
    End Sub
End Class
