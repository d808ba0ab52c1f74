Public NotInheritable Class PartitionInvoker
    Sub New(defaultName As String, skipExistsCheck As Boolean)

        ' 設計工具需要此為呼叫。
        InitializeComponent()

        Me.opc = skipExistsCheck
        TextBox_Name.Text = defaultName
        TextBox_Name.WatermarkText = defaultName

        ' 在呼叫 InitializeComponent() 後加入任何初始化。

        ' Add any initialization after InitializeComponent() is called.

    End Sub

    ''' <summary>
    ''' Trimmed text for display; the exists check uses the untrimmed SaveName.
    ''' </summary>
    Public ReadOnly Property EnteredName As String
        Get
            Return Trim(TextBox_Name.Text)
        End Get
    End Property

    Public ReadOnly Property SaveName As String
        Get
            Return TextBox_Name.Text
        End Get
    End Property

    Dim opc As Boolean = False

    ''' <summary>
    ''' The entered name, as the horses page reads it.
    ''' </summary>
    Public ReadOnly Property DeployPackage As String
        Get
            Return EnteredName
        End Get
    End Property

    ''' <summary>
    ''' The name the dialog was opened with.
    ''' </summary>
    Public ReadOnly Property ProcessProject As String
        Get
            Return TextBox_Name.WatermarkText
        End Get
    End Property

    ''' <summary>
    ''' The dialog holds no save, so it knows no bundle names; the horses page checks them itself
    ''' and opens the dialog with skipExistsCheck set.
    ''' </summary>
    Private Shared Function SaveBundleExists(ByVal name As String) As Boolean
        Return False
    End Function

    Private Sub Button_Submit_Click(sender As Object, e As EventArgs) Handles Button_Submit.Click
        ' With skipExistsCheck set, any name closes the dialog without the overwrite prompt.
        If opc Then
            Me.DialogResult = DialogResult.OK
        Else
            If SaveBundleExists(Me.SaveName) Then

                Dim ddissa As DialogResult = HackWinLibrary.ShowMessageBox(String.Format(My.Resources.RDR2_SAVE_BUNDLE_EXISTS_MESSAGE, Me.EnteredName), My.Resources.RDR2_SAVE_BUNDLE_EXISTS, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

                ' Cancel leaves DialogResult unset, so the dialog stays open for another name.
                If ddissa = DialogResult.OK Then Me.DialogResult = DialogResult.OK
            Else
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub
End Class
