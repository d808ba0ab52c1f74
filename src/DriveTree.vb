''' <summary>
''' Dialog form: the constructor sets its icon and caption, and replaces the submit button's label
''' or image only when given a non-empty filter or non-null image.
''' </summary>
Public NotInheritable Class DriveTree

    Public Sub New(ByVal icon As Icon, ByVal text As String, Optional ByVal filter As String = Nothing, Optional ByVal textImage As Image = Nothing)
        MyBase.New()
        InitializeComponent()
        Me.Icon = icon
        Me.Text = text
        If Not String.IsNullOrEmpty(filter) Then Me.Button_Submit.Text = filter
        If textImage IsNot Nothing Then Me.Button_Submit.Image = textImage
    End Sub

    Private Sub Button_Submit_Click(sender As Object, e As EventArgs) Handles Button_Submit.Click
        ' Setting DialogResult closes a form opened with ShowDialog and reports this value to the
        ' caller.
        Me.DialogResult = CType(TemplateProvider.ProcessProject(97276), System.Windows.Forms.DialogResult)
    End Sub

End Class
