' Shows the details of one item, held as strings in _Resolver, and sets the like, dislike and
' user-files buttons from the account reached through _Load. GetPictureIndex looks up a per-user
' value once, updates the like and dislike buttons from it, and then always calls DeployPackage to
' refill the labels. ExtractImagesFromDdsFiles fetches a string array for the user and caches it.
' Both read _Resolver by fixed indices, so _Resolver must be set and long enough before they run.
' ProcessProject copies nodes into a new array while moving an index back from the end of the
' input.
Imports System.ComponentModel

Partial Public NotInheritable Class AspectType
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer

    Private _Load As RegistryQueue
    Private _Resolver As String()
    Private _ExtractedImageDds As Image
    ''' <summary>
    ''' Holds the cached lookup result. The lookup runs only while this still equals the sentinel
    ''' that GetPictureIndex compares against, and the first successful lookup overwrites it.
    ''' </summary>
    Private _PictureStateIndex As Integer
    Private _SymbolVersion As String()

    Private Function GetPictureIndex() As Integer
        Try

            ' Later calls skip the query and reuse the stored value. A failed query leaves the
            ' sentinel in place, so the next call tries again.
            If _PictureStateIndex = TemplateProvider.ProcessProject(101020) Then
                If _Load IsNot Nothing Then
                    If _Load.Account IsNot Nothing Then
                        If _Load.Account.IsLoggedIn Then
                            ' The result is stored before it is compared. A value that matches
                            ' neither case still replaces the sentinel but leaves both buttons
                            ' unchanged.
                            Dim PictureIndex As Byte = ReferenceResolver.ProcessProject(_Resolver(TemplateProvider.ProcessProject(101024)), _Load.Account.UserId)
                            _PictureStateIndex = PictureIndex

                            If PictureIndex = TemplateProvider.ProcessProject(101028) Then
                                Me.LikeButton.Enabled = TemplateProvider.ProcessProject(101032) <> 0
                                Me.LikeButton.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(95120))
                                Me.DislikeButton.Enabled = TemplateProvider.ProcessProject(101036) <> 0
                            ElseIf PictureIndex = TemplateProvider.ProcessProject(101040) Then
                                Me.DislikeButton.Enabled = TemplateProvider.ProcessProject(101044) <> 0
                                Me.DislikeButton.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(95137))
                                Me.LikeButton.Enabled = TemplateProvider.ProcessProject(101048) <> 0
                            End If

                        End If

                    End If

                End If

            End If

        Catch ex As Exception

        End Try

        ' This call sits outside the Try, so it runs even when the lookup is skipped or fails. Any
        ' exception it raises reaches the caller.
        DeployPackage()
        Return _PictureStateIndex

    End Function

    Private Function ExtractImagesFromDdsFiles() As String()

        Try

            ' A Nothing result from the lookup keeps the field Nothing, so each later call queries
            ' again until one returns an array.
            If _SymbolVersion Is Nothing Then
                If _Load IsNot Nothing Then
                    If _Load.Account IsNot Nothing Then
                        If _Load.Account.IsLoggedIn Then
                            _SymbolVersion = ReferenceResolver.ckq(_Resolver(TemplateProvider.ProcessProject(101052)), _Load.Account.UserId)


                            If _SymbolVersion IsNot Nothing Then
                                Me.ThisUsersFilesButton.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(95162))
                            End If

                        End If

                    End If

                End If

            End If

        Catch ex As Exception

        End Try

        ' Returns Nothing when no account is logged in or when the lookup threw, because the
        ' exception is swallowed.
        Return _SymbolVersion

    End Function

    Private Sub DeployPackage()


        Me.TitleLabel.Text = _Resolver(TemplateProvider.ProcessProject(101056))
        Me.UploaderLabel.Text = _Resolver(TemplateProvider.ProcessProject(101060))
        ' This overwrites the raw title set just above, so only the UTF-8 decoded bytes are shown.
        Me.TitleLabel.Text = System.Text.Encoding.UTF8.GetString(ServerToken.AttributeSelector(_Resolver(TemplateProvider.ProcessProject(101064))))
        Me.DesTextBox.Text = System.Text.Encoding.UTF8.GetString(ServerToken.AttributeSelector(_Resolver(TemplateProvider.ProcessProject(101068))))
        Me.DownloadsLabel.Text = String.Concat(_Resolver(TemplateProvider.ProcessProject(101072)), ServerToken.DeployPackage(AspectResolver.ProcessProject(95187)))

        Me.LikesLabel.Text = String.Concat(_Resolver(TemplateProvider.ProcessProject(101076)), ServerToken.DeployPackage(AspectResolver.ProcessProject(95220)))
        Me.DislikesLabel.Text = String.Concat(_Resolver(TemplateProvider.ProcessProject(101080)), ServerToken.DeployPackage(AspectResolver.ProcessProject(95237)))


        ' Starts from a constant. If it ends up False, the user-files button falls back to
        ' _ExtractedImageDds and its fallback text.
        Dim IsColored As Boolean = TemplateProvider.ProcessProject(101084) <> 0

        Dim TempExtractedImage As String = SelectionContext.SearchPage(_Resolver(TemplateProvider.ProcessProject(101088)))

        If TempExtractedImage IsNot Nothing Then
            ' A match copies BackButton's image and text onto the user-files button and changes
            ' IsColored, which decides whether the fallback below runs.
            If TempExtractedImage.Contains(AspectResolver.ProcessProject(3473)) Then
                Me.ThisUsersFilesButton.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(95262))

                Me.ThisUsersFilesButton.Image = Me.BackButton.Image
                Me.ThisUsersFilesButton.Refresh()

                IsColored = TemplateProvider.ProcessProject(101092) <> 0
            End If

        End If

        If Not IsColored Then
            Me.ThisUsersFilesButton.Text = ServerToken.DeployPackage(AspectResolver.ProcessProject(95303))

            Me.ThisUsersFilesButton.Image = _ExtractedImageDds
            Me.ThisUsersFilesButton.Refresh()

        End If

        ' Unlike GetPictureIndex, this reads _Load without a null check, so _Load must be set
        ' before it runs.
        If _Load.Account IsNot Nothing Then
            If _Load.Account.IsLoggedIn Then
                ' The third argument selects case-insensitive comparison. A result of 0 means the
                ' logged-in user id equals the stored entry, and only then are the three buttons
                ' set.
                Dim UserClanFiles As Integer = String.Compare(_Load.Account.UserId, _Resolver(TemplateProvider.ProcessProject(101096)), TemplateProvider.ProcessProject(101100) <> 0)

                If UserClanFiles = 0 Then
                    Me.ThisUsersFilesButton.Enabled = TemplateProvider.ProcessProject(101104) <> 0
                    Me.LikeButton.Enabled = TemplateProvider.ProcessProject(101108) <> 0
                    Me.DislikeButton.Enabled = TemplateProvider.ProcessProject(101112) <> 0

                End If

            End If

        End If

    End Sub

    Private Function ProcessProject(Nodes As DevComponents.AdvTree.Node()) As DevComponents.AdvTree.Node()

        Dim GeneratedMembers As List(Of DevComponents.AdvTree.Node) = New List(Of DevComponents.AdvTree.Node)()


        ' The source index is computed from the end of the input. Each pass copies one node and
        ' then subtracts a fixed amount from the index.
        Dim LastThree As Integer = Nodes.Count - TemplateProvider.ProcessProject(101116)

        For i = TemplateProvider.ProcessProject(101124) To Nodes.Count - TemplateProvider.ProcessProject(101120) Step TemplateProvider.ProcessProject(101132)
            GeneratedMembers.Add(Nodes(LastThree))

            LastThree -= TemplateProvider.ProcessProject(101128)

            ' Called once for each copied node, so the delay or other work it adds grows with the
            ' array length.
            ServerToken.Pause()
        Next

        Return GeneratedMembers.ToArray()

    End Function

End Class
