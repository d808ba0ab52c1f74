' A form whose constructor sizes itself from a stored setting, runs Update_Version_Changes unless
' none is True, then asks the update checker about the name from GetUpdateVersion and returns the
' answer through the ByRef flag.
Imports DevComponents.DotNetBar

Public NotInheritable Class DeviceEventArgs

#Region " Constants & Fields "

    Public Sub New(ByRef bool As Boolean, ByVal none As Boolean)
        InitializeComponent()

        Me.Size = Data.Client.Set.Value

        ' Add any initialization after the InitializeComponent() call.
        If none = False Then

            Call Update_Version_Changes()
        End If

        ' When the check returns True, the browser opens that same name and is made visible;
        ' either way the caller's flag is set.
        If Network.Client.Update.GetUpdateChecker(Data.Resource.Application.AssemblyInfo.VersionFull).Download_AvailableNewUpdate(GetUpdateVersion()) Then

            WebBrowser1.Navigate(String.Concat("", GetUpdateVersion()))
            WebBrowser1.Visible = True

            bool = True

        Else

            bool = False

        End If
    End Sub

#End Region

#Region " Methods "

    Private Sub Update_Version_Changes()

        If Network.Web.Client.AutoCheckNetConnection(Data.Resource.Constant.isVaildNetworkAddressHide) Then

            ' Any exception from the downloads is caught and ignored, so the constructor still
            ' reaches the update check.
            Try

                Using WC As Net.WebClient = Network.Web.Client.ClientEvnet

                    Dim versionmessage As String = Network.Web.Client.DownloadString(WC, Data.Resource.Constant.ProgramVersionsChangesLogAddress)

                    Network.Web.Client.DownloadStringToBase64(WC, Data.Resource.Constant.ProgramVersionsDatabaseAddress, GetUpdateVersion())

                End Using

            Catch versioncheckerror As Exception

            End Try

        End If

    End Sub

    Private Function GetUpdateVersion() As String
        ' Joins the product name and the database name with no separator.
        Return String.Concat(Data.Resource.Application.AssemblyInfo.ProductName, Data.Resource.Constant.ProgramVersionsDatabaseName)
    End Function

#End Region

End Class
