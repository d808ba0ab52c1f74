Public NotInheritable Class DriveTree

    Public Sub New(ByVal icon As Icon, ByVal text As String, Optional ByVal filter As String = Nothing, Optional ByVal textImage As Image = Nothing)
        MyBase.New()
        InitializeComponent()
        ' InitializeComponent must run before these calls, which work on the controls it creates.
        PartitionAttribute.ProcessProject(Me, icon)
        DiskManager.ProcessProject(Me, text)
        If Not TemplateManager.ProcessProject(filter) Then ResourceSite.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), filter)
        ' A Nothing image leaves the button's designer image in place.
        If textImage IsNot Nothing Then DialogSite.ProcessProject(SolutionEventArgsRegistryOptions.ProcessProject(Me), textImage)
    End Sub

    Private Sub Button_Submit_Click(sender As Object, e As EventArgs) Handles Button_Submit.Click
        XmlFileSerializer.ProcessProject(Me, CType(TemplateProvider.ProcessProject(97276), System.Windows.Forms.DialogResult))
    End Sub

End Class
