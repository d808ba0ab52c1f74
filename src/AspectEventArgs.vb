Public NotInheritable Class AspectEventArgs

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim TitleText As String = ""
        TitleText = Replace(TitleText, "", Application.ProductVersion)
        LabelX1.Text = TitleText

        Dim CreditsText As String = ""
        CreditsText = CreditsText & ""
        CreditsText = CreditsText & ""
        CreditsText = CreditsText & ""
        CreditsText = CreditsText & ""
        CreditsText = CreditsText & ""
        CreditsText = CreditsText & ""

        ' The credits font comes from FontHelper at 9.75 points, the same size the designer gives
        ' the title label.
        CreditsLabel.Font = ServerToken.GetFont(9.75!)
        CreditsLabel.Text = CreditsText
    End Sub

End Class
